''' <summary>
''' Maintains the tablinea table of seasons/lines through a grid and two text fields, an ID and a
''' description. On load and after every save or delete, CaricaElencoStagioni rebuilds the grid.
''' Double-clicking a row loads that record into the text fields. Saving inserts when the ID field
''' is empty or "0" and updates otherwise, and deleting removes the record by ID. Each handler opens
''' and closes its own ADODB connection from strConn, and the button states steer the user from
''' Nuovo or a double-click on to Salva.
''' </summary>
Public Class frmStagioniLinee

    Private Sub frmStagioniLinee_Load(sender As Object, e As EventArgs) Handles Me.Load
        AggiungiEventoFocus(Me)
        CaricaElencoStagioni()

    End Sub
    ''' <summary>
    ''' The query sorts by deslinea descending, but each row is inserted at index 0, so the grid
    ''' shows ascending order: rows returned as C, B, A appear as A, B, C. Each grid row holds
    ''' codlinea in its first two cells and deslinea in the third.
    ''' </summary>
    Public Sub CaricaElencoStagioni()
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim strSQLRic As String

        GridSpedizioni.Rows.Clear()

        cn.Open(strConn)

        strSQLRic = "select * from tablinea where 1 order by deslinea desc"

        rs.Open(strSQLRic, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The grid is already cleared at this point, so an empty table leaves it empty, and the
        ' count label keeps its previous text.
        If rs.EOF Then
            MsgBox("ATTENZIONE ! - Tabella Stagioni/Linee vuota", MsgBoxStyle.Critical)
        Else
            Do While rs.EOF = False
                GridSpedizioni.Rows.Insert(0, New String() {rs.Fields("codlinea").Value.ToString(), rs.Fields("codlinea").Value.ToString(), rs.Fields("deslinea").Value.ToString()})
                rs.MoveNext()
            Loop

            NB.Text = "Numero descizioni: " & GridSpedizioni.Rows.Count


        End If
        rs.Close()
        cn.Close()


    End Sub

    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        If txtDescrizioneSped.Text = "" Then
            MsgBox("Inserire almeno la descrizione !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim sStr As String = ""
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset

        cn.ConnectionString = strConn
        cn.Open()

        ' An empty ID becomes "0", which both checks below treat as the marker for a new record.
        ' In that case the unfiltered select only provides an updatable recordset for AddNew.
        If txtIDSped.Text = "" Then txtIDSped.Text = 0

        If txtIDSped.Text = "0" Then
            sStr = "select * from tablinea"
        Else
            sStr = "select * from tablinea where codlinea =" & CLng(txtIDSped.Text)
        End If

        rs.Open(sStr, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If txtIDSped.Text = "0" Then
            rs.AddNew()
        End If

        ' On insert this writes 0 into codlinea, and the real key is then read back with
        ' LAST_INSERT_ID.
        rs.Fields("codlinea").Value = txtIDSped.Text
        rs.Fields("deslinea").Value = txtDescrizioneSped.Text
        rs.UpdateBatch()
        rs.Close()

        ' MySQL's LAST_INSERT_ID() is scoped to the connection, so it has to run on cn before the
        ' connection is closed at the end of the method.
        If txtIDSped.Text = 0 Then
            sStr = "Select LAST_INSERT_ID()"
            rs.Open(sStr, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            txtIDSped.Text = rs.Fields(0).Value
            rs.Close()
        End If

        MsgBox("OK - Stagione/Linea Salvata.", MsgBoxStyle.Information)
        cmdSalva.Enabled = False
        cmdNuovo.Enabled = True

        txtDescrizioneSped.Text = ""

        ' Clearing the ID here means the next save without a double-click takes the insert path.
        txtIDSped.Text = ""

        CaricaElencoStagioni()
        cn.Close()
    End Sub

    Private Sub cmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click
        SvuotaCampiForm()
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        GroupBox3.Enabled = True

        txtDescrizioneSped.Focus()

    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Hide()
    End Sub

    Private Sub GridSpedizioni_DoubleClick(sender As Object, e As EventArgs) Handles GridSpedizioni.DoubleClick
        If GridSpedizioni.SelectedCells.Count = 0 Then Exit Sub

        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim sStr As String = ""


        SvuotaCampiForm()

        ' The ID comes from the first selected cell, and the fields are then refilled from the
        ' stored record, with NULL columns skipped.
        txtIDSped.Text = GridSpedizioni.SelectedCells(0).Value.ToString()

        cn.ConnectionString = strConn
        cn.Open()

        sStr = "select * from tablinea where codlinea =" & CLng(txtIDSped.Text)

        rs.Open(sStr, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF = False Then
            If IsDBNull(rs.Fields("deslinea").Value) = False Then txtDescrizioneSped.Text = rs.Fields("deslinea").Value
            If IsDBNull(rs.Fields("codlinea").Value) = False Then txtIDSped.Text = rs.Fields("codlinea").Value
        End If
        rs.Close()
        cn.Close()

        ' After a row is loaded, every action button is enabled, so Salva updates this record
        ' while Nuovo clears the fields for an insert.
        cmdModifica.Enabled = True
        cmdElimina.Enabled = True
        cmdSalva.Enabled = True
        cmdNuovo.Enabled = True

    End Sub
    Private Sub SvuotaCampiForm()

        txtDescrizioneSped.Text = ""
        txtIDSped.Text = ""

    End Sub

    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click
        ' Procedura cancellazione da Griglia 
        If txtIDSped.Text = vbNullString Then
            MsgBox("Selezionare la riga", vbExclamation)
        Else
            ' Messaggio di conferma cancellazione
            If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", vbQuestion Or vbYesNo) = vbNo Then
                Exit Sub
            End If
            ' Cancellazione eseguita se premuto il tasto YES             *************

            Dim sStrSQL As String = ""
            Dim cn As New ADODB.Connection
            Dim rs As New ADODB.Recordset

            cn.ConnectionString = strConn
            cn.Open()

            ' Deletes the record whose ID is in txtIDSped, which is normally set by the
            ' double-click handler.
            sStrSQL = "DELETE FROM tablinea WHERE codlinea = " & CLng(txtIDSped.Text)

            cn.Execute(sStrSQL)

            Dim row As System.Windows.Forms.DataGridViewRow

            ' The selected grid rows are removed at once, and CaricaElencoStagioni below then
            ' reloads the whole grid from the table.
            For Each row In GridSpedizioni.SelectedRows
                If row.Selected = True Then
                    GridSpedizioni.Rows.Remove(row)
                End If
            Next


            SvuotaCampiForm()


            MsgBox("OK - Stagione Cancellata.", vbInformation)
            CaricaElencoStagioni()
            cn.Close()

        End If
    End Sub

    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        txtDescrizioneSped.Focus()
        cmdSalva.Enabled = True
        cmdModifica.Enabled = False

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Hide()

    End Sub

    ''' <summary>
    ''' Runs no query. It only disables Cerca and Salva and enables GroupBox3 for typing a
    ''' description.
    ''' </summary>
    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        cmdCerca.Enabled = False
        cmdSalva.Enabled = False
        GroupBox3.Enabled = True

        txtDescrizioneSped.Focus()
    End Sub

    Private Sub txtDescrizioneSped_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizioneSped.TextChanged

    End Sub

    Private Sub GridSpedizioni_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSpedizioni.CellContentClick

    End Sub
End Class

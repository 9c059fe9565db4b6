' Maintains the zone table through one form. The grid lists every zone row, a double-click loads
' one row into the two text boxes, and the buttons create, save, edit or delete it. The ID text
' box carries the state between handlers: empty or "0" means the next save inserts a new row, and
' any other number means it updates that row. Each handler opens and closes its own ADODB
' connection from strConn. Every save or delete ends by calling CaricaElencoZone, so the grid is
' rebuilt from the database.
Imports ADODB
Public Class frmZone
    Private Sub frmZone_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        CaricaElencoZone()
    End Sub
    ''' <summary>
    ''' Clears the grid and refills it from tabzone; when the table has no rows it shows a critical
    ''' message instead and leaves the grid empty.
    ''' </summary>
    Public Sub CaricaElencoZone()
        Dim Cnn As New ADODB.Connection
        Dim rc As New ADODB.Recordset
        Dim sSQL As String
        GridSpedizioni.Rows.Clear()
        Cnn.Open(strConn)
        sSQL = "select * from tabzone where 1 order by deszon desc"
        ' A dynamic cursor with optimistic locking lets the recordset be edited and saved back.
        rc.Open(sSQL, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rc.EOF Then
            MsgBox("ATTENZIONE ! - Tabella Zone vuota", MsgBoxStyle.Critical)
        Else
            Do Until rc.EOF
                ' Each row is inserted at the top, which reverses the descending query order:
                ' reading "Nord" then "Est" gives [Nord] and then [Est, Nord], so descriptions
                ' appear in ascending order. The zone code fills the first two columns and the
                ' description fills the third.
                GridSpedizioni.Rows.Insert(0, {rc.Fields("codzon").Value.ToString, rc.Fields("codzon").Value.ToString, rc.Fields("deszon").Value.ToString})
                rc.MoveNext()
            Loop
            ' Counts the grid rows after the loop, so the label matches the number of records
            ' read.
            NB.Text = "Numero descizioni: " & GridSpedizioni.Rows.Count
        End If
        rc.Close()
        Cnn.Close()
    End Sub
    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        If txtDescrizioneSped.Text = "" Then
            MsgBox("Inserire almeno la descrizione !", MsgBoxStyle.Critical)
            Exit Sub
        Else
            Dim sSQL As String
            sSQL = vbNullString
            Dim Cnn = New ADODB.Connection()
            Dim rc = New ADODB.Recordset()
            Cnn.ConnectionString = strConn
            Cnn.Open()
            ' An empty ID is turned into "0" so the tests below treat the entry as a new zone.
            If txtIDSped.Text = "" Then
                txtIDSped.Text = 0
            End If
            If txtIDSped.Text = "0" Then
                ' For a new zone the whole table is opened only to get an updatable recordset on
                ' which AddNew can be called.
                sSQL = "select * from tabzone"
            Else
                sSQL = "select * from tabzone where codzon =" & CLng(txtIDSped.Text)
            End If
            rc.Open(sSQL, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If txtIDSped.Text = "0" Then
                rc.AddNew()
            End If
            ' For a new row this writes 0 into codzon; the key actually stored is read back after
            ' the save.
            rc.Fields("codzon").Value = txtIDSped.Text
            rc.Fields("deszon").Value = txtDescrizioneSped.Text

            rc.UpdateBatch()
            rc.Close()
            ' Compares the ID text numerically; it is still "0" only when a row was inserted
            ' above.
            If txtIDSped.Text = 0 Then
                ' LAST_INSERT_ID returns the key generated by the insert on this same connection,
                ' so it must run before Cnn is closed.
                sSQL = "Select LAST_INSERT_ID()"
                rc.Open(sSQL, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                txtIDSped.Text = rc.Fields(0).Value
                rc.Close()
            End If
            MsgBox("OK - Zona Salvata.", MsgBoxStyle.Information)
            cmdSalva.Enabled = False
            cmdNuovo.Enabled = True
            ' The ID just read back is cleared here again, leaving the form blank for the next
            ' entry.
            txtDescrizioneSped.Text = ""
            txtIDSped.Text = ""
            CaricaElencoZone()
            Cnn.Close()
        End If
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
        SvuotaCampiForm()
        ' The first selected cell's value is used as the zone code, and the record is then re-read
        ' so the text boxes hold the database values rather than the grid text.
        txtIDSped.Text = GridSpedizioni.SelectedCells(0).Value.ToString
        Dim Cnn =
            New ADODB.Connection()
        Dim rc =
            New ADODB.Recordset()

        Dim sSQL As String
        sSQL = vbNullString
        Cnn.ConnectionString = strConn
        Cnn.Open()

        sSQL = "select * from tabzone where codzon =" & CLng(txtIDSped.Text)
        rc.Open(sSQL, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' A null column leaves its text box empty, as SvuotaCampiForm set it.
        If rc.EOF = False Then
            If IsDBNull(rc.Fields("deszon").Value) = False Then
                txtDescrizioneSped.Text = rc.Fields("deszon").Value
            End If
            If IsDBNull(rc.Fields("codzon").Value) = False Then
                txtIDSped.Text = rc.Fields("codzon").Value
            End If
        End If
        rc.Close()
        Cnn.Close()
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
        ' In this comparison Nothing equals an empty string, so a cleared ID stops the delete.
        If txtIDSped.Text = Nothing Then
            MsgBox("Selezionare la riga", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim Risposta As MsgBoxResult
        Risposta = MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Risposta = MsgBoxResult.No Then Exit Sub
        Dim sSQL As String
        sSQL = vbNullString
        Dim Cnn As New ADODB.Connection
        Dim rc As New ADODB.Recordset
        Cnn.ConnectionString = strConn
        Cnn.Open()
        sSQL = "DELETE FROM tabzone WHERE codzon = " & CLng(txtIDSped.Text)
        Cnn.Execute(sSQL)
        ' Removes the selected grid rows at once, although CaricaElencoZone reloads the grid from
        ' the table a few lines later.
        For Each row As DataGridViewRow In GridSpedizioni.SelectedRows
            If row.Selected = True Then
                GridSpedizioni.Rows.Remove(row)
            End If
        Next
        SvuotaCampiForm()
        MsgBox("OK - Zona Cancellata.", MsgBoxStyle.Information)
        CaricaElencoZone()
        Cnn.Close()
    End Sub

    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        txtDescrizioneSped.Focus()
        cmdSalva.Enabled = True
        cmdModifica.Enabled = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub

    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        ' Disables saving and opens the entry group for typing a description; no query runs here.
        cmdCerca.Enabled = False
        cmdSalva.Enabled = False
        GroupBox3.Enabled = True
        txtDescrizioneSped.Focus()
    End Sub
End Class

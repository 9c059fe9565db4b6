' Keeps the tabspedi table of shipment descriptions in sync with this form through ADODB
' recordsets opened on the shared connection string strConn. Loading fills the grid;
' double-clicking a row loads that record into the text boxes; the save and delete buttons write
' to the database and then reload the grid. An empty or zero txtIDSped means a new record, and any
' other value names the row being edited. Every method that touches the database opens and closes
' its own connection.
Imports ADODB
Public Class frmSpedizioni

    Private Sub frmSpedizioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)

        CaricaElencoSpedizioni()

    End Sub

    Public Sub CaricaElencoSpedizioni()
        Dim conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim strSQL As String
        GridSpedizioni.Rows.Clear()

        conn.Open(strConn)
        ' Rows come back in descending dessped order, but each one is inserted at position 0, so
        ' the grid ends up ascending: for B then A, B goes in first and A is then placed above it.
        strSQL = "select * from tabspedi where 1 order by dessped desc"
        rs.Open(strSQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' On an empty table the grid stays cleared and the count label is left as it was.
        If rs.EOF Then
            MsgBox("ATTENZIONE ! - Tabella Spedizioni vuota", MsgBoxStyle.Critical)
            rs.Close()
            conn.Close()
            Exit Sub
        End If

        Do While Not rs.EOF
            ' The first two columns both hold idsped, and the double-click handler reads the first
            ' selected cell as the ID.
            GridSpedizioni.Rows.Insert(0, {rs.Fields("idsped").Value.ToString, rs.Fields("idsped").Value.ToString, rs.Fields("dessped").Value.ToString})
            rs.MoveNext()
        Loop

        NB.Text = "Numero descizioni: " & GridSpedizioni.Rows.Count

        rs.Close()

        conn.Close()
    End Sub

    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        If txtDescrizioneSped.Text = "" Then
            MsgBox("Inserire almeno la ragione sociale !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim sSQL As String = ""
        Dim conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset

        conn.ConnectionString = strConn
        conn.Open()

        ' A blank ID is turned into 0 so that the "0" tests below treat it as a new record.
        If txtIDSped.Text = "" Then txtIDSped.Text = 0

        'NUOVA SPEDIZIONE
        If txtIDSped.Text = "0" Then
            sSQL = "select * from tabspedi"
        Else
            sSQL = "select * from tabspedi where idsped=" & CLng(txtIDSped.Text)
        End If

        rs.Open(sSQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' A new row is added to a recordset opened over the whole table, with IDsped written as 0.
        If txtIDSped.Text = "0" Then rs.AddNew()

        rs.Fields("IDsped").Value = txtIDSped.Text
        rs.Fields("dessped").Value = txtDescrizioneSped.Text

        ' UpdateBatch sends every pending change in the recordset.
        rs.UpdateBatch(ADODB.AffectEnum.adAffectAll)

        rs.Close()


        ' LAST_INSERT_ID is tracked per connection in MySQL, so it must run on the same open
        ' connection that did the insert.
        If txtIDSped.Text = 0 Then
            sSQL = "Select LAST_INSERT_ID()"
            rs.Open(sSQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            txtIDSped.Text = rs.Fields(0).Value
            rs.Close()
        End If
        MsgBox("OK - Spedizione Salvata.", MsgBoxStyle.Information)
        cmdSalva.Enabled = False
        cmdNuovo.Enabled = True
        txtDescrizioneSped.Text = ""
        txtIDSped.Text = ""

        ' Both this grid and the main form's shipment table are reloaded so they show the saved
        ' text.
        CaricaElencoSpedizioni()
        frmAvvio.CaricaTabellaSpedizioni()

        conn.Close()
    End Sub

    Private Sub cmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click
        SvuotaCampiForm()
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtDescrizioneSped.Focus()
    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Hide()
    End Sub

    Private Sub GridSpedizioni_DoubleClick(sender As Object, e As EventArgs) Handles GridSpedizioni.DoubleClick
        ' Only the first selected cell is checked, which is the ID column when a whole row or its
        ' first cell is selected.
        If GridSpedizioni.SelectedCells.Count = 0 OrElse GridSpedizioni.SelectedCells(0).Value = "" Then
            MsgBox("Selezionare la spedizione da modificare !", MsgBoxStyle.Critical)
            Exit Sub
        End If


        ' The cell text is converted implicitly to the Integer parameter, so non-numeric text
        ' raises an error here.
        ApriScheda(GridSpedizioni.SelectedCells(0).Value.ToString)

    End Sub

    Public Sub ApriScheda(ByVal IDSped As Integer)

        SvuotaCampiForm()

        txtIDSped.Text = IDSped

        Dim conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset

        Dim cmdSQL As String = ""

        conn.ConnectionString = strConn
        conn.Open()

        ' The ID goes into the SQL as the text of an Integer, so only digits and a sign can reach
        ' the query.
        cmdSQL = "select * from tabspedi where idsped =" & txtIDSped.Text
        rs.Open(cmdSQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            If IsDBNull(rs.Fields("dessped").Value) = False Then txtDescrizioneSped.Text = rs.Fields("dessped").Value
            If IsDBNull(rs.Fields("idsped").Value) = False Then txtIDSped.Text = rs.Fields("idsped").Value
        End If
        rs.Close()


        conn.Close()

        ' Once a record is loaded, every action button is enabled, including save for editing.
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
        If txtIDSped.Text = Nothing Then
            MsgBox("Selezionare la riga", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim Risposta As MsgBoxResult
        Risposta = MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Risposta = MsgBoxResult.No Then Exit Sub
        Dim sSQL As String = ""
        Dim conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset

        conn.ConnectionString = strConn
        conn.Open()

        ' CLng runs before any SQL, so text that is not a number throws and nothing is deleted.
        sSQL = "DELETE FROM tabspedi WHERE idsped = " & CLng(txtIDSped.Text)
        conn.Execute(sSQL)

        Dim deletedRow As DataGridViewRow
        ' Selected rows are removed from the grid at once, and the grid is then fully rebuilt from
        ' the table.
        For Each deletedRow In GridSpedizioni.SelectedRows
            If deletedRow.Selected() Then
                GridSpedizioni.Rows.Remove(deletedRow)
            End If
        Next

        SvuotaCampiForm()
        MsgBox("OK - Spedizione Cancellata.", MsgBoxStyle.Information)

        CaricaElencoSpedizioni()

        conn.Close()
    End Sub

    ''' <summary>
    ''' Editing only re-enables save, and cmdSalva updates the row because txtIDSped still holds its
    ''' ID.
    ''' </summary>
    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        txtDescrizioneSped.Focus()
        cmdSalva.Enabled = True
        cmdModifica.Enabled = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Like cmdChiudi, this only hides the form, so the same instance and its grid stay
        ' available to be shown again.
        Me.Hide()
    End Sub

    Private Sub GridSpedizioni_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSpedizioni.CellContentClick

    End Sub
End Class

Imports ADODB

''' <summary>
''' Agents (agenti): list, new, save (insert, or update of the row opened by double-click), delete, close.
''' </summary>
Public Class FrmAgenti

    ''' <summary>
    ''' Each text and combo box on the form, at any depth, is set to turn light yellow while it has
    ''' the focus, and the agent list is then loaded.
    ''' </summary>
    Private Sub FrmAgenti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        CaricaElencoAgenti()
    End Sub

    ''' <summary>
    ''' The grid is rebuilt from every agenti row, sorted by RagSoc. Column 0 holds codage, which
    ''' the double-click handler reads back as the row id. It runs after each save and delete, so
    ''' the list follows the table.
    ''' </summary>
    Public Sub CaricaElencoAgenti()
        Dim ADOcn As New ADODB.Connection
        Dim RS As New ADODB.Recordset
        GridAgenti.Rows.Clear()
        ADOcn.Open(strConn)
        RS.Open("select * from agenti order by RagSoc", ADOcn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not RS.EOF
            ' A NULL field's DBNull value becomes "" through ToString, so an agent with no email
            ' shows an empty cell.
            GridAgenti.Rows.Add(RS("codage").Value.ToString, RS("RagSoc").Value.ToString, RS("email").Value.ToString)
            RS.MoveNext()
        Loop
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        ' Clearing the ID makes the next save an insert.
        SvuotaCampi()
        ' These two lines must come after SvuotaCampi, which turns New on and Save off; here the
        ' reverse is set so only Save can be pressed.
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtRagSoc.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        ' RagSoc is the only required field; the email may be saved empty.
        If txtRagSoc.Text = "" Then
            MsgBox("Inserire almeno la ragione sociale !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' An empty txtIDAge means no row was opened, so an insert is run without codage. Otherwise
        ' the update binds the id through CInt, so ComandoSql sends it as adInteger while the two
        ' texts go as adVarChar.
        If txtIDAge.Text = "" Then
            EseguiSql("insert into agenti (RagSoc, email) values (?, ?)", txtRagSoc.Text, txtEmail.Text)
        Else
            EseguiSql("update agenti set RagSoc = ?, email = ? where codage = ?", txtRagSoc.Text, txtEmail.Text, CInt(txtIDAge.Text))
        End If
        MsgBox("OK - Agente salvato.", MsgBoxStyle.Information)
        ' After the write, the fields are emptied, the grid is reloaded and
        ' frmAvvio.CaricaTabellaAgenti is called, in that order.
        SvuotaCampi()
        CaricaElencoAgenti()
        frmAvvio.CaricaTabellaAgenti()
    End Sub

    Private Sub GridAgenti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAgenti.DoubleClick
        If GridAgenti.CurrentRow Is Nothing Then Exit Sub
        ' Cells(0) is the codage column filled by CaricaElencoAgenti.
        VisualizzaDati(CInt(GridAgenti.CurrentRow.Cells(0).Value))
    End Sub

    ''' <summary>
    ''' The row is read on a connection of its own, with IDRiga bound as an integer. When the row
    ''' exists, txtIDAge is filled, so the next save becomes an update, and Save and Delete are
    ''' enabled. When it doesn't, the boxes and buttons keep their state.
    ''' </summary>
    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select * from agenti where codage = ?", IDRiga).Execute()
        If Not RS.EOF Then
            txtIDAge.Text = RS("codage").Value.ToString
            txtRagSoc.Text = RS("RagSoc").Value.ToString
            txtEmail.Text = RS("email").Value.ToString
            cmdSalva.Enabled = True
            cmdElimina.Enabled = True
        End If
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' txtIDAge is the id that VisualizzaDati loaded, and VisualizzaDati is also what enables
        ' this button.
        EseguiSql("delete from agenti where codage = ?", CInt(txtIDAge.Text))
        MsgBox("OK - Agente cancellato.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoAgenti()
        frmAvvio.CaricaTabellaAgenti()
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub SvuotaCampi()
        ' Only the direct children of MandanteCliente are emptied. Afterwards New is on and Save
        ' and Delete are off.
        SvuotaScheda(MandanteCliente.Controls, cmdNuovo, cmdSalva, cmdElimina)
    End Sub
End Class

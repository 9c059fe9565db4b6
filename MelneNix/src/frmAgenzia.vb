Imports ADODB

''' <summary>
''' The agency's own data (agenzia), which reports read from its first row: the first five columns by position
''' (name, description, then three joined as the issuer line), the address and phone numbers by name. List, new,
''' save (insert, or update of the row opened by double-click), delete, close.
''' </summary>
Public Class frmAgenzia

    ''' <summary>
    ''' Each text and combo box is set to highlight while focused, and the agency list is then
    ''' loaded.
    ''' </summary>
    Private Sub frmAgenzia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        CaricaElencoAgenzia()
    End Sub

    ''' <summary>
    ''' The grid is rebuilt from agenzia sorted by idagenzia. Column 0 holds the id, which the
    ''' double-click handler reads back.
    ''' </summary>
    Public Sub CaricaElencoAgenzia()
        Dim ADOcn As New ADODB.Connection
        Dim RS As New ADODB.Recordset
        GridAgenzia.Rows.Clear()
        ADOcn.Open(strConn)
        RS.Open("select * from agenzia order by idagenzia", ADOcn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not RS.EOF
            GridAgenzia.Rows.Add(RS("idagenzia").Value.ToString, RS("ragsoc").Value.ToString, RS("descri").Value.ToString, RS("ccitta").Value.ToString, RS("telefo").Value.ToString)
            RS.MoveNext()
        Loop
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        ' Clearing the ID makes the next save an insert.
        SvuotaCampi()
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtRagSoc.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        If txtRagSoc.Text = "" Then
            MsgBox("Inserire almeno la ragione sociale !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The twelve values are in the same order as the columns of both the insert and the
        ' update. Moving a box in this array or a column in either statement would shift every
        ' value after it. All are strings, so ComandoSql binds them as adVarChar.
        Dim Valori() As Object = {txtRagSoc.Text, txtDescrizione.Text, txtPartIva.Text, txtCodFis.Text, txtRea.Text, txtIndirizzo.Text, txtCap.Text,
                                  txtCitta.Text, txtProvincia.Text, txtTelefono.Text, txtFax.Text, txtCellulare.Text}
        If txtIDAgenzia.Text = "" Then
            ' Passing the array to the ParamArray hands its twelve elements over as the parameter
            ' list, one per ?.
            EseguiSql("insert into agenzia (ragsoc, descri, partiva, codfis, numrea, indiri, codcap, ccitta, provin, telefo, numfax, cellul) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Valori)
        Else
            ' The id is appended as a thirteenth value for the where clause. Being an Integer, it
            ' is bound as adInteger. ToArray turns the concatenation back into the array that the
            ' ParamArray takes.
            EseguiSql("update agenzia set ragsoc = ?, descri = ?, partiva = ?, codfis = ?, numrea = ?, indiri = ?, codcap = ?, ccitta = ?, provin = ?, telefo = ?, numfax = ?, cellul = ? where idagenzia = ?",
                       Valori.Concat({CInt(txtIDAgenzia.Text)}).ToArray())
        End If
        MsgBox("OK - Dati agenzia salvati.", MsgBoxStyle.Information)
        ' Unlike the agents form, no frmAvvio table is reloaded here; only the fields and this
        ' grid are refreshed.
        SvuotaCampi()
        CaricaElencoAgenzia()
    End Sub

    Private Sub GridAgenzia_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAgenzia.DoubleClick
        If GridAgenzia.CurrentRow Is Nothing Then Exit Sub
        ' Cells(0) is the idagenzia column.
        VisualizzaDati(CInt(GridAgenzia.CurrentRow.Cells(0).Value))
    End Sub

    ''' <summary>
    ''' All twelve fields and the id are read back from the same columns the save writes. When the
    ''' row exists, the id is set, so the next save updates it, and Save and Delete are enabled.
    ''' When no row matches, nothing changes.
    ''' </summary>
    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select * from agenzia where idagenzia = ?", IDRiga).Execute()
        If Not RS.EOF Then
            txtIDAgenzia.Text = RS("idagenzia").Value.ToString
            txtRagSoc.Text = RS("ragsoc").Value.ToString
            txtDescrizione.Text = RS("descri").Value.ToString
            txtPartIva.Text = RS("partiva").Value.ToString
            txtCodFis.Text = RS("codfis").Value.ToString
            txtRea.Text = RS("numrea").Value.ToString
            txtIndirizzo.Text = RS("indiri").Value.ToString
            txtCap.Text = RS("codcap").Value.ToString
            txtCitta.Text = RS("ccitta").Value.ToString
            txtProvincia.Text = RS("provin").Value.ToString
            txtTelefono.Text = RS("telefo").Value.ToString
            txtFax.Text = RS("numfax").Value.ToString
            txtCellulare.Text = RS("cellul").Value.ToString
            cmdSalva.Enabled = True
            cmdElimina.Enabled = True
        End If
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The id deleted is the one VisualizzaDati loaded into txtIDAgenzia. The same method
        ' enables this button.
        EseguiSql("delete from agenzia where idagenzia = ?", CInt(txtIDAgenzia.Text))
        MsgBox("OK - Dati agenzia cancellati.", MsgBoxStyle.Information)
        SvuotaCampi()
        ' The list is reloaded after the fields are emptied, so the deleted row disappears from
        ' the grid.
        CaricaElencoAgenzia()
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

Imports ADODB

''' <summary>
''' Discount families (famiglie) of a principal, and of a client when one is given (idcli 0 otherwise): the
''' discounts and commission rates that orders and quotes take for a family. List, new, save (insert, or update
''' of the row opened by double-click), delete, close.
''' </summary>
Public Class frmFamiglie

    ''' <summary>
    ''' Left joins keep a family in the list even when its client code is 0 or has no match, with
    ''' ragsocC empty. The list adds an order by to this same text, and VisualizzaDati adds a where
    ''' on idfam.
    ''' </summary>
    Private Const SelectFamiglie As String = "select famiglie.*, mandanti.RagSoc as ragsocM, clienti.RagSoc as ragsocC from famiglie left join mandanti on famiglie.idman = mandanti.codman left join clienti on famiglie.idcli = clienti.codcli"

    Private Sub frmFamiglie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        Lega(cbMandante, TabellaMandanti, "RagSoc", "codman")
        Lega(cbCliente, TabellaClienti, "RagSoc", "ID")
        CaricaElencoFamiglie()
    End Sub

    Private Sub cbMandante_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only when the user picks an item, not when VisualizzaDati
        ' sets cbMandante.Text, so the id box keeps the loaded code. Salva reads the id box, not
        ' the combo.
        txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub

    Private Sub cbCliente_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCliente.SelectionChangeCommitted
        ' Same rule as for the principal: txtIDCli, not the combo text, is what gets saved.
        txtIDCli.Text = cbCliente.SelectedValue.ToString
    End Sub

    Public Sub CaricaElencoFamiglie()
        Dim ADOcn As New ADODB.Connection
        Dim RS As New ADODB.Recordset
        ' Cleared before reading, so the reload after a save or delete replaces the rows instead
        ' of adding to them.
        GridFamiglie.Rows.Clear()
        ADOcn.Open(strConn)
        ' Sorted by principal name, then by description.
        RS.Open(SelectFamiglie & " order by mandanti.RagSoc, famiglie.Descrizione", ADOcn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not RS.EOF
            ' Column 0 holds idfam, which the double-click handler reads back. ToString turns null
            ' fields into empty text, such as ragsocC for a family without a client.
            GridFamiglie.Rows.Add(RS("idfam").Value.ToString, RS("ragsocM").Value.ToString, RS("ragsocC").Value.ToString, RS("Descrizione").Value.ToString,
                                  RS("sconto1").Value.ToString, RS("sconto2").Value.ToString, RS("sconto3").Value.ToString, RS("sconto4").Value.ToString,
                                  RS("sconto5").Value.ToString, RS("provvaz").Value.ToString, RS("provvag").Value.ToString, RS("provvag1").Value.ToString)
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
        cbMandante.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        ' Principal and description are required; client, discounts and commissions may stay
        ' empty.
        If txtIDMan.Text = "" Or txtDescrizione.Text = "" Then
            MsgBox("Inserire almeno mandante e famiglia !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The order matches the insert column list and the first eleven placeholders of the
        ' update. Val gives 0 on an empty client box, so a family with no client is stored with
        ' idcli 0: txtIDCli "" → Val 0 → CInt 0.
        Dim Valori() As Object = {CInt(txtIDMan.Text), CInt(Val(txtIDCli.Text)), txtDescrizione.Text, Numero(txtSc1.Text), Numero(txtSc2.Text),
                                  Numero(txtSc3.Text), Numero(txtSc4.Text), Numero(txtSc5.Text), Numero(txtProvvAz.Text), Numero(txtProvvAg.Text), Numero(txtProvvAg1.Text)}
        ' An empty txtIDFam, as after Nuovo, save or delete, means insert. A value set by
        ' VisualizzaDati means update of that row.
        If txtIDFam.Text = "" Then
            EseguiSql("insert into famiglie (idman, idcli, Descrizione, sconto1, sconto2, sconto3, sconto4, sconto5, provvaz, provvag, provvag1) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Valori)
        Else
            ' idfam goes last so it fills the placeholder of the where clause.
            EseguiSql("update famiglie set idman = ?, idcli = ?, Descrizione = ?, sconto1 = ?, sconto2 = ?, sconto3 = ?, sconto4 = ?, sconto5 = ?, provvaz = ?, provvag = ?, provvag1 = ? where idfam = ?",
                       Valori.Concat({CInt(txtIDFam.Text)}).ToArray())
        End If
        MsgBox("OK - Famiglia salvata.", MsgBoxStyle.Information)
        ' Clearing after the save means the next save inserts unless a row is opened again.
        SvuotaCampi()
        CaricaElencoFamiglie()
    End Sub

    Private Sub GridFamiglie_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridFamiglie.DoubleClick
        ' No current row, as on an empty grid: nothing to open.
        If GridFamiglie.CurrentRow Is Nothing Then Exit Sub
        VisualizzaDati(CInt(GridFamiglie.CurrentRow.Cells(0).Value))
    End Sub

    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, SelectFamiglie & " where famiglie.idfam = ?", IDRiga).Execute()
        ' If the row no longer exists, the boxes keep what they held and the buttons are not
        ' enabled.
        If Not RS.EOF Then
            txtIDFam.Text = RS("idfam").Value.ToString
            txtIDMan.Text = RS("idman").Value.ToString
            cbMandante.Text = RS("ragsocM").Value.ToString
            txtIDCli.Text = RS("idcli").Value.ToString
            cbCliente.Text = RS("ragsocC").Value.ToString
            txtDescrizione.Text = RS("Descrizione").Value.ToString
            txtSc1.Text = RS("sconto1").Value.ToString
            txtSc2.Text = RS("sconto2").Value.ToString
            txtSc3.Text = RS("sconto3").Value.ToString
            txtSc4.Text = RS("sconto4").Value.ToString
            txtSc5.Text = RS("sconto5").Value.ToString
            txtProvvAz.Text = RS("provvaz").Value.ToString
            txtProvvAg.Text = RS("provvag").Value.ToString
            txtProvvAg1.Text = RS("provvag1").Value.ToString
            ' Save and delete become available only once a row is loaded.
            cmdSalva.Enabled = True
            cmdElimina.Enabled = True
        End If
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Deletes by txtIDFam, which VisualizzaDati filled.
        EseguiSql("delete from famiglie where idfam = ?", CInt(txtIDFam.Text))
        MsgBox("OK - Famiglia cancellata.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoFamiglie()
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub SvuotaCampi()
        SvuotaScheda(MandanteCliente.Controls, cmdNuovo, cmdSalva, cmdElimina)
    End Sub
End Class

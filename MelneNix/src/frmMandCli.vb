Imports ADODB

''' <summary>
''' A client's card with one principal (mand_cli): agent, payment, price list, discounts, commissions and bank.
''' Opened from frmClienti and frmLista for a client (txtIDCli, txtRagSocC); VisualizzaDati opens the card of a
''' principal and client; frmBanche and frmTabellaPagamenti fill the bank and payment boxes. Nuovo, Modifica,
''' Salva (insert, or update of the card of that principal and client), Elimina, Chiudi.
''' txtIDCliente shows the card's idriga.
''' </summary>
Public Class frmMandCli

    Private Sub frmMandCli_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        ' Each triple holds a combo, its data table and its value column. The text is saved before
        ' binding and put back afterwards, so a name that VisualizzaDati has already written stays
        ' visible once the list is bound. Show triggers this Load on the first display.
        For Each c In {New Object() {cbMandante, TabellaMandanti, "codman"}, New Object() {cbAgente, TabellaAgenti, "codage"}, New Object() {cbTipoPagamento, TabellaPagamenti, "codpag"}}
            Dim cb As ComboBox = c(0), t As String = cb.Text
            cb.DataSource = c(1)
            ' Only the payment combo shows despag; the principal and agent combos show RagSoc.
            cb.DisplayMember = If(c(2) = "codpag", "despag", "RagSoc")
            cb.ValueMember = c(2)
            cb.SelectedIndex = -1
            cb.Text = t
        Next
    End Sub

    Private Sub cbMandante_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.SelectionChangeCommitted
        ' The ID box follows the committed choice, and Salva reads the ID box rather than the
        ' combo.
        txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub

    Private Sub cbAgente_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAgente.SelectionChangeCommitted
        txtIDAge.Text = cbAgente.SelectedValue.ToString
    End Sub

    Private Sub cbTipoPagamento_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoPagamento.SelectionChangeCommitted
        txtIDPag.Text = cbTipoPagamento.SelectedValue.ToString
    End Sub

    ''' <summary>Opens the card of a principal and client.</summary>
    Public Sub VisualizzaDati(ByVal IDMandante As String, ByVal IDCliente As String)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        ' A card is found by its principal and client pair, not by idriga, so both arguments must
        ' be numeric strings for CInt.
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select * from mand_cli where codman = ? and codcli = ?", CInt(IDMandante), CInt(IDCliente)).Execute()
        ' When no row exists, every box keeps its previous text.
        If Not RS.EOF Then
            txtIDCliente.Text = RS("idriga").Value.ToString
            txtIDMan.Text = RS("codman").Value.ToString
            cbMandante.Text = TrovaNomedaID("mandanti", RS("codman").Value)
            txtIDCli.Text = RS("codcli").Value.ToString
            txtRagSocC.Text = TrovaNomedaID("clienti", RS("codcli").Value)
            txtIDAge.Text = RS("codage").Value.ToString
            cbAgente.Text = TrovaNomedaID("agenti", RS("codage").Value)
            txtIDPag.Text = RS("pagam").Value.ToString
            cbTipoPagamento.Text = TrovaNomedaID("tabpagamenti", RS("pagam").Value)
            txtListino.Text = RS("listin").Value.ToString
            txtDitCod.Text = RS("ditcod").Value.ToString
            txtSc1.Text = RS("SC_1_01").Value.ToString
            txtSc2.Text = RS("SC_1_02").Value.ToString
            txtSc3.Text = RS("SC_1_03").Value.ToString
            txtSc4.Text = RS("SC_1_04").Value.ToString
            txtSc5.Text = RS("SC_1_05").Value.ToString
            txtPercAz.Text = RS("clipercaz").Value.ToString
            txtPercAg.Text = RS("clipercag").Value.ToString
            txtPercAg1.Text = RS("clipercag1").Value.ToString
            txtCodBanca.Text = RS("CodBan").Value.ToString
            txtNomeBanca.Text = RS("ageban").Value.ToString
            txtAbi.Text = RS("abiban").Value.ToString
            txtCab.Text = RS("cabban").Value.ToString
        End If
        RS.Close()
        ADOcn.Close()
        ' The boxes are filled before Show, so the first Load sees their text and puts it back
        ' after binding the combos.
        MdiParent = frmMain
        Show()
        BringToFront()
    End Sub

    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        ' The client stays: a new card is for another principal of the same client.
        For Each c As Control In {txtIDCliente, cbMandante, txtIDMan, cbAgente, txtIDAge, cbTipoPagamento, txtIDPag, txtListino, txtDitCod, txtSc1, txtSc2, txtSc3, txtSc4, txtSc5,
                                  txtPercAz, txtPercAg, txtPercAg1, txtCodBanca, txtNomeBanca, txtAbi, txtCab}
            ' txtIDCli and txtRagSoc are not in this list, so the client survives the reset.
            c.Text = ""
        Next
        ' Nuovo stays disabled until a save enables it again, while Salva becomes available for
        ' the blank card.
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        cbMandante.Focus()
    End Sub

    Private Sub cmdModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModifica.Click
        ' Modifica changes no data; it only makes Salva clickable.
        cmdSalva.Enabled = True
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        ' The pair is the card's key for both the lookup and the write, so neither half may be
        ' empty.
        If txtIDCli.Text = "" Or txtIDMan.Text = "" Then
            MsgBox("Inserire almeno cliente e mandante !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The order must match both statements: sixteen data values first, then codman and codcli
        ' for the WHERE clause or the last two insert columns, eighteen in all. Commas become dots
        ' because Val reads only a dot as the decimal point. For example, "12,5" gives 12.5, and
        ' empty or non-numeric text gives 0.
        Dim Valori() As Object = {CInt(Val(txtIDAge.Text)), CInt(Val(txtIDPag.Text)), CInt(Val(txtListino.Text)), txtDitCod.Text, CDbl(Val(Replace(txtSc1.Text, ",", "."))),
                                  CDbl(Val(Replace(txtSc2.Text, ",", "."))), CDbl(Val(Replace(txtSc3.Text, ",", "."))), CDbl(Val(Replace(txtSc4.Text, ",", "."))), CDbl(Val(Replace(txtSc5.Text, ",", "."))),
                                  CDbl(Val(Replace(txtPercAz.Text, ",", "."))), CDbl(Val(Replace(txtPercAg.Text, ",", "."))), CDbl(Val(Replace(txtPercAg1.Text, ",", "."))),
                                  txtCodBanca.Text, txtNomeBanca.Text, txtAbi.Text, txtCab.Text, CInt(txtIDMan.Text), CInt(txtIDCli.Text)}
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        ' The same pair decides between an update and an insert, so saving twice for one principal
        ' and client rewrites a single card.
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select idriga from mand_cli where codman = ? and codcli = ?", CInt(txtIDMan.Text), CInt(txtIDCli.Text)).Execute()
        Dim Esiste As Boolean = Not RS.EOF
        ' The recordset is closed before the write runs on the same connection.
        RS.Close()
        If Esiste Then
            ' Valori fills the placeholders in order, so codman and codcli land in the WHERE
            ' clause.
            ComandoSql(ADOcn, "update mand_cli set codage = ?, pagam = ?, listin = ?, ditcod = ?, SC_1_01 = ?, SC_1_02 = ?, SC_1_03 = ?, SC_1_04 = ?, SC_1_05 = ?, clipercaz = ?, clipercag = ?, clipercag1 = ?, " &
                       "CodBan = ?, ageban = ?, abiban = ?, cabban = ? where codman = ? and codcli = ?", Valori).Execute()
        Else
            ComandoSql(ADOcn, "insert into mand_cli (codage, pagam, listin, ditcod, SC_1_01, SC_1_02, SC_1_03, SC_1_04, SC_1_05, clipercaz, clipercag, clipercag1, CodBan, ageban, abiban, cabban, codman, codcli) " &
                       "values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Valori).Execute()
        End If
        ADOcn.Close()
        MsgBox("OK - Scheda Mandante-Cliente salvata.", MsgBoxStyle.Information)
        ' After a successful save, both Nuovo and Elimina are available again.
        cmdNuovo.Enabled = True
        cmdElimina.Enabled = True
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        ' The message names the principal and client from the boxes. Answering No leaves the data
        ' untouched.
        If MsgBox("Sei Sicuro di cancellare la scheda " & cbMandante.Text & " - " & txtRagSocC.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The delete uses the same pair key. Val turns an empty box into 0 before CInt.
        EseguiSql("delete from mand_cli where codman = ? and codcli = ?", CInt(Val(txtIDMan.Text)), CInt(Val(txtIDCli.Text)))
        MsgBox("OK - Scheda cancellata.", MsgBoxStyle.Information)
        ' The form closes after deleting, so the cleared card is never shown again.
        Me.Close()
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
End Class

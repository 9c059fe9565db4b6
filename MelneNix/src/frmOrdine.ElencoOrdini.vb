Imports ADODB

' The order form's list, opening, new order, principal/client choice, article search, line clearing, promotions,
' net prices, sizes, order status and print/PDF.
Partial Public Class frmOrdine
    Inherits System.Windows.Forms.Form

    ''' <summary>The window closed: a client saved later from Archivi no longer belongs to an order.</summary>
    Private Sub frmOrdine_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' cmdVarianti_Click sets FormAttivo to "Ordini", and Button23_Click clears it as well.
        FormAttivo = ""
    End Sub

    Private Sub frmOrdine_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        FiltraNumeri = New CKeyFilterPunto
        ' Copies: MDI children share frmMain's binding context, so combos on the same table would move together.
        ChiusuraOrdine = True
        ' ChiusuraOrdine, set just above, makes the cbMandante and EasycbCliente handlers return
        ' while Lega changes their selection, so binding runs no mand_cli lookup.
        Lega(cbMandante, TabellaMandanti.Copy, "RagSoc", "codman")
        Lega(cbMan, TabellaMandanti.Copy, "RagSoc", "codman")
        Lega(EasycbCliente, TabellaClienti.Copy, "RagSoc", "Id")
        Lega(cbCli, TabellaClienti.Copy, "RagSoc", "Id")
        Lega(cbAgente, TabellaAgenti.Copy, "RagSoc", "codage")
        Lega(cbAge, TabellaAgenti.Copy, "RagSoc", "codage")
        Lega(cbPagamento, TabellaPagamenti.Copy, "despag", "codpag")
        Lega(cbSpedizione, TabellaSpedizioni.Copy, "dessped", "idsped")
        Lega(cbStagione, TabellaStagioni.Copy, "deslinea", "codlinea")
        Lega(cbSta, TabellaStagioni.Copy, "deslinea", "codlinea")
        ChiusuraOrdine = False
        ' The list's range runs from 1 January of the current year to today; the text 01/01/ reads
        ' the same whether the culture puts day or month first.
        DateDal.Value = CDate("01/01/" & Now.Year)
        DateAl.Value = Today
    End Sub

    ''' <summary>Orders matching the list filters, newest first.</summary>
    Public Sub CaricaElencoOrdini()
        Try
            Dim Cnn As New ADODB.Connection
            Dim Cmd As New ADODB.Command
            Dim RsOrdini As New ADODB.Recordset
            Dim Criteri As String = ""
            Dim valori As New List(Of Object)
            lblCaric1.Visible = True
            Application.DoEvents()
            GridListaOrdini.Rows.Clear()
            ' An operator of type "Ag" always lists only their own orders: the agent combo is
            ' forced to IDAgente and locked.
            If TipoOperatore = "Ag" Then
                cbAge.SelectedValue = IDAgente
                cbAge.Enabled = False
            End If
            ' Each filter adds an AND clause with ? and appends its value to valori in the same
            ' order, and the parameters are appended in that order, so each clause stays paired
            ' with its value. With only cbMan and txtCerca2 filled and chkDate clear, the
            ' condition reads idordine > 0 AND ordini.codman = ? AND ordini.numord = ? AND
            ' ordini.DataOrd BETWEEN ? AND ?, with four values.
            If cbMan.Text <> "" Then Criteri &= " AND ordini.codman = ?" : valori.Add(cbMan.SelectedValue)
            If cbCli.Text <> "" Then Criteri &= " AND ordini.codcli = ?" : valori.Add(cbCli.SelectedValue)
            If cbAge.Text <> "" Then Criteri &= " AND ordini.codage = ?" : valori.Add(cbAge.SelectedValue)
            If cbSta.Text <> "" Then Criteri &= " AND ordini.iddvet = ?" : valori.Add(cbSta.SelectedValue)
            If chkWeb.Checked Then Criteri &= " AND ordini.web = 1"
            If txtCerca2.Text <> "" Then Criteri &= " AND ordini.numord = ?" : valori.Add(txtCerca2.Text)
            ' A checked chkDate switches the date range off. Otherwise RadioDataEva chooses
            ' between DataEva and DataOrd, and BETWEEN includes both ends.
            If chkDate.Checked = False Then
                Criteri &= If(RadioDataEva.Checked, " AND ordini.DataEva", " AND ordini.DataOrd") & " BETWEEN ? AND ?"
                valori.Add(DateMySql(DateDal.Value))
                valori.Add(DateMySql(DateAl.Value))
            End If
            Cnn.ConnectionString = strConn
            Cnn.Open()
            Cmd.ActiveConnection = Cnn
            ' idordine > 0 gives the fixed start that every added AND clause needs. The LEFT JOINs
            ' keep orders whose principal or client row is missing, showing empty names.
            Cmd.CommandText = "SELECT ordini.numord, ordini.DataOrd, ordini.DataEva, mandanti.ragsoc, clienti.ragsoc, ordini.imponibile, ordini.totaleord, ordini.noteord, ordini.idordine, ordini.codban, ordini.evaso, ordini.web " &
                "FROM ordini LEFT JOIN mandanti ON ordini.codman = mandanti.codman LEFT JOIN clienti ON ordini.codcli = clienti.codcli " &
                "WHERE idordine > 0" & Criteri & " ORDER BY ordini.idordine DESC"
            For Each v In valori
                ' Every value is sent as text of up to 255 characters; & "" turns a Nothing
                ' SelectedValue into an empty string.
                Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, v & ""))
            Next
            RsOrdini.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Dim TotaleImponibile As Double = 0
            While Not RsOrdini.EOF
                ' Cells 0 and 9 both hold idordine, and GridListaOrdini_DoubleClick reads cell 9.
                ' Dates are cut to their first 10 characters, dropping any time part.
                GridListaOrdini.Rows.Add(RsOrdini.Fields(8).Value.ToString, RsOrdini.Fields(0).Value.ToString, Mid(RsOrdini.Fields(1).Value.ToString, 1, 10), Mid(RsOrdini.Fields(2).Value.ToString, 1, 10), RsOrdini.Fields(3).Value.ToString,
                                         RsOrdini.Fields(4).Value.ToString, Format(RsOrdini.Fields(5).Value, "###,#0.00"), Format(RsOrdini.Fields(6).Value, "###,#0.00"), RsOrdini.Fields(7).Value.ToString, RsOrdini.Fields(8).Value.ToString,
                                         RsOrdini.Fields(9).Value.ToString, RsOrdini.Fields(10).Value.ToString, RsOrdini.Fields(11).Value.ToString)
                ' Only numeric taxable values add to the total, so a null imponibile is skipped.
                If IsNumeric(RsOrdini.Fields(5).Value) Then TotaleImponibile += RsOrdini.Fields(5).Value
                RsOrdini.MoveNext()
            End While
            RsOrdini.Close()
            Cnn.Close()
            NB.Text = "Numero Ordini: " & GridListaOrdini.Rows.Count
            lblTot1.Text = "Totale Imponibile: " & Format(TotaleImponibile, "N2")
            lblTot1.Visible = True
            GridListaOrdini.Visible = True
            lblCaric1.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        CaricaElencoOrdini()
    End Sub

    ''' <summary>
    ''' True shows the order editor and hides the list groups; False does the reverse.
    ''' </summary>
    Private Sub MostraOrdine(ByVal visibile As Boolean)
        Ordine.Visible = visibile
        GroupBox1.Visible = visibile
        PictureBox11.Visible = visibile
        GroupBox2.Visible = Not visibile
        GroupBox3.Visible = Not visibile
    End Sub

    ''' <summary>New order: empty header and lines, today's date, principal and client to choose.</summary>
    Private Sub cmdNuovoOrd_Click(sender As Object, e As EventArgs) Handles cmdNuovoOrd.Click, Button6.Click
        ' ChiusuraOrdine covers the clearing so the combo handlers do not react to the reset
        ' selections.
        ChiusuraOrdine = True
        svuotacampitestata()
        svuotacampidettaglio()
        ChiusuraOrdine = False
        ' Azionecorrente "nuovo" and IDAssegnati False mark an order not yet saved. The delete
        ' button reads Annulla here and Cancella on an opened order.
        Azionecorrente = "nuovo"
        IDAssegnati = False
        cbMandante.Enabled = True
        EasycbCliente.Enabled = True
        txtDataOrd.Enabled = True
        txtDataEva.Enabled = True
        cmdSalvaOrdine.Enabled = True
        cmdModificaOrdine.Enabled = False
        cmdEliminaOrdine.Enabled = True
        cmdEliminaOrdine.Text = "Annulla"
        cmdNuovoOrd.Enabled = False
        MostraOrdine(True)
        cbMandante.Focus()
    End Sub

    ''' <summary>Opens the order double-clicked in the list: header, then its lines.</summary>
    Private Sub GridListaOrdini_DoubleClick(sender As Object, e As EventArgs) Handles GridListaOrdini.DoubleClick
        ' Cell 9 holds the idordine written by CaricaElencoOrdini; an empty one means no order row
        ' is selected.
        If GridListaOrdini.CurrentRow Is Nothing OrElse GridListaOrdini.CurrentRow.Cells(9).Value & "" = "" Then
            MsgBox("Selezionare un ordine", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Dim id As Integer = CInt(GridListaOrdini.CurrentRow.Cells(9).Value)
        ' ChiusuraOrdine stays True while the header is filled, so setting cbMandante and
        ' EasycbCliente does not run TrovaDatiMandCli. That call would replace the saved agent,
        ' payment and list with the defaults of the mand_cli card.
        ChiusuraOrdine = True
        svuotacampitestata()
        svuotacampidettaglio()
        Cn.Open(strConn)
        Rs.Open(ComandoSql(Cn, "select * from ordini where idordine = ?", id), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        txtNumOrd.Text = Rs.Fields("idordine").Value
        txtNumOrdMand.Text = Rs.Fields("numord").Value
        txtDataOrd.Text = Rs.Fields("DataOrd").Value
        If Not IsDBNull(Rs.Fields("DataEva").Value) Then txtDataEva.Text = Rs.Fields("DataEva").Value
        txtIDMan.Text = Rs.Fields("codman").Value
        cbMandante.SelectedValue = txtIDMan.Text
        txtIDCli.Text = Rs.Fields("codcli").Value
        EasycbCliente.SelectedValue = txtIDCli.Text
        txtIDAge.Text = Rs.Fields("codage").Value & ""
        cbAgente.Text = TrovaNomedaID("agenti", txtIDAge.Text)
        txtEmailCliente.Text = TrovaEmaildaID("clienti", txtIDCli.Text)
        If txtIDAge.Text <> "" Then txtEmailAgente.Text = TrovaEmaildaID("agenti", txtIDAge.Text)
        txtIDPag.Text = Rs.Fields("codpag").Value & ""
        cbPagamento.Text = TrovaNomedaID("tabpagamenti", txtIDPag.Text)
        txtIDSped.Text = Rs.Fields("idvet").Value & ""
        ' An empty or 0 idvet means no shipment, so the combo stays cleared.
        If txtIDSped.Text <> "" And txtIDSped.Text <> "0" Then cbSpedizione.Text = TrovaNomedaID("tabspedi", txtIDSped.Text)
        txtIDDest.Text = Rs.Fields("iddest").Value & ""
        txtNoteOrd.Text = Rs.Fields("noteord").Value & ""
        txtRifCli.Text = Rs.Fields("rifcli").Value & ""
        If Not IsDBNull(Rs.Fields("SpeseTrasporto").Value) Then txtTotTrasporto.Text = Format(Rs.Fields("SpeseTrasporto").Value, "N2")
        If Not IsDBNull(Rs.Fields("PercIvaST").Value) Then txtIvaTrasp.Text = Format(Rs.Fields("PercIvaST").Value, "N0")
        If Not IsDBNull(Rs.Fields("scontocassa").Value) AndAlso Rs.Fields("scontocassa").Value <> 0 Then
            ' the cash discount as Salva stores it (tiposcontocassa 1: the amount in scontocassa, else the % in ivas), applied below as Applica does
            RadioButton6.Checked = Rs.Fields("tiposcontocassa").Value & "" = "1"
            RadioButton5.Checked = Not RadioButton6.Checked
            txtSconto.Text = If(RadioButton6.Checked, Rs.Fields("scontocassa").Value, Rs.Fields("ivas").Value)
        End If
        Rs.Close()
        ' frmtDec must match this principal before the lines are formatted with it.
        frmtDec = NumeroDecimali(txtIDMan.Text)

        Rs.Open(ComandoSql(Cn, "select * from dettordini where idordine = ? order by idriga", id), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        While Not Rs.EOF
            Dim sc As String = Rs.Fields("scontistica").Value & ""
            ' A line with no discount string, or with "0", shows as "Prz. Netto".
            If sc = "0" Or sc = "" Then sc = "Prz. Netto"
            ' A null tax counts as 0. The last cell of the row is this tax multiplied by the Nr
            ' value as read by Numero.
            Dim imposta As Double = If(IsDBNull(Rs.Fields("imposta").Value), 0, Rs.Fields("imposta").Value)
            DettOrdine.Rows.Add(Rs.Fields("idriga").Value.ToString, Rs.Fields("codart").Value & "", Rs.Fields("Descrizione").Value & "", Rs.Fields("um").Value & "", Rs.Fields("moltiplicatore").Value & "",
                                Rs.Fields("Conf").Value & "", Rs.Fields("Qnt").Value & "", Rs.Fields("Nr").Value & "", Format(Rs.Fields("PrzListino").Value, "N" & frmtDec), Rs.Fields("PercIva").Value & "", sc,
                                Format(Rs.Fields("PrzNetto").Value, "N" & frmtDec), Format(Rs.Fields("totale").Value, "N2"), Rs.Fields("dettaglio").Value & "", Rs.Fields("PercAz").Value & "", Rs.Fields("PercAg").Value & "",
                                Rs.Fields("PercAg1").Value & "", "", "", Rs.Fields("famiglia").Value & "", Format(imposta, "N2"), Format(imposta * Numero(Rs.Fields("Nr").Value & ""), "N2"))
            Rs.MoveNext()
        End While
        Rs.Close()
        Cn.Close()
        ChiusuraOrdine = False
        ' Button5_Click runs CalcolaTotaliOrdine and applies the cash discount restored above.
        Button5_Click(Nothing, Nothing)
        lblNumRigheOrdine.Text = "# Righe: " & DettOrdine.Rows.Count
        Azionecorrente = ""
        ' An opened order keeps principal, client and order date locked, with cmdModificaOrdine
        ' enabled in place of cmdSalvaOrdine.
        IDAssegnati = True
        cbMandante.Enabled = False
        EasycbCliente.Enabled = False
        txtDataOrd.Enabled = False
        cmdSalvaOrdine.Enabled = False
        cmdModificaOrdine.Enabled = True
        cmdEliminaOrdine.Enabled = True
        cmdEliminaOrdine.Text = "Cancella"
        cmdNuovoOrd.Enabled = True
        cmdEvadi.Enabled = True
        cmdDuplicaOrd.Enabled = True
        MostraOrdine(True)
    End Sub

    Private Sub cbMandante_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedIndexChanged
        ' Ignored while ChiusuraOrdine is set, while the form or the order panel is hidden, after
        ' disposal, and when nothing is selected. Otherwise the principal id, its decimals and the
        ' card data follow the new choice.
        If ChiusuraOrdine OrElse IsDisposed OrElse Not Visible OrElse Not Ordine.Visible OrElse cbMandante.SelectedIndex < 0 Then Exit Sub
        txtIDMan.Text = cbMandante.SelectedValue.ToString
        frmtDec = NumeroDecimali(txtIDMan.Text)
        TrovaDatiMandCli()
    End Sub

    Private Sub EasycbCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EasycbCliente.SelectedIndexChanged
        If ChiusuraOrdine OrElse IsDisposed OrElse Not Visible OrElse Not Ordine.Visible OrElse EasycbCliente.SelectedIndex < 0 Then Exit Sub
        ' Same flow for the client; TrovaDatiMandCli does nothing until the principal is also
        ' known.
        txtIDCli.Text = EasycbCliente.SelectedValue.ToString
        TrovaDatiMandCli()
    End Sub

    ''' <summary>Agent, payment and price list of the principal-client card (mand_cli), once both are chosen.</summary>
    Private Sub TrovaDatiMandCli()
        ' Both ids are needed, because the card is keyed by principal and client.
        If txtIDMan.Text = "" Or txtIDCli.Text = "" Then Exit Sub
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Cn.Open(strConn)
        ' A principal with sizes and colours (mandanti.TC = "SI") takes its lines through frmVarianti2: Tag "V".
        Rs.Open(ComandoSql(Cn, "select TC from mandanti where codman = ?", CInt(txtIDMan.Text)), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The Tag is "V" when mandanti.TC is "SI" and empty otherwise; a missing principal row
        ' also gives empty.
        txtIDMan.Tag = If(Not Rs.EOF AndAlso Rs.Fields(0).Value & "" = "SI", "V", "")
        Rs.Close()
        ' cmdVarianti takes the place of cmdIns, and DataGridView1_DoubleClick then opens
        ' frmVarianti2 instead of focusing the quantity.
        cmdVarianti.Visible = (txtIDMan.Tag = "V")
        cmdIns.Visible = Not cmdVarianti.Visible
        cmdVarianti.Location = New Point(1103, 71)
        Rs.Open(ComandoSql(Cn, "select * from mand_cli where codman = ? and codcli = ?", CInt(txtIDMan.Text), CInt(txtIDCli.Text)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' With no card, only a warning is shown; agent, payment and list keep their earlier
        ' values.
        If Rs.EOF Then
            MsgBox("ATTENZIONE - Il cliente non è collegato alla mandante selezionata.", MsgBoxStyle.Exclamation)
        Else
            txtIDAge.Text = Rs.Fields("codage").Value & ""
            cbAgente.Text = TrovaNomedaID("agenti", txtIDAge.Text)
            txtEmailCliente.Text = TrovaEmaildaID("clienti", txtIDCli.Text)
            If txtIDAge.Text <> "" Then txtEmailAgente.Text = TrovaEmaildaID("agenti", txtIDAge.Text)
            If Not IsDBNull(Rs.Fields("pagam").Value) Then
                txtIDPag.Text = Rs.Fields("pagam").Value
                cbPagamento.Text = TrovaNomedaID("tabpagamenti", txtIDPag.Text)
            End If
            ' A null list gives list 1. cbListino then chooses the price column in CaricaArticolo
            ' and TrovaArticolo.
            cbListino.Text = If(IsDBNull(Rs.Fields("listin").Value), "1", Rs.Fields("listin").Value.ToString)
        End If
        Rs.Close()
        Cn.Close()
    End Sub

    Private Sub cmdIns_Click(sender As Object, e As EventArgs) Handles cmdIns.Click
        InserisciRiga()
    End Sub

    Private Sub CheckMoltiplicatore_CheckedChanged(sender As Object, e As EventArgs) Handles CheckMoltiplicatore.CheckedChanged, CheckConfezione.CheckedChanged
        ' Toggling either check recalculates the line amount; CaricaArticolo sets CheckConfezione
        ' and so triggers this too.
        CalcolaImporto()
    End Sub

    ''' <summary>Clears the line fields for the next article.</summary>
    Public Sub svuotacampidettaglio()
        ' Line id 0 and multiplier 1 are the defaults of a new line; the article code and
        ' description boxes are left as they are.
        txtIDRiga.Text = 0
        cbUM.Text = ""
        txtMolt.Text = 1
        txtCF.Text = ""
        txtQnt.Text = ""
        txtNR.Text = ""
        txtPrezzo.Text = ""
        txtPercIva.Text = ""
        txtPrzNetto.Text = ""
        txtImporto.Text = ""
        txtImposta.Text = ""
        txtFamiglia.Text = ""
        svuotacampidettaglioScontiProvv()
        ' InserisciArticolo goes back to False, ending any new-article entry offered by
        ' TrovaArticolo.
        InserisciArticolo = False
        cmdCan.Enabled = False
    End Sub

    ''' <summary>Clears the header, the totals and the lines grid.</summary>
    Private Sub svuotacampitestata()
        ' Header ids, notes, cash discount, totals and e-mail boxes are all emptied.
        For Each t As TextBox In {txtNumOrd, txtNumOrdMand, txtIDMan, txtIDCli, txtIDAge, txtIDPag, txtIDSped, txtIDDest, txtNoteOrd, txtRifCli, txtSconto,
                                  txtTotImponibile, txtTotIva, txtTotTotale, txtTotNr, txtTotQnt, txtTotSconto, txtTotImposte, txtTotTrasporto, txtIvaTrasp, txtEmailCliente, txtEmailAgente}
            t.Text = ""
        Next
        cbMandante.SelectedIndex = -1
        EasycbCliente.SelectedIndex = -1
        cbAgente.SelectedIndex = -1
        cbPagamento.SelectedIndex = -1
        cbSpedizione.SelectedIndex = -1
        cbStagione.SelectedIndex = -1
        ' An empty list makes the next CaricaArticolo fall back to list 1 unless TrovaDatiMandCli
        ' sets one first.
        cbListino.Text = ""
        txtDataOrd.Value = Today
        txtDataEva.Value = Today
        DettOrdine.Rows.Clear()
        lblNumRigheOrdine.Text = "# Righe: 0"
        lblTipoTrasporto.Text = "I" 'the transport box holds an amount, as Salva stores it in SpeseTrasporto
        ' The grey colours reset the markers; Button1 and ButtonPROMO turn green again when
        ' quantity prices or a promotion are found.
        Destinazioni.BackColor = Color.LightGray
        Button1.BackColor = Color.LightGray
        ButtonPROMO.BackColor = Color.LightGray
    End Sub

    Private Sub svuotacampidettaglioScontiProvv()
        ' These zeros are the values CaricaArticolo keeps when no source supplies a discount or
        ' percentage.
        txtSc1.Text = 0
        txtSc2.Text = 0
        txtSc3.Text = 0
        txtSc4.Text = 0
        txtSc5.Text = 0
        txtNoteR.Text = Nothing
        txtPercAz.Text = 0
        txtPercAg.Text = 0
        txtPercAg1.Text = 0
        optOmaggio.Checked = False
        optScontoM.Checked = False
    End Sub

    ''' <summary>Adds the article typed in the line fields to the principal's price list.</summary>
    Private Sub InserisciArticoloNuovoInListino()
        Dim conn As New ADODB.Connection
        Dim rs1 As New ADODB.Recordset
        conn.ConnectionString = strConn
        conn.Open()
        ' The single new row is written by UpdateBatch and committed within one transaction.
        conn.BeginTrans()
        rs1.Open("select * from listino", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs1.AddNew()
        rs1.Fields("idman").Value = txtIDMan.Text
        rs1.Fields("codicearticolo").Value = txtCodArticolo.Text
        rs1.Fields("descrizione").Value = txtDesArticolo.Text
        ' txtCF fills both quantita and confezione. The price goes into listinoass only, and
        ' imposta is set to 0.
        rs1.Fields("quantita").Value = txtCF.Text
        rs1.Fields("perciva").Value = txtPercIva.Text
        rs1.Fields("unitadimisura").Value = cbUM.Text
        rs1.Fields("confezione").Value = txtCF.Text
        rs1.Fields("listinoass").Value = txtPrezzo.Text
        rs1.Fields("imposta").Value = 0
        rs1.UpdateBatch()
        conn.CommitTrans()
        rs1.Close()
        conn.Close()
        ' Both new-article flags go back to False once the row is saved.
        InserisciArticolo = False
        InserisciNuovoArticoloFlag = False
        MsgBox("OK - Articolo Salvato.", vbInformation)
    End Sub

    ''' <summary>Articles of the principal whose code starts with, or whose description holds, the text typed; none offers a new article.</summary>
    Private Sub TrovaArticolo(ByVal Avviso As Boolean)
        If Not IsNumeric(txtIDMan.Text) Then Exit Sub
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        ' The list number, clamped to 1..4, picks the price column: "" gives Val 0 and so
        ' listinoass, "3" gives listinocli, and "7" gives listinopub.
        Dim campo As String = Choose(Math.Max(1, Math.Min(4, CInt(Val(cbListino.Text)))), "listinoass", "listinoriv", "listinocli", "listinopub")
        Cn.Open(strConn)
        ' The code matches as a prefix and the description as a substring, and both must match. An
        ' empty box becomes a bare pattern that matches any non-null value, and a % or _ typed by
        ' the user acts as a wildcard.
        Rs.Open(ComandoSql(Cn, "select idmag, codicearticolo, descrizione, unitadimisura, moltiplicatore, quantita, " & campo & ", perciva from listino where idman = ? and (codicearticolo like ? and descrizione like ?) order by codicearticolo limit 100",
                           CInt(txtIDMan.Text), txtCodArticolo.Text & "%", "%" & txtDesArticolo.Text & "%"), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        DataGridView1.Rows.Clear()
        While Not Rs.EOF
            ' Cell 1 holds the code that DataGridView1_DoubleClick loads; the price is formatted
            ' with the current frmtDec.
            DataGridView1.Rows.Add(Rs.Fields(0).Value.ToString, Rs.Fields(1).Value & "", Rs.Fields(2).Value & "", Rs.Fields(3).Value & "", Rs.Fields(4).Value & "", Rs.Fields(5).Value & "", Format(Rs.Fields(6).Value, "N" & frmtDec), Rs.Fields(7).Value & "")
            Rs.MoveNext()
        End While
        Rs.Close()
        Cn.Close()
        If DataGridView1.Rows.Count > 0 Then
            DataGridView1.Visible = True
            ButtonChiudiGrid.Visible = True
            DataGridView1.BringToFront()
            ButtonChiudiGrid.BringToFront()
            DataGridView1.Focus()
        ElseIf Avviso Then
            If MsgBox("Articolo non presente in listino. Vuoi inserirlo come nuovo articolo ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                InserisciArticolo = True
                txtDesArticolo.Focus()
            End If
        End If
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        ' The grid is hidden even when no row is current.
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        txtCodArticolo.Text = DataGridView1.CurrentRow.Cells(1).Value.ToString
        CaricaArticolo(txtCodArticolo.Text)
        ' The promotion check runs after the article load, so a promo price and its discounts
        ' overwrite the list ones.
        EsistePROMO(txtCodArticolo.Text, txtIDMan.Text, txtIDCli.Text)
        txtImporto.Text = "0"
        ' Principals with variants go straight to frmVarianti2; for the others the focus moves to
        ' the quantity box.
        If cmdVarianti.Visible Then cmdVarianti_Click(Me, EventArgs.Empty) Else txtQnt.Focus()
    End Sub

    Private Sub ButtonChiudiGrid_Click(sender As Object, e As EventArgs) Handles ButtonChiudiGrid.Click
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False
    End Sub

    Private Sub ButtonChiudiGrid2_Click(sender As Object, e As EventArgs) Handles ButtonChiudiGrid2.Click
        DettStorico.Visible = False
        ButtonChiudiGrid2.Visible = False
    End Sub

    ''' <summary>Sizes and colours of the article: frmVarianti2 on this order.</summary>
    Private Sub cmdVarianti_Click(sender As Object, e As EventArgs) Handles cmdVarianti.Click
        ' FormAttivo is set to "Ordini" before frmVarianti2 opens; FormClosed and Button23_Click
        ' set it back to empty.
        FormAttivo = "Ordini"
        Dim f As New frmVarianti2
        f.FromOrdini = True
        f.MdiParent = frmMain
        ' The window is shown first, then loaded for this principal, code and description.
        f.Show()
        f.CaricaTaglieColori(CInt(txtIDMan.Text), txtCodArticolo.Text, txtDesArticolo.Text)
        f.BringToFront()
    End Sub

    ''' <summary>An active promotion for article, principal and client on the order date: price, notes and discounts from it.</summary>
    Private Function EsistePROMO(ByVal CodiceArticolo As String, ByVal codiceMandante As String, ByVal codiceCliente As String) As Boolean
        Dim Conn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Conn.Open(strConn)
        ' A promotion applies when Attiva is 1 and the order date lies within
        ' datasellin1..datasellin2, both ends included; only the first matching row is read.
        Rs.Open(ComandoSql(Conn, "SELECT * FROM promozioni WHERE codman = ? AND codart = ? AND codcli = ? AND Attiva = 1 AND datasellin1 <= ? AND datasellin2 >= ?",
                           codiceMandante, CodiceArticolo, codiceCliente, DateMySql(txtDataOrd.Text), DateMySql(txtDataOrd.Text)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        EsistePROMO = Not Rs.EOF
        ' ButtonPROMO becomes visible whatever the outcome; only its colour tells whether a
        ' promotion was found.
        ButtonPROMO.Visible = True
        If EsistePROMO Then
            MsgBox("Esiste una PROMO sull'articolo selezionato. Il prezzo in Promo è: " & vbCr & Format(Rs.Fields("importo").Value, "N2") & " con scontistica " & Rs.Fields("scontistica").Value.ToString, MsgBoxStyle.Exclamation)
            ButtonPROMO.BackColor = Color.GreenYellow
            ' The promo price is shown with two decimals, whatever frmtDec is.
            txtPrezzo.Text = Format(Rs.Fields("importo").Value, "N2")
            txtNoteR.Text = Rs.Fields("titolopromo").Value.ToString & If(Rs.Fields("noteriga").Value.ToString <> "", " - " & Rs.Fields("noteriga").Value.ToString, "")
            ' scontistica is split on +, so "10+5+P.Netto" puts 10, 5 and 0 in the first three
            ' boxes and leaves txtSc4 and txtSc5 as they were. Parts after the fifth are ignored,
            ' and an empty string puts 0 in txtSc1 only.
            Dim sc() As String = Split(Rs.Fields("scontistica").Value.ToString & "", "+")
            Dim caselle() As TextBox = {txtSc1, txtSc2, txtSc3, txtSc4, txtSc5}
            For i As Integer = 0 To Math.Min(4, sc.Length - 1)
                caselle(i).Text = If(sc(i) = "P.Netto" Or sc(i) = "", "0", sc(i))
            Next
        Else
            ButtonPROMO.BackColor = Color.LightGray
        End If
        Rs.Close()
        Conn.Close()
    End Function

    ''' <summary>Net price of the article for the client (listinoprezzinetti), else the one with no client if the user accepts it; Salta then skips the search.</summary>
    Private Sub CaricaSingoloPrezzoNetto(ByVal CodMan As Integer, ByVal CodCli As Integer, ByVal CodArt As String, ByVal prosegui As Boolean)
        Dim cn1 As New ADODB.Connection
        Dim rs1 As New ADODB.Recordset
        ' Reset at each call, so a hit from a previous article does not carry over.
        Salta = False
        cn1.Open(strConn)
        ' frmtDec is refreshed for this principal, before the price is formatted.
        frmtDec = NumeroDecimali(CodMan)
        rs1.Open(ComandoSql(cn1, "SELECT * FROM listinoprezzinetti WHERE IDMan = ? AND IDCli = ? AND CodArt = ?", CodMan, CodCli, CodArt), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim trovato As Boolean = Not rs1.EOF
        ' A client-specific net price applies without asking, while a general one (idcli null)
        ' applies only after the user confirms. Declining leaves every field unchanged.
        If Not trovato Then
            rs1.Close()
            rs1.Open(ComandoSql(cn1, "SELECT * FROM listinoprezzinetti WHERE IDMan = ? AND CodArt = ? AND idcli IS NULL", CodMan, CodArt), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If Not rs1.EOF Then
                trovato = MsgBox("ATTENZIONE - Esiste PREZZO NETTO per l'articolo scelto. " & vbNewLine & vbNewLine & Format(rs1.Fields("prezzo").Value, "N" & frmtDec) & vbNewLine & vbNewLine & "Vuoi applicarlo ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes
            End If
        End If
        If trovato Then
            ' The Tag keeps the code of the net-price row as well as the text.
            txtCodArticolo.Tag = "" & rs1.Fields("codart").Value.ToString
            txtCodArticolo.Text = "" & rs1.Fields("codart").Value.ToString
            txtDesArticolo.Text = "" & rs1.Fields("descrizione").Value.ToString
            cbUM.Text = "" & rs1.Fields("unitamisura").Value.ToString
            txtCF.Text = "" & rs1.Fields("confezione").Value.ToString
            txtQnt.Text = 1
            txtPrezzo.Text = Format(rs1.Fields("prezzo").Value, "N" & frmtDec)
            txtPercIva.Text = "" & rs1.Fields("perciva").Value.ToString
            ' Discounts and percentages are zeroed, and only percaz is filled again, when present.
            svuotacampidettaglioScontiProvv()
            If Not IsDBNull(rs1.Fields("percaz").Value) Then txtPercAz.Text = rs1.Fields("percaz").Value.ToString
            txtQnt.Focus()
            Salta = True
        End If
        rs1.Close()
        cn1.Close()
    End Sub

    ''' <summary>True when the article has quantity prices (pezzature); Button1 "Prezzi" turns green.</summary>
    Private Function EsistonoPezzature(ByVal CodiceArticolo As String, ByVal codiceMandante As String) As Boolean
        Dim Conn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Conn.Open(strConn)
        Rs.Open(ComandoSql(Conn, "Select * FROM pezzature WHERE IDMan = ? And CodiceArticolo = ?", codiceMandante, CodiceArticolo), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Any matching pezzature row is enough to return True.
        EsistonoPezzature = Not Rs.EOF
        Rs.Close()
        Conn.Close()
        Button1.BackColor = If(EsistonoPezzature, Color.GreenYellow, Color.LightGray)
    End Function

    ''' <summary>The order's state (ordini.codban): "", "stampa", "pdf" or "inviat".</summary>
    Private Function EsitoStatoOrdine(ByVal IDOrdine As Integer) As String
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Cn.Open(strConn)
        Rs.Open(ComandoSql(Cn, "select codban from ordini where idordine = ?", IDOrdine), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' A missing order and a null codban both give an empty string.
        EsitoStatoOrdine = If(Rs.EOF, "", Rs.Fields(0).Value & "")
        Rs.Close()
        Cn.Close()
    End Function

    Private Sub AggiornaStatoOrdine(ByVal IDOrdine As Integer, ByVal Stato As String)
        Dim Cn As New ADODB.Connection
        Cn.Open(strConn)
        ' ComandoSql binds Stato and IDOrdine to the two ? in order.
        ComandoSql(Cn, "update ordini set codban = ? where idordine = ?", Stato, IDOrdine).Execute()
        Cn.Close()
    End Sub

    ''' <summary>The order through report\Ordine.frx: "stampa" previews it, "pdf" and "email" write Ordini-year\Ordine-N-principal-client.pdf and return its path.</summary>
    Private Function PreparoDoc(ByVal tipodoc As String) As String
        Dim report As New FastReport.Report()
        report.Load(Application.StartupPath & "\report\Ordine.frx")
        ' Only the report's first connection is pointed at strConnMySQL; the data sources below
        ' are rewritten for this order.
        If report.Dictionary.Connections.Count > 0 Then report.Dictionary.Connections(0).ConnectionString = strConnMySQL
        ' CLng on the order, client and principal ids makes the concatenated values numbers, and
        ' raises an error before the report runs when one is not numeric.
        Dim id As Long = CLng(txtNumOrd.Text)
        TryCast(report.GetDataSource("ordini"), FastReport.Data.TableDataSource).SelectCommand = "select * from ordini where idordine=" & id
        TryCast(report.GetDataSource("clienti"), FastReport.Data.TableDataSource).SelectCommand = "select * from clienti where codcli=" & CLng(txtIDCli.Text)
        TryCast(report.GetDataSource("mandanti"), FastReport.Data.TableDataSource).SelectCommand = "select * from mandanti where codman=" & CLng(txtIDMan.Text)
        TryCast(report.GetDataSource("dettordini"), FastReport.Data.TableDataSource).SelectCommand = "select codart, descrizione, um, qnt, nr, przlistino, scontistica, prznetto, totale from dettordini where idordine=" & id & " order by idriga"
        ' "stampa" shows the preview and returns Nothing. Every other value, not only "pdf" and
        ' "email", exports the PDF and returns its path.
        If tipodoc = "stampa" Then
            report.Show()
            Return Nothing
        End If
        report.Prepare()
        Dim export As New FastReport.Export.Pdf.PDFExport()
        ' The folder is Ordini- plus the year of the order date, under the program's folder, and
        ' is created if missing.
        Dim PdfDirectory As String = Application.StartupPath & "\Ordini-" & Year(CDate(txtDataOrd.Text))
        If Not IO.Directory.Exists(PdfDirectory) Then IO.Directory.CreateDirectory(PdfDirectory)
        export.SaveInitialDirectory = PdfDirectory
        ' Principal and client names are cut to 10 characters, so order 57 with principal
        ' ABCDEFGHIJKL and client XYZ gives Ordine-57-ABCDEFGHIJ-XYZ.pdf.
        export.Name = "Ordine-" & txtNumOrdMand.Text & "-" & Mid(cbMandante.Text, 1, 10) & "-" & Mid(EasycbCliente.Text, 1, 10) & ".pdf"
        export.Export(report, PdfDirectory & "\" & export.Name)
        report.Dispose()
        ' Only "pdf" offers to open the folder; "email" returns the path without asking, for use
        ' as the attachment.
        If tipodoc = "pdf" AndAlso MsgBox("PDF Generato" & vbCrLf & "Aprire la cartella ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Process.Start(PdfDirectory)
        Return PdfDirectory & "\" & export.Name
    End Function

    ''' <summary>Trasporti: the principal's transport costs; Applica writes the chosen one into this order and recalculates.</summary>
    Private Sub Trasporti_Click(sender As Object, e As EventArgs) Handles Trasporti.Click
        Dim frmTras As New frmTrasporti
        frmTras.Show()
        ' Provenienza "O": opened from an order.
        frmTras.Provenienza = "O"
        frmTras.Documento = Me
        frmTras.BringToFront()
        frmTras.cbMandante.Text = cbMandante.Text
        frmTras.txtIDMandante.Text = txtIDMan.Text
        frmTras.CaricaElencoTrasporti(0)
        frmTras.cmdApplica.Enabled = True
        frmTras.GroupBox3.Visible = False
        ' The taxable total is handed over through ImponibileOrdine only when it has already been
        ' computed.
        If txtTotImponibile.Text <> "" Then ImponibileOrdine = txtTotImponibile.Text
    End Sub

    ''' <summary>Applica: the cash discount (% on taxable and VAT, or an amount off the taxable) on the recalculated totals; empty, it is taken off.</summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Totals are recomputed before each application, so the discount is worked on
        ' CalcolaTotaliOrdine's figures rather than on those a previous click left.
        CalcolaTotaliOrdine()
        ' Percentage case: with a taxable of 1000, VAT of 220 and a discount of 10, the discount
        ' is 100, VAT becomes 198, the taxable 900, and the total 1098.
        If RadioButton5.Checked = True And txtSconto.Text <> "" Then
            Dim Sconto As Double = txtSconto.Text
            Dim ImpScontato As Double = CDbl(txtTotImponibile.Text) * Sconto / 100
            txtTotIva.Text = CDbl(txtTotIva.Text) - CDbl(txtTotIva.Text) * Sconto / 100
            txtTotImponibile.Text = CDbl(txtTotImponibile.Text) - ImpScontato
            txtTotSconto.Text = Format(ImpScontato, "N2")
            txtPercSc.Text = Format(Sconto, "N2")
        ElseIf RadioButton6.Checked = True And txtSconto.Text <> "" Then
            txtTotImponibile.Text = CDbl(txtTotImponibile.Text) - CDbl(txtSconto.Text)
            txtTotSconto.Text = Format(CDbl(txtSconto.Text), "N2")
        ElseIf txtSconto.Text = "" Then
            txtTotSconto.Text = ""
            txtPercSc.Text = ""
        End If
        ' The three totals are reformatted with two decimals, and the grand total is taxable plus
        ' VAT after any discount.
        txtTotIva.Text = Format(Convert.ToDouble(txtTotIva.Text), "###,##0.00")
        txtTotImponibile.Text = Format(Convert.ToDouble(txtTotImponibile.Text), "###,##0.00")
        txtTotTotale.Text = Format(Convert.ToDouble(txtTotImponibile.Text) + Convert.ToDouble(txtTotIva.Text), "###,##0.00")
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Button5_Click(sender, e)
    End Sub

    ''' <summary>Chiudi of the order: back to the list, its fields emptied.</summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        ' Same guarded clearing as for a new order, then the list is shown again.
        ChiusuraOrdine = True
        svuotacampitestata()
        svuotacampidettaglio()
        ChiusuraOrdine = False
        MostraOrdine(False)
        FormAttivo = ""
    End Sub

    ''' <summary>Chiudi of the list: closes the window.</summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>Invia: saves, makes the order's PDF and mails it to the principal, client and agent; the order is then "inviat".</summary>
    Private Sub cmdInvia_Click(sender As Object, e As EventArgs) Handles cmdInvia.Click
        ' Salva(True) must succeed first, so the PDF, which is read from the database, shows the
        ' saved order.
        If Salva(True) = False Then Exit Sub
        If MsgBox("Vuoi inviare l'ordine per email ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' User, Server and Porta in the PEC section of the program's stored settings must all be
        ' set; the password may be empty.
        If GetSetting(Application.ProductName, "PEC", "User", "") = "" Or GetSetting(Application.ProductName, "PEC", "Server", "") = "" Or GetSetting(Application.ProductName, "PEC", "Porta", "") = "" Then
            MsgBox("Configurare la posta in uscita", vbCritical)
            Exit Sub
        End If
        ' The PDF is written before the mail is built, and its path becomes the attachment.
        Dim NameAttachment As String = PreparoDoc("email")
        Try
            Dim oMail As New EASendMail.SmtpMail("TryIt")
            oMail.Reset()
            oMail.From = New EASendMail.MailAddress(GetSetting(Application.ProductName, "PEC", "User", ""))
            ' Only the non-empty addresses among principal, client and agent are joined with
            ' commas.
            oMail.To = New EASendMail.AddressCollection(String.Join(",", {txtEmailMandante.Text, txtEmailCliente.Text, txtEmailAgente.Text}.Where(Function(a) a <> "")))
            oMail.Subject = "Ordine n." & txtNumOrdMand.Text & " - " & cbMandante.Text & " - " & EasycbCliente.Text
            oMail.TextBody = "In allegato si invia Ordine per la mandante " & cbMandante.Text & " del cliente " & EasycbCliente.Text & vbCrLf & vbCrLf & "Distinti saluti" & vbCrLf & NomeTitolare
            oMail.AddAttachment(NameAttachment)
            Dim oServer As New EASendMail.SmtpServer(GetSetting(Application.ProductName, "PEC", "Server", ""))
            oServer.Protocol = EASendMail.ServerProtocol.Smtp
            oServer.User = GetSetting(Application.ProductName, "PEC", "User", "")
            oServer.Password = GetSetting(Application.ProductName, "PEC", "Password", "")
            ' Porta is stored as text and converted to the port number here.
            oServer.Port = GetSetting(Application.ProductName, "PEC", "Porta", "")
            oServer.ConnectType = EASendMail.SmtpConnectType.ConnectSSLAuto
            Dim oSmtp As New EASendMail.SmtpClient()
            oSmtp.SendMail(oServer, oMail)
            ' The state becomes "inviat" only after SendMail returns without error.
            AggiornaStatoOrdine(CInt(txtNumOrd.Text), "inviat")
            MsgBox("OK !!! - Il messaggio è stato inviato correttamente", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        Catch ec As EASendMail.SmtpServerException
            MsgBox(String.Format("Errore di server: {0}", ec.ErrorMessage), MsgBoxStyle.Critical)
        Catch ex As Exception
            MsgBox(String.Format("Errore generico: {0}", ex.Message), MsgBoxStyle.Critical)
        End Try
    End Sub
End Class

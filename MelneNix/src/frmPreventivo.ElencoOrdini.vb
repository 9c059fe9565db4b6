Imports ADODB
Imports EASendMail

' The quote form's list, line/header clearing, net prices, client card, quote state, print/PDF, mail events and new
' article.
Partial Public Class frmPreventivo
    Inherits System.Windows.Forms.Form

    ''' <summary>Quotes matching the list filters, newest first; the icon shows cancelled / processed / pending.</summary>
    Public Sub CaricaElencoOrdini()
        Try
            Dim Cnn As New ADODB.Connection
            Dim Cmd As New ADODB.Command
            Dim Rs As New ADODB.Recordset
            ' Criteri and valori have to grow in step. Each " AND ... = ?" added to Criteri adds
            ' exactly one value to valori in the same order, because the parameters are appended
            ' by position and have no names.
            Dim Criteri As String = ""
            Dim valori As New List(Of Object)
            lblCaric1.Visible = True
            Application.DoEvents()
            GridListaOrdini.Rows.Clear()
            ' An operator of type "Ag" always sees only their own quotes. If cbAge is also set to
            ' a different agent, both codage conditions apply and the list comes back empty.
            If TipoOperatore = "Ag" Then Criteri &= " AND preventivi.codage = ?" : valori.Add(IDAgente)
            ' A filter applies only when the combo shows text and also has a selected item. Text
            ' typed that matches no item adds no condition.
            If cbMan.Text <> "" And cbMan.SelectedValue IsNot Nothing Then Criteri &= " AND preventivi.codman = ?" : valori.Add(cbMan.SelectedValue)
            If cbCli.Text <> "" And cbCli.SelectedValue IsNot Nothing Then Criteri &= " AND preventivi.codcli = ?" : valori.Add(cbCli.SelectedValue)
            If cbAge.Text <> "" And cbAge.SelectedValue IsNot Nothing Then Criteri &= " AND preventivi.codage = ?" : valori.Add(cbAge.SelectedValue)
            If cbSta.Text <> "" And cbSta.SelectedValue IsNot Nothing Then Criteri &= " AND preventivi.iddvet = ?" : valori.Add(cbSta.SelectedValue)
            ' Quote number and id are exact matches, sent as text parameters like every other
            ' value.
            If txtCerca2.Text <> "" Then Criteri &= " AND preventivi.numord = ?" : valori.Add(txtCerca2.Text)
            If txtCerca3.Text <> "" Then Criteri &= " AND preventivi.idordine = ?" : valori.Add(txtCerca3.Text)
            ' The notes text is wrapped in % on both sides, so any quote whose notes contain it
            ' matches.
            If txtNoteRic.Text <> "" Then Criteri &= " AND preventivi.noteord LIKE ?" : valori.Add("%" & txtNoteRic.Text & "%")
            ' A checked chkDate means no date limit. Unchecked, RadioDataEva picks the delivery
            ' date column over the order date. Load sets the range from 1 January of the current
            ' year to today.
            If chkDate.Checked = False Then
                Criteri &= If(RadioDataEva.Checked, " AND preventivi.DataEva", " AND preventivi.DataOrd") & " BETWEEN ? AND ?"
                valori.Add(DateMySql(DateDal.Value))
                valori.Add(DateMySql(DateAl.Value))
            End If
            Cnn.ConnectionString = strConn
            Cnn.Open()
            Cmd.ActiveConnection = Cnn
            Cmd.CommandText = "SELECT preventivi.idordine, preventivi.numord, preventivi.DataOrd, preventivi.DataEva, mandanti.ragsoc, clienti.ragsoc, preventivi.imponibile, preventivi.totaleord, preventivi.noteord, preventivi.evaso, preventivi.annullato " &
                "FROM preventivi LEFT JOIN mandanti ON preventivi.codman = mandanti.codman LEFT JOIN clienti ON preventivi.codcli = clienti.codcli " &
                "WHERE preventivi.numord > 0" & Criteri & " ORDER BY preventivi.idordine DESC"
            For Each v In valori
                ' Every value goes in as a varchar of up to 255 characters, in valori order.
                ' Appending "" turns Nothing into an empty string.
                Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, v & ""))
            Next
            ' Opening the recordset on the command runs the query with the appended parameters
            ' bound to the ? marks.
            Rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Dim TotaleImponibile As Double = 0
            While Not Rs.EOF
                ' A NULL flag counts as False, so a quote with no evaso and no annullato value
                ' shows as pending.
                Dim evaso As Boolean = Not IsDBNull(Rs.Fields("evaso").Value) AndAlso CBool(Rs.Fields("evaso").Value)
                Dim annullato As Boolean = Not IsDBNull(Rs.Fields("annullato").Value) AndAlso CBool(Rs.Fields("annullato").Value)
                ' The id is written twice. Cell 9 is the copy that GridListaOrdini_DoubleClick
                ' reads. Dates keep the first 10 characters of their text. The icon checks
                ' cancelled first, so a quote that is both cancelled and processed shows the
                ' cancelled image.
                GridListaOrdini.Rows.Add(Rs.Fields(0).Value.ToString, Rs.Fields(1).Value.ToString, Mid(Rs.Fields(2).Value.ToString, 1, 10), Mid(Rs.Fields(3).Value.ToString, 1, 10), Rs.Fields(4).Value.ToString,
                                         Rs.Fields(5).Value.ToString, Format(Rs.Fields(6).Value, "###,##0.00"), Format(Rs.Fields(7).Value, "###,##0.00"), Rs.Fields(8).Value.ToString, Rs.Fields(0).Value.ToString,
                                         evaso.ToString, annullato.ToString, If(annullato, PictureBox4.Image, If(evaso, PictureBox1.Image, PictureBox2.Image)))
                ' Only numeric taxable amounts are summed, so a NULL imponibile adds nothing to
                ' the total label.
                If IsNumeric(Rs.Fields(6).Value) Then TotaleImponibile += Rs.Fields(6).Value
                Rs.MoveNext()
            End While
            Rs.Close()
            Cnn.Close()
            NB.Text = "Numero Preventivi: " & GridListaOrdini.Rows.Count
            lblTot1.Text = "Totale Imponibile: " & Format(TotaleImponibile, "N2")
            lblTot1.Visible = True
            lblCaric1.Visible = False
        Catch ex As Exception
            ' Any failure while loading, including a connection error, is reported in a message
            ' box and leaves the grid with the rows added so far.
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>Clears the line fields for the next article.</summary>
    Public Sub svuotacampidettaglio()
        ' The multiplier restarts at 1 rather than empty, while quantity, price and amount are
        ' blanked.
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
        txtFamiglia.Text = ""
        ' Discounts and commissions go back to 0 through the shared helper, the same one
        ' CaricaArticolo calls first.
        svuotacampidettaglioScontiProvv()
        ' This cancels a pending new-article entry started by TrovaArticolo, so the next Enter
        ' searches again.
        InserisciArticolo = False
    End Sub

    ''' <summary>Clears the header, the totals and the lines grid.</summary>
    Private Sub svuotacampitestata()
        ' Header ids, e-mail boxes and every total box are blanked in a single pass.
        For Each t As TextBox In {txtNumOrd, txtNumOrdMand, txtIDMan, txtIDCli, txtIDAge, txtIDPag, txtIDSped, txtIDDest, txtNoteOrd, txtRifCli, txtSconto, txtEmailMandante, txtEmailCliente, txtEmailAgente,
                                  txtTotImponibile, txtTotIva, txtTotTotale, txtTotNr, txtTotSconto, txtTotImposte, txtTotTrasporto, txtIvaTrasp}
            t.Text = ""
        Next
        ' Both SelectedIndex and Text are reset, so neither a selection nor typed text survives.
        ' Callers set ChiusuraOrdine around this, which makes the change handlers of cbMandante
        ' and cbPagamento exit early.
        For Each c As ComboBox In {cbMandante, EasycbCliente, cbAgente, cbPagamento, cbSpedizione, cbStagione}
            c.SelectedIndex = -1
            c.Text = ""
        Next
        txtDataOrd.Value = Today
        txtDataEva.Value = Today
        ' The lines grid is emptied here, and the row counter label is reset to match.
        DettOrdine.Rows.Clear()
        lblNumRigheOrdine.Text = "# Righe: 0"
        lblTipoTrasporto.Text = "I" 'the transport box holds an amount, as Salva stores it in SpeseTrasporto
        Button1.BackColor = Color.LightGray
        ButtonPROMO.BackColor = Color.LightGray
    End Sub

    Private Sub svuotacampidettaglioScontiProvv()
        ' Discounts and commissions are set to 0, not blank, so later arithmetic and the branches
        ' of CaricaArticolo that skip a field still find a number.
        txtSc1.Text = 0
        txtSc2.Text = 0
        txtSc3.Text = 0
        txtSc4.Text = 0
        txtSc5.Text = 0
        txtNoteR.Text = Nothing
        txtPercAz.Text = 0
        txtPercAg.Text = 0
        txtPercAg1.Text = 0
        ' The gift and discount-only options are unchecked so they do not carry over to the next
        ' line.
        optOmaggio.Checked = False
        optScontoM.Checked = False
    End Sub

    ''' <summary>Adds the article typed in the line fields to the principal's price list.</summary>
    Private Sub InserisciArticoloNuovoInListino()
        Dim conn As New ConnectionClass
        Dim rs1 As New RecordsetClass
        conn.ConnectionString = strConn
        conn.Open()
        ' The new row is added inside a transaction. The recordset over listino is opened only to
        ' call AddNew on it.
        conn.BeginTrans()
        rs1.Open("select * from listino", conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs1.AddNew()
        rs1.Fields("idman").Value = txtIDMan.Text
        rs1.Fields("codicearticolo").Value = txtCodArticolo.Text
        rs1.Fields("descrizione").Value = txtDesArticolo.Text
        ' The package quantity typed in txtCF is stored both as quantita and as confezione.
        rs1.Fields("quantita").Value = txtCF.Text
        rs1.Fields("perciva").Value = txtPercIva.Text
        rs1.Fields("unitadimisura").Value = cbUM.Text
        rs1.Fields("confezione").Value = txtCF.Text
        ' The typed price becomes the first price column (listinoass) only. The other price lists
        ' of the new article are not set here.
        rs1.Fields("listinoass").Value = txtPrezzo.Text
        rs1.Fields("idnote").Value = 0
        rs1.Fields("imposta").Value = 0
        rs1.UpdateBatch()
        conn.CommitTrans()
        rs1.Close()
        MsgBox("OK - Articolo Salvato.", vbInformation)
        conn.Close()
        ' Both flags are reset after the commit, so the form goes back to searching articles
        ' rather than inserting them.
        InserisciArticolo = False
        InserisciNuovoArticoloFlag = False
    End Sub

    ''' <summary>Agent and payment of the principal-client card (mand_cli).</summary>
    Public Sub TrovaDatiDaMandCli(IDMandante As String, IDCliente As String)
        ' With either id empty nothing is read, and agent, payment and the variant buttons keep
        ' their current state.
        If IDMandante = "" Or IDCliente = "" Then Exit Sub
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Cn.Open(strConn)
        ' A principal with sizes and colours (mandanti.TC = "SI") takes its lines through frmVarianti2: Tag "V".
        Rs.Open(ComandoSql(Cn, "select TC from mandanti where codman = ?", CInt(IDMandante)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' AndAlso avoids reading a field when the principal is not found. A NULL TC becomes ""
        ' through the concatenation, so only the exact "SI" sets "V".
        txtIDMan.Tag = If(Not Rs.EOF AndAlso Rs.Fields(0).Value & "" = "SI", "V", "")
        Rs.Close()
        ' Exactly one of cmdVarianti and cmdIns is visible, chosen by the Tag. cmdVarianti is
        ' moved to a fixed position each time.
        cmdVarianti.Visible = (txtIDMan.Tag = "V")
        cmdIns.Visible = Not cmdVarianti.Visible
        cmdVarianti.Location = New Point(1103, 71)
        Rs.Open(ComandoSql(Cn, "select * from mand_cli where codman = ? AND codcli = ?", IDMandante, IDCliente), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Rs.EOF = False Then
            ' A NULL agent gives an empty id. The agent name is then looked up with that empty id.
            txtIDAge.Text = Rs.Fields("codage").Value & ""
            cbAgente.Text = TrovaNomedaID("agenti", txtIDAge.Text)
            ' The payment is replaced only when the card has one. Otherwise the payment fields
            ' keep what they held before.
            If Not IsDBNull(Rs.Fields("pagam").Value) Then
                txtIDPag.Text = Rs.Fields("pagam").Value
                cbPagamento.Text = TrovaNomedaID("tabpagamenti", txtIDPag.Text)
            End If
        End If
        Rs.Close()
        Cn.Close()
    End Sub

    ''' <summary>Colours cmdPrezziNetti when the client has net prices for the principal.</summary>
    Private Function EsistonoPrezziNetti(ByVal IDCliente As Integer, ByVal IDMandante As Integer) As Boolean
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Cn.Open(strConn)
        Rs.Open(ComandoSql(Cn, "select * from listinoprezzinetti where idcli = ? and idman = ?", IDCliente, IDMandante), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' The result is True as soon as any row exists. The button colour is set as a side effect
        ' on every call.
        EsistonoPrezziNetti = Not Rs.EOF
        cmdPrezziNetti.BackColor = If(EsistonoPrezziNetti, Color.GreenYellow, Color.LightGray)
        Rs.Close()
        Cn.Close()
    End Function

    ''' <summary>Colours CmdPrezziParticolari when the client has special prices.</summary>
    Private Function EsistonoPrezziParticolari(ByVal IDCliente As Integer, ByVal IDMandante As Integer) As Boolean
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Cn.Open(strConn)
        Rs.Open(ComandoSql(Cn, "select * from listinoparticolare where idcli = ?", IDCliente), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Any row for the client in listinoparticolare turns the button green. No rows turns it
        ' grey.
        EsistonoPrezziParticolari = Not Rs.EOF
        CmdPrezziParticolari.BackColor = If(EsistonoPrezziParticolari, Color.GreenYellow, Color.LightGray)
        Rs.Close()
        Cn.Close()
    End Function

    ''' <summary>Net price of the article for the client (listinoprezzinetti), else the one with no client if the user accepts it.</summary>
    Private Sub CaricaSingoloPrezzoNetto(ByVal CodMan As Integer, ByVal CodCli As Integer, ByVal CodArt As String, ByVal prosegui As Boolean)
        Dim cn1 As New ADODB.Connection
        Dim rs1 As New ADODB.Recordset
        ' Salta starts False on every call and ends True only when a net price has been written
        ' into the line fields.
        Salta = False
        cn1.Open(strConn)
        ' The decimals for the principal are fetched before either query, so both the prompt and
        ' the price field use them.
        frmtDec = NumeroDecimali(CodMan)
        rs1.Open(ComandoSql(cn1, "SELECT * FROM listinoprezzinetti WHERE IDMan = ? AND IDCli = ? AND CodArt = ?", CodMan, CodCli, CodArt), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim trovato As Boolean = Not rs1.EOF
        If Not trovato Then
            rs1.Close()
            ' With no client-specific price, the general net price (idcli NULL) is offered. It is
            ' applied only if the user answers Yes. For example, a general price of 10.5 with 2
            ' decimals is shown as 10.50 in en-US before the question.
            rs1.Open(ComandoSql(cn1, "SELECT * FROM listinoprezzinetti WHERE IDMan = ? AND CodArt = ? AND idcli IS NULL", CodMan, CodArt), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If Not rs1.EOF Then
                trovato = MsgBox("ATTENZIONE - Esiste PREZZO NETTO per l'articolo scelto. " & vbNewLine & vbNewLine & Format(rs1.Fields("prezzo").Value, "N" & frmtDec) & vbNewLine & vbNewLine & "Vuoi applicarlo ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes
            End If
        End If
        If trovato Then
            ' The fields come from whichever query left its row in rs1, either the client's or the
            ' general one.
            txtDesArticolo.Text = rs1.Fields("descrizione").Value & ""
            cbUM.Text = rs1.Fields("unitamisura").Value & ""
            txtCF.Text = rs1.Fields("confezione").Value & ""
            txtQnt.Text = 1
            txtPrezzo.Text = Format(rs1.Fields("prezzo").Value, "N" & frmtDec)
            txtPercIva.Text = rs1.Fields("perciva").Value & ""
            ' Discounts and commissions are zeroed first. Only PercAz is then taken from the net
            ' price row, so the two agent commissions stay 0.
            svuotacampidettaglioScontiProvv()
            If Not IsDBNull(rs1.Fields("percaz").Value) Then txtPercAz.Text = rs1.Fields("percaz").Value.ToString
            Salta = True
        End If
        rs1.Close()
        cn1.Close()
    End Sub

    ''' <summary>Sizes and colours of the article: frmVarianti2 on this quote.</summary>
    Private Sub cmdVarianti_Click(sender As Object, e As EventArgs) Handles cmdVarianti.Click
        ' FormAttivo and FromPreventivi are set before the variants form loads anything. CInt
        ' requires a numeric principal id in txtIDMan.
        FormAttivo = "Preventivi"
        Dim f As New frmVarianti2
        f.FromPreventivi = True
        f.MdiParent = frmMain
        f.Show()
        ' The sizes and colours are loaded after Show, for the current article code and
        ' description.
        f.CaricaTaglieColori(CInt(txtIDMan.Text), txtCodArticolo.Text, txtDesArticolo.Text)
        f.BringToFront()
    End Sub

    ''' <summary>The quote's state (preventivi.stato): "", "pdf" or "inviat".</summary>
    Private Function EsitoStatoOrdine(ByVal IDOrdine As Integer) As String
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Cn.Open(strConn)
        Rs.Open(ComandoSql(Cn, "select stato from preventivi where idordine = ?", IDOrdine), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' A missing quote and a NULL state both return "".
        EsitoStatoOrdine = If(Rs.EOF, "", Rs.Fields(0).Value & "")
        Rs.Close()
        Cn.Close()
    End Function

    Private Sub AggiornaStatoOrdine(ByVal IDOrdine As Integer, ByVal Stato As String)
        Dim Cn As New ADODB.Connection
        Cn.Open(strConn)
        ' Values bind in placeholder order: the new state first, then the quote id.
        ComandoSql(Cn, "update preventivi set stato = ? where idordine = ?", Stato, IDOrdine).Execute()
        Cn.Close()
    End Sub

    ''' <summary>The quote through report\Preventivo.frx (Preventivo1.frx with the multiplier): "stampa" previews it,
    ''' "pdf" and "email" write Preventivi-year\Preventivo-N-principal-client.pdf, the file cmdInvia_Click attaches.</summary>
    Private Sub PreparoDoc(ByVal tipodoc As String)
        Dim report As New FastReport.Report()
        ' The template with the multiplier column is used when CheckMoltiplicatore is checked.
        report.Load(Application.StartupPath & "\report\" & If(CheckMoltiplicatore.Checked, "Preventivo1.frx", "Preventivo.frx"))
        ' The report's first connection is pointed at the MySQL connection string, so the report
        ' reads the same data as the form.
        If report.Dictionary.Connections.Count > 0 Then report.Dictionary.Connections(0).ConnectionString = strConnMySQL
        ' txtNumOrd must hold a saved quote id, because CLng fails on empty text.
        Dim id As Long = CLng(txtNumOrd.Text)
        TryCast(report.GetDataSource("preventivi"), FastReport.Data.TableDataSource).SelectCommand = "select * from preventivi where idordine=" & id
        ' Each id is converted to a number before concatenation. Val turns an empty id into 0, so
        ' a quote with no agent or payment matches id 0.
        TryCast(report.GetDataSource("clienti"), FastReport.Data.TableDataSource).SelectCommand = "select * from clienti where codcli=" & CLng(Val(txtIDCli.Text))
        TryCast(report.GetDataSource("mandanti"), FastReport.Data.TableDataSource).SelectCommand = "select * from mandanti where codman=" & CLng(Val(txtIDMan.Text))
        TryCast(report.GetDataSource("agenti"), FastReport.Data.TableDataSource).SelectCommand = "select * from agenti where codage=" & CLng(Val(txtIDAge.Text))
        TryCast(report.GetDataSource("dettpreventivi"), FastReport.Data.TableDataSource).SelectCommand = "select * from dettpreventivi where idordine=" & id & " order by idriga"
        TryCast(report.GetDataSource("tabpagamenti"), FastReport.Data.TableDataSource).SelectCommand = "select * from tabpagamenti where codpag=" & CLng(Val(txtIDPag.Text))
        ' Preview shows the report and returns without exporting or disposing it.
        If tipodoc = "stampa" Then
            report.Show()
            Exit Sub
        End If
        ' Prepare builds the pages, which the PDF export needs. Preview does this by itself.
        report.Prepare()
        Dim export As New FastReport.Export.Pdf.PDFExport()
        ' The folder is named after the year of the quote date, so each year's PDFs go to their
        ' own Preventivi-<year> folder, created when missing.
        Dim PdfDirectory As String = Application.StartupPath & "\Preventivi-" & Year(txtDataOrd.Text)
        If Not IO.Directory.Exists(PdfDirectory) Then IO.Directory.CreateDirectory(PdfDirectory)
        export.SaveInitialDirectory = PdfDirectory
        ' Names are cut to 10 characters, with each apostrophe turned into a space. A 14-character
        ' client name with one apostrophe keeps its first 10 characters and has a space where the
        ' apostrophe was.
        export.Name = "Preventivo-" & txtNumOrdMand.Text & "-" & Mid(Replace(cbMandante.Text, "'", " "), 1, 10) & "-" & Mid(Replace(EasycbCliente.Text, "'", " "), 1, 10) & ".pdf"
        export.Export(report, PdfDirectory & "\" & export.Name)
        report.Dispose()
        ' Only "pdf" offers to open the folder. "email" writes the file with no prompt.
        If tipodoc = "pdf" AndAlso MsgBox("PDF Generato" & vbCrLf & "Aprire la cartella ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Process.Start(PdfDirectory)
    End Sub

    ' Mail events: status text and progress bar while sending.
    Private Sub _DirectSend(ByRef oMail As SmtpMail, ByRef oSmtp As SmtpClient)
        ' The recipients are copied first because To, Cc and Bcc are cleared on every pass. Each
        ' address is sent its own message, and a failure for one still leaves the rest to be
        ' tried.
        Dim arrRecipients As AddressCollection = oMail.Recipients.Copy()
        For i As Integer = 0 To arrRecipients.Count - 1
            Dim to1 As MailAddress = DirectCast(arrRecipients(i), MailAddress)
            Try
                oMail.To.Clear()
                oMail.Cc.Clear()
                oMail.Bcc.Clear()
                oMail.To.Add(to1)
                sbStatus.Text = String.Format("Connessione con il server {0} ... ", to1.Address)
                ' The progress bar is reset for each recipient, which also lets
                ' OnSendingDataStream show its sending text again.
                pgSending.Value = 0
                oSmtp.SendMail(New SmtpServer(""), oMail)
                MessageBox.Show(String.Format("Il messaggio a <{0}> è stato inviato correttamente", to1.Address))
                sbStatus.Text = "Invio completato"
            Catch ex As Exception
                MessageBox.Show(String.Format("Il messaggio a <{0}>" + vbNewLine + "non è stato inviato a causa del seguente problema " + vbNewLine + " {1}", to1.Address, ex.Message))
                sbStatus.Text = ex.Message
            End Try
        Next
    End Sub
    Public Sub OnIdle(ByVal sender As Object, ByRef cancel As Boolean)
        ' Each event handler copies the shared m_bcancel flag into cancel, so setting the flag
        ' stops the send at the next event. DoEvents keeps the form responsive while idle.
        cancel = m_bcancel
        If cancel = False Then Application.DoEvents()
    End Sub
    Public Sub OnConnected(ByVal sender As Object, ByRef cancel As Boolean)
        sbStatus.Text = "Connesso"
        cancel = m_bcancel
    End Sub
    Public Sub OnAuthorized(ByVal sender As Object, ByRef cancel As Boolean)
        sbStatus.Text = "Autorizzato"
        cancel = m_bcancel
    End Sub
    Public Sub OnSecuring(ByVal sender As Object, ByRef cancel As Boolean)
        sbStatus.Text = "Verifica sicurezza ..."
        cancel = m_bcancel
    End Sub
    Public Sub OnSendingDataStream(ByVal sender As Object, ByVal sent As Integer, ByVal total As Integer, ByRef cancel As Boolean)
        If pgSending.Value = 0 Then sbStatus.Text = "Invio in corso ..."
        ' The Long multiplier keeps sent*100 from overflowing Integer on large messages. For
        ' example, 30000 of 120000 bytes gives 3000000 / 120000 = 25. The total > 0 check avoids
        ' division by zero.
        If total > 0 Then pgSending.Value = CInt(sent * 100L / total)
        cancel = m_bcancel
        If sent = total Then sbStatus.Text = "Disconnessione ..."
    End Sub

    Private Sub frmPreventivo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        FiltraNumeri = New CKeyFilterPunto
        ' Copies: MDI children share frmMain's binding context, so combos on the same table would move together.
        ChiusuraOrdine = True
        ' ChiusuraOrdine is True during binding, so selection changes fired by Lega do not run the
        ' change handlers.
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
        ' Day and month are both 01, so the date parses as 1 January under any day/month order.
        DateDal.Value = CDate("01/01/" & Now.Year)
        DateAl.Value = Today
    End Sub

    ''' <summary>New quote: empty header and lines, today's date, principal and client to choose.</summary>
    Private Sub cmdNuovoOrd_Click(sender As Object, e As EventArgs) Handles cmdNuovoOrd.Click, Button6.Click
        ' ChiusuraOrdine stays True while clearing, so emptying the combos triggers no lookups.
        ChiusuraOrdine = True
        svuotacampitestata()
        svuotacampidettaglio()
        ChiusuraOrdine = False
        ' A new quote leaves principal, client and date editable. Save is on, modify and transform
        ' are off, and the delete button is relabelled Annulla.
        Azionecorrente = "nuovo"
        IDAssegnati = False
        cbMandante.Enabled = True
        EasycbCliente.Enabled = True
        txtDataOrd.Enabled = True
        cmdSalvaOrdine.Enabled = True
        cmdModificaOrdine.Enabled = False
        cmdTrasforma.Enabled = False
        cmdEliminaOrdine.Enabled = True
        cmdEliminaOrdine.Text = "Annulla"
        cmdNuovoOrd.Enabled = False
        MostraPreventivo(True)
        cbMandante.Focus()
    End Sub

    Private Sub MostraPreventivo(ByVal visibile As Boolean)
        ' True shows the quote editor and hides the list groups. False does the reverse.
        Ordine.Visible = visibile
        GroupBox1.Visible = visibile
        GroupBox2.Visible = Not visibile
        GroupBox3.Visible = Not visibile
    End Sub

    ''' <summary>Opens the quote double-clicked in the list: header, then its lines.</summary>
    Private Sub GridListaOrdini_DoubleClick(sender As Object, e As EventArgs) Handles GridListaOrdini.DoubleClick
        ' Cell 9 holds the quote id copied there by CaricaElencoOrdini. An empty cell means no
        ' quote row is selected.
        If GridListaOrdini.CurrentRow Is Nothing OrElse GridListaOrdini.CurrentRow.Cells(9).Value & "" = "" Then
            MsgBox("Selezionare un preventivo", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Dim id As Integer = CInt(GridListaOrdini.CurrentRow.Cells(9).Value)
        ' ChiusuraOrdine stays True until the lines are loaded, so setting cbMandante and the
        ' other combos does not run their handlers.
        ChiusuraOrdine = True
        svuotacampitestata()
        svuotacampidettaglio()
        Cn.Open(strConn)
        Rs.Open(ComandoSql(Cn, "select * from preventivi where idordine = ?", id), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' The quote id came from the list, so a row is expected. Reading fields at EOF would raise
        ' an error.
        txtNumOrd.Text = Rs.Fields("idordine").Value
        txtNumOrdMand.Text = Rs.Fields("numord").Value
        txtDataOrd.Value = Rs.Fields("DataOrd").Value
        If Not IsDBNull(Rs.Fields("DataEva").Value) Then txtDataEva.Value = Rs.Fields("DataEva").Value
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
        ' An empty or 0 shipping id leaves the shipping combo blank.
        If txtIDSped.Text <> "" And txtIDSped.Text <> "0" Then cbSpedizione.Text = TrovaNomedaID("tabspedi", txtIDSped.Text)
        If Not IsDBNull(Rs.Fields("iddvet").Value) Then cbStagione.SelectedValue = Rs.Fields("iddvet").Value
        txtIDDest.Text = Rs.Fields("iddest").Value & ""
        txtNoteOrd.Text = Rs.Fields("noteord").Value & ""
        txtRifCli.Text = Rs.Fields("rifcli").Value & ""
        If Not IsDBNull(Rs.Fields("SpeseTrasporto").Value) Then txtTotTrasporto.Text = Format(Rs.Fields("SpeseTrasporto").Value, "N2")
        If Not IsDBNull(Rs.Fields("PercIvaST").Value) Then txtIvaTrasp.Text = Format(Rs.Fields("PercIvaST").Value, "N0")
        If Not IsDBNull(Rs.Fields("scontocassa").Value) AndAlso Rs.Fields("scontocassa").Value <> 0 Then
            ' the cash discount as Salva stores it (tiposcontocassa 1: the amount in scontocassa, else the % in ivas), applied below as Applica does
            RadioButton6.Checked = Rs.Fields("tiposcontocassa").Value & "" = "1"
            RadioButton5.Checked = Not RadioButton6.Checked
            ' The amount mode reads scontocassa and the percent mode reads ivas. Button5_Click
            ' later applies the value according to the radio that is set here.
            txtSconto.Text = If(RadioButton6.Checked, Rs.Fields("scontocassa").Value, Rs.Fields("ivas").Value)
        End If
        Rs.Close()
        ' The principal's decimals are read before the lines, so list and net prices use them
        ' while total is always shown with 2 decimals.
        frmtDec = NumeroDecimali(txtIDMan.Text)

        Rs.Open(ComandoSql(Cn, "select * from dettpreventivi where idordine = ? order by idriga", id), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        While Not Rs.EOF
            ' The cells follow the column order of DettOrdine. The last cell is left empty.
            DettOrdine.Rows.Add(Rs.Fields("idriga").Value.ToString, Rs.Fields("codart").Value & "", Rs.Fields("Descrizione").Value & "", Rs.Fields("um").Value & "", Rs.Fields("moltiplicatore").Value & "",
                                Rs.Fields("Conf").Value & "", Rs.Fields("Qnt").Value & "", Rs.Fields("Nr").Value & "", Format(Rs.Fields("PrzListino").Value, "N" & frmtDec), Rs.Fields("PercIva").Value & "", Rs.Fields("scontistica").Value & "",
                                Format(Rs.Fields("PrzNetto").Value, "N" & frmtDec), Format(Rs.Fields("totale").Value, "N2"), Rs.Fields("dettaglio").Value & "", Rs.Fields("PercAz").Value & "", Rs.Fields("PercAg").Value & "",
                                Rs.Fields("PercAg1").Value & "", Rs.Fields("IDTaglia").Value & "", Rs.Fields("IDColore").Value & "", "")
            Rs.MoveNext()
        End While
        Rs.Close()
        Cn.Close()
        ChiusuraOrdine = False
        ' The totals are recomputed from the loaded lines, and any cash discount read from the
        ' header is applied.
        Button5_Click(Nothing, Nothing)
        lblNumRigheOrdine.Text = "# Righe: " & DettOrdine.Rows.Count
        Azionecorrente = ""
        ' An opened quote is read-only: principal, client and date are locked, and save stays off
        ' until Modifica is pressed.
        IDAssegnati = True
        cbMandante.Enabled = False
        EasycbCliente.Enabled = False
        txtDataOrd.Enabled = False
        cmdSalvaOrdine.Enabled = False
        cmdModificaOrdine.Enabled = True
        cmdTrasforma.Enabled = True
        cmdEliminaOrdine.Enabled = True
        cmdEliminaOrdine.Text = "Cancella"
        cmdNuovoOrd.Enabled = True
        cmdEvadi.Enabled = True
        MostraPreventivo(True)
    End Sub

    Private Sub ModificaOrdine_Click(sender As Object, e As EventArgs) Handles cmdModificaOrdine.Click
        ' Modifica only turns Salva on. The locked principal, client and date stay locked.
        cmdSalvaOrdine.Enabled = True
        cmdModificaOrdine.Enabled = False
    End Sub

    Private Sub cbMandante_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedIndexChanged
        ' This exits during bulk clearing or loading, and when nothing is selected. Otherwise the
        ' principal id and its decimals follow the selection.
        If ChiusuraOrdine OrElse cbMandante.SelectedIndex < 0 Then Exit Sub
        txtIDMan.Text = cbMandante.SelectedValue.ToString
        frmtDec = NumeroDecimali(txtIDMan.Text)
    End Sub

    ''' <summary>Enter on the article code or description: a single match is loaded at once, several stay in the search grid for a double-click.</summary>
    Private Sub txtCodArticolo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodArticolo.KeyPress, txtDesArticolo.KeyPress
        ' Only Enter searches. Handled stops the key from reaching the text box.
        If e.KeyChar <> Chr(13) Then Exit Sub
        e.Handled = True
        ' The other field is cleared, so the search uses only the field where Enter was pressed.
        ' Its empty partner becomes a LIKE that matches everything.
        If sender Is txtCodArticolo Then txtDesArticolo.Text = "" Else txtCodArticolo.Text = ""
        TrovaArticolo()
        ' A single hit is selected and goes through the same path as a double-click on that row.
        If DataGridView1.Rows.Count = 1 Then
            DataGridView1.Rows(0).Selected = True
            DataGridView1_DoubleClick(Me, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>Articles of the principal whose code starts with, or whose description holds, the text typed, into the
    ''' search grid; none offers to enter it as a new article.</summary>
    Private Sub TrovaArticolo()
        ' No numeric principal means no search and no prompt.
        If Not IsNumeric(txtIDMan.Text) Then Exit Sub
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Cn.Open(strConn)
        ' The code must start with the typed text and the description must contain it. For
        ' example, code "AB" gives codicearticolo LIKE 'AB%' and descrizione LIKE '%%'. At most
        ' 100 articles are returned.
        Rs.Open(ComandoSql(Cn, "select idmag, codicearticolo, descrizione, unitadimisura, moltiplicatore, quantita, listinoass, perciva from listino where idman = ? and codicearticolo like ? and descrizione like ? order by codicearticolo limit 100",
                           CInt(txtIDMan.Text), txtCodArticolo.Text & "%", "%" & txtDesArticolo.Text & "%"), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        DataGridView1.Rows.Clear()
        While Not Rs.EOF
            ' The price column shows listinoass, formatted with the principal's decimals.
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
        ElseIf MsgBox("Articolo non presente in listino. Vuoi inserirlo come nuovo articolo ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            InserisciArticolo = True
            txtDesArticolo.Focus()
        End If
    End Sub

    Private Sub cbPagamento_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles cbPagamento.SelectedValueChanged
        If ChiusuraOrdine = True Then Exit Sub
        ' The payment id follows only a real selection. Nothing changes while the form is being
        ' cleared or loaded.
        If cbPagamento.SelectedIndex >= 0 Then txtIDPag.Text = cbPagamento.SelectedValue.ToString
    End Sub

    Private Sub cbSpedizione_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles cbSpedizione.SelectedValueChanged
        If cbSpedizione.SelectedIndex >= 0 Then
            txtIDSped.Text = cbSpedizione.SelectedValue.ToString
            ' The porto franco button appears only for the exact text "PORTO FRANCO".
            cmdPortoFranco.Visible = (cbSpedizione.Text = "PORTO FRANCO")
        End If
    End Sub

    Private Sub ButtonChiudiGrid_Click(sender As Object, e As EventArgs) Handles ButtonChiudiGrid.Click
        ButtonChiudiGrid.Visible = False
        DataGridView1.Visible = False
    End Sub

    ''' <summary>Applica: the cash discount (% on taxable and VAT, or an amount off the taxable) on the recalculated totals; empty, it is taken off.</summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Totals are rebuilt from the lines first, so pressing Applica again never discounts
        ' twice.
        CalcolaTotaliOrdine()
        If RadioButton5.Checked = True And txtSconto.Text <> "" Then
            ' In percent mode, imponibile 1000, IVA 220 and Sconto 10 give ImpScontato 100, IVA
            ' 198, imponibile 900 and a total of 1098.
            Dim Sconto As Double = txtSconto.Text
            Dim ImpScontato As Double = CDbl(txtTotImponibile.Text) * Sconto / 100
            txtTotIva.Text = CDbl(txtTotIva.Text) - CDbl(txtTotIva.Text) * Sconto / 100
            txtTotImponibile.Text = CDbl(txtTotImponibile.Text) - ImpScontato
            txtTotSconto.Text = Format(ImpScontato, "N2")
            txtPercSc.Text = Format(Sconto, "N2")
        ElseIf RadioButton6.Checked = True And txtSconto.Text <> "" Then
            ' In amount mode the amount comes off the taxable only. For example, 50 off 1000 with
            ' IVA 220 gives 950 and a total of 1170.
            txtTotImponibile.Text = CDbl(txtTotImponibile.Text) - CDbl(txtSconto.Text)
            txtTotSconto.Text = Format(CDbl(txtSconto.Text), "N2")
        ElseIf txtSconto.Text = "" Then
            txtTotSconto.Text = ""
            txtPercSc.Text = ""
        End If
        ' All three totals are reformatted, and the grand total is taxable plus VAT after any
        ' discount.
        txtTotIva.Text = Format(Convert.ToDouble(txtTotIva.Text), "###,##0.00")
        txtTotImponibile.Text = Format(Convert.ToDouble(txtTotImponibile.Text), "###,##0.00")
        txtTotTotale.Text = Format(Convert.ToDouble(txtTotImponibile.Text) + Convert.ToDouble(txtTotIva.Text), "###,##0.00")
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' Button10 runs the same recalculation as Applica.
        Button5_Click(sender, e)
    End Sub

    ''' <summary>Chiudi of the quote: back to the list, its fields emptied.</summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        ' The fields are cleared under ChiusuraOrdine, the list is shown again and FormAttivo is
        ' reset.
        ChiusuraOrdine = True
        svuotacampitestata()
        svuotacampidettaglio()
        ChiusuraOrdine = False
        MostraPreventivo(False)
        FormAttivo = ""
    End Sub

    ''' <summary>Chiudi of the list: closes the window.</summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class

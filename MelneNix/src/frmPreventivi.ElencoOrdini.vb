Imports ADODB
Imports EASendMail

' The older quote form's Load and FormClosing, its list, line/header clearing, article search, client card, net prices
' and mail events.
Partial Public Class frmPreventivi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each list filter combo gets a Copy of its table, so its selection stays independent of the
    ''' entry combo bound to the same data. ChiusuraOrdine stays True only while the combos are
    ''' being bound.
    ''' </summary>
    Private Sub frmPreventivi_Load(sender As Object, e As EventArgs) Handles Me.Load
        AggiungiEventoFocus(Me)
        ChiusuraOrdine = True
        Lega(cbMandante, TabellaMandanti, "RagSoc", "codman")
        Lega(cbMan, TabellaMandanti.Copy, "RagSoc", "codman")
        Lega(cbCliente, TabellaClienti, "RagSoc", "ID")
        Lega(cbCli, TabellaClienti.Copy, "RagSoc", "ID")
        Lega(cbAgente, TabellaAgenti, "RagSoc", "codage")
        Lega(cbAge, TabellaAgenti.Copy, "RagSoc", "codage")
        Lega(cbPagamento, TabellaPagamenti, "despag", "codpag")
        Lega(cbSpedizione, TabellaSpedizioni, "dessped", "idsped")
        ChiusuraOrdine = False
        ' The list opens on the current year up to today. "01/01/" reads the same whichever
        ' day-month order the culture uses.
        DateDal.Value = CDate("01/01/" & Now.Year)
        DateAl.Value = Today
        CaricaElencoOrdini()
    End Sub

    ' A quote being entered is not lost unnoticed: the user confirms closing while it is unsaved.
    Private Sub frmPreventivi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close started by the user asks for confirmation, and only when the save button is
        ' enabled, the quote panel is shown and the lines grid has rows. Any other close reason
        ' passes without a prompt.
        If e.CloseReason = CloseReason.UserClosing And cmdSalvaOrdine.Enabled And Ordine.Visible And DettOrdine.Rows.Count > 0 Then
            If MsgBox("Il preventivo non è stato salvato. Vuoi chiudere comunque ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then e.Cancel = True
        End If
    End Sub

    ''' <summary>Quotes matching the list filters, newest first; the icon shows processed / pending.</summary>
    Public Sub CaricaElencoOrdini()
        Try
            Dim Cnn As New ADODB.Connection
            Dim Cmd As New ADODB.Command
            Dim Rs As New ADODB.Recordset
            Dim Criteri As String = ""
            Dim valori As New List(Of Object)
            ' The grid is emptied first, so a failed query leaves the list empty rather than
            ' stale.
            GridListaOrdini.Rows.Clear()
            ' Each condition appends its "?" and its value together, so valori stays in the same
            ' order as the placeholders. An agent operator only sees their own quotes; if cbAge is
            ' also set, both codage conditions must match.
            If TipoOperatore = "Ag" Then Criteri &= " AND preventivi.codage = ?" : valori.Add(IDAgente)
            If cbMan.SelectedValue IsNot Nothing Then Criteri &= " AND preventivi.codman = ?" : valori.Add(cbMan.SelectedValue)
            If cbCli.SelectedValue IsNot Nothing Then Criteri &= " AND preventivi.codcli = ?" : valori.Add(cbCli.SelectedValue)
            If cbAge.SelectedValue IsNot Nothing Then Criteri &= " AND preventivi.codage = ?" : valori.Add(cbAge.SelectedValue)
            ' The search box matches the quote id exactly, not as a partial text.
            If txtCerca2.Text <> "" Then Criteri &= " AND preventivi.idordine = ?" : valori.Add(txtCerca2.Text)
            ' The radio button picks which date the range applies to. BETWEEN includes both ends,
            ' so a quote dated exactly DateAl is listed.
            Criteri &= If(RadioDataEva.Checked, " AND preventivi.DataEva", " AND preventivi.DataOrd") & " BETWEEN ? AND ?"
            valori.Add(DateMySql(DateDal.Value))
            valori.Add(DateMySql(DateAl.Value))
            Cnn.ConnectionString = strConn
            Cnn.Open()
            Cmd.ActiveConnection = Cnn
            Cmd.CommandText = "SELECT preventivi.idordine, preventivi.numord, preventivi.DataOrd, preventivi.DataEva, mandanti.ragsoc, clienti.ragsoc, preventivi.imponibile, preventivi.totaleord, preventivi.noteord, preventivi.evaso " &
                "FROM preventivi LEFT JOIN mandanti ON preventivi.codman = mandanti.codman LEFT JOIN clienti ON preventivi.codcli = clienti.codcli " &
                "WHERE preventivi.numord > 0" & Criteri & " ORDER BY preventivi.idordine DESC"
            ' Parameters are positional and all sent as text up to 255 characters. The & "" turns
            ' a Nothing value into an empty string.
            For Each v In valori
                Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, v & ""))
            Next
            Rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Dim TotaleImponibile As Double = 0
            While Not Rs.EOF
                ' A null evaso counts as pending.
                Dim evaso As Boolean = Not IsDBNull(Rs.Fields("evaso").Value) AndAlso CBool(Rs.Fields("evaso").Value)
                ' The quote id fills both the first and the tenth column. The tenth column is the
                ' cell PictureBox1_Click reads as SelectedCells(9). Dates are cut to their first
                ' 10 characters, which drops the time part.
                GridListaOrdini.Rows.Add(Rs.Fields(0).Value.ToString, Rs.Fields(1).Value.ToString, Mid(Rs.Fields(2).Value.ToString, 1, 10), Mid(Rs.Fields(3).Value.ToString, 1, 10), Rs.Fields(4).Value.ToString,
                                         Rs.Fields(5).Value.ToString, Format(Rs.Fields(6).Value, "###,##0.00"), Format(Rs.Fields(7).Value, "###,##0.00"), Rs.Fields(8).Value.ToString, Rs.Fields(0).Value.ToString,
                                         evaso.ToString, If(evaso, PictureBox1.Image, PictureBox2.Image))
                ' Rows with a null or non-numeric imponibile are listed but left out of the total.
                If IsNumeric(Rs.Fields(6).Value) Then TotaleImponibile += Rs.Fields(6).Value
                Rs.MoveNext()
            End While
            Rs.Close()
            Cnn.Close()
            NB.Text = "Numero Preventivi: " & GridListaOrdini.Rows.Count
            lblTot1.Text = "Totale Imponibile: " & Format(TotaleImponibile, "N2")
            lblTot1.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>Clears the line fields for the next article.</summary>
    Public Sub svuotacampidettaglio()
        ' Line id 0 tells cmdIns_Click that the next confirm adds a new line rather than editing
        ' one. The multiplier starts at 1.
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
        svuotacampidettaglioScontiProvv()
    End Sub

    ''' <summary>Clears the header, the totals and the lines grid.</summary>
    Private Sub svuotacampitestata()
        ' Clearing txtNumOrd makes the next line added in cmdIns_Click create a new header row.
        For Each t As TextBox In {txtNumOrd, txtNumOrdMand, txtIDMan, txtIDCli, txtIDAge, txtIDPag, txtIDSped, txtIDDest, txtNoteOrd, txtSconto, txtEmailMandante, txtEmailCliente, txtEmailAgente,
                                  txtTotImponibile, txtTotIva, txtTotTotale, txtTotNr, txtTotSconto, txtTotImposte, txtTotTrasporto, txtIvaTrasp, txtDataEva}
            t.Text = ""
        Next
        For Each c As ComboBox In {cbMandante, cbCliente, cbAgente, cbPagamento, cbSpedizione}
            ' SelectedIndex -1 drops the bound selection, and the Text reset clears whatever was
            ' typed.
            c.SelectedIndex = -1
            c.Text = ""
        Next
        ' A new quote defaults to today's date.
        txtDataOrd.Text = Today
        DettOrdine.Rows.Clear()
        lblNumRigheOrdine.Text = "# Righe: 0"
    End Sub

    Private Sub svuotacampidettaglioScontiProvv()
        ' Discounts and commission percentages are reset to 0, not to empty.
        For Each t As TextBox In {txtSc1, txtSc2, txtSc3, txtSc4, txtSc5, txtPercAz, txtPercAg, txtPercAg1}
            t.Text = 0
        Next
        txtNoteR.Text = Nothing
        optOmaggio.Checked = False
        optScontoM.Checked = False
    End Sub

    ''' <summary>Articles of the principal whose code starts with, or whose description holds, the text typed, into the
    ''' search grid; none offers to enter it as a new article.</summary>
    Private Sub TrovaArticolo()
        ' Without a numeric principal id there is nothing to search.
        If Not IsNumeric(txtIDMan.Text) Then Exit Sub
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Cn.Open(strConn)
        ' The code is matched as a prefix and the description as a substring, both at once. With
        ' code "AB" and an empty description, every code starting with AB is returned, up to 100
        ' rows ordered by code.
        Rs.Open(ComandoSql(Cn, "select idmag, codicearticolo, descrizione, unitadimisura, moltiplicatore, quantita, listinoass, perciva from listino where idman = ? and codicearticolo like ? and descrizione like ? order by codicearticolo limit 100",
                           CInt(txtIDMan.Text), txtCodArticolo.Text & "%", "%" & txtDesArticolo.Text & "%"), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        DataGridView1.Rows.Clear()
        While Not Rs.EOF
            DataGridView1.Rows.Add(Rs.Fields(0).Value.ToString, Rs.Fields(1).Value & "", Rs.Fields(2).Value & "", Rs.Fields(3).Value & "", Rs.Fields(4).Value & "", Rs.Fields(5).Value & "", Format(Rs.Fields(6).Value, "N2"), Rs.Fields(7).Value & "")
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

    ''' <summary>Agent and payment of the principal-client card (mand_cli).</summary>
    Public Sub TrovaDatiDaMandCli(IDMandante As String, IDCliente As String)
        ' If either id is empty, nothing is looked up and the fields stay as they are.
        If IDMandante = "" Or IDCliente = "" Then Exit Sub
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Cn.Open(strConn)
        Rs.Open(ComandoSql(Cn, "select * from mand_cli where codman = ? AND codcli = ?", IDMandante, IDCliente), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' With no card the fields are untouched. When a card exists, the agent is always
        ' overwritten (a null gives an empty id), but the payment only when it is not null.
        If Rs.EOF = False Then
            txtIDAge.Text = Rs.Fields("codage").Value & ""
            cbAgente.Text = TrovaNomedaID("agenti", txtIDAge.Text)
            If Not IsDBNull(Rs.Fields("pagam").Value) Then
                txtIDPag.Text = Rs.Fields("pagam").Value
                cbPagamento.Text = TrovaNomedaID("tabpagamenti", txtIDPag.Text)
            End If
        End If
        Rs.Close()
        Cn.Close()
    End Sub

    ''' <summary>
    ''' Gives True when the client has at least one net price for this principal. As a side effect,
    ''' it colours cmdPrezziNetti green, or grey when none exist.
    ''' </summary>
    Private Function EsistonoPrezziNetti(ByVal IDCliente As Integer, ByVal IDMandante As Integer) As Boolean
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Cn.Open(strConn)
        Rs.Open(ComandoSql(Cn, "select * from listinoprezzinetti where idcli = ? and idman = ?", IDCliente, IDMandante), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        EsistonoPrezziNetti = Not Rs.EOF
        cmdPrezziNetti.BackColor = If(EsistonoPrezziNetti, Color.GreenYellow, Color.LightGray)
        Rs.Close()
        Cn.Close()
    End Function

    ' Mail events: status text and progress bar while sending.
    Private Sub _DirectSend(ByRef oMail As SmtpMail, ByRef oSmtp As SmtpClient)
        ' The recipients are copied first, because the loop clears the address lists on every
        ' pass. Each address then gets its own send, and a failure is reported without stopping
        ' the others.
        Dim arrRecipients As AddressCollection = oMail.Recipients.Copy()
        For i As Integer = 0 To arrRecipients.Count - 1
            Dim to1 As MailAddress = DirectCast(arrRecipients(i), MailAddress)
            Try
                oMail.To.Clear()
                oMail.Cc.Clear()
                oMail.Bcc.Clear()
                oMail.To.Add(to1)
                sbStatus.Text = String.Format("Connessione con il server {0} ... ", to1.Address)
                ' Resetting the bar to 0 lets OnSendingDataStream show the sending text on the
                ' first chunk of each message.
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
    ''' <summary>
    ''' Every mail event reads the shared m_bcancel, so setting it stops the send at the next event.
    ''' DoEvents keeps the form repainting while SendMail blocks.
    ''' </summary>
    Public Sub OnIdle(ByVal sender As Object, ByRef cancel As Boolean)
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
        ' The Long literal keeps sent * 100 from overflowing on large messages. For example, 512
        ' of 2048 bytes gives 25. With a total of 0 the bar is left as it is.
        If total > 0 Then pgSending.Value = CInt(sent * 100L / total)
        cancel = m_bcancel
        ' When the last byte is sent, the status switches to disconnecting.
        If sent = total Then sbStatus.Text = "Disconnessione ..."
    End Sub

End Class

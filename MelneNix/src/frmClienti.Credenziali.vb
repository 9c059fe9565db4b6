' Builds and emails web app credentials for the client shown on the form. One image button makes a
' username from the business name and client number plus a random password, another clears both,
' and a third mails them using the SMTP settings stored under the "PEC" settings section. While
' mail is sent, SmtpClient events update a status label and progress bar, going through
' BeginInvoke when raised off the UI thread, and copy m_bcancel into each event's cancel flag. A
' separate path queries the targets table for the client's budget rows, colours the budget button
' and opens the monthly budget list.
Imports EASendMail
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports ADODB

Partial Public Class frmClienti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used by _SetStatus and _SetProgress to hand the update to BeginInvoke when an SMTP event
    ''' arrives on a thread other than the form's.
    ''' </summary>
    Private Delegate Sub SetStatusDelegate(v As String)
    Private Delegate Sub SetProgressDelegate(sent As Integer, total As Integer)

    ''' <summary>
    ''' The username is the first four characters of the business name with spaces removed, followed
    ''' by the client number left-padded with "W" to four characters. For example, "Rossi Srl" with
    ''' number 7 gives "Ross" plus "WWW7", which is "RossWWW7". A number that is empty or longer
    ''' than four characters leaves the padded part empty, so only the name prefix is used.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

        Dim RagSoc As String = Replace(txtRagSoc.Text, " ", "")
        Dim NumeroCliente As String = txtIDCliente.Text
        Dim zeri As String = ""
        If Len(NumeroCliente) = 1 Then
            zeri = "WWW" & txtIDCliente.Text
        End If
        If Len(NumeroCliente) = 2 Then
            zeri = "WW" & txtIDCliente.Text
        End If
        If Len(NumeroCliente) = 3 Then
            zeri = "W" & txtIDCliente.Text
        End If
        If Len(NumeroCliente) = 4 Then
            zeri = txtIDCliente.Text
        End If
        txtUsername.Text = Mid(RagSoc, 1, 4) & zeri

        ' RandomString loops from 0 to Length inclusive, so an argument of 5 produces a
        ' six-character password.
        txtPassword.Text = RandomString(CStr(5))
    End Sub
    ''' <summary>
    ''' Length arrives as a string and is converted to a number by the For bound. Each character
    ''' comes from four cryptographically random bytes read as an unsigned 32-bit value, reduced
    ''' modulo 92 and offset by 30, giving codes 30 to 121. Only codes for digits, upper-case
    ''' letters and lower-case letters are kept.
    ''' </summary>
    Private Function RandomString(ByRef Length As String) As String

        Dim s As String, n As Integer
        Dim r As RandomNumberGenerator = RandomNumberGenerator.Create()
        Dim b(3) As Byte

        s = Nothing

        For n = 0 To Length
' A rejected code jumps back here without advancing n, so each position is redrawn until an
' accepted character is found.
point_1:
            r.GetBytes(b)
            Dim i As Integer = CInt(BitConverter.ToUInt32(b, 0) Mod 92UI) + 30
            If i >= 48 And i <= 57 Or i >= 65 And i <= 90 Or i >= 97 And i <= 122 Then
                s = s & Chr(i)
            Else
                GoTo point_1
            End If

        Next

        Return s

    End Function
    ''' <summary>
    ''' Clears the generated credentials, so a later send would mail empty values.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        txtUsername.Text = ""
        txtPassword.Text = ""
    End Sub

    ''' <summary>
    ''' Sending stops at the first missing prerequisite: the client email, a sender whose operator
    ''' type is not "Ag", and the stored user, password, port and server. For each missing setting
    ''' it opens the email settings form as an MDI child of frmMain, then returns without sending.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

        Dim Smtp As SmtpMail
        Dim SmtpC As SmtpClient
        Dim sRisultato As String
        If txtEmail.Text = "" Then

            MsgBox("ATTENZIONE - Inserire email del cliente.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If TipoOperatore = "Ag" Then

            MsgBox("ATTENZIONE - Utente non abilitato all'invio delle email.", MsgBoxStyle.Critical)
            Exit Sub
        End If


        If GetSetting(Application.ProductName, "PEC", "User") = "" Then
            MsgBox("Configurare la posta in uscita", MsgBoxStyle.Critical)

            Dim Settaggio As New frmSettingEmail

            Settaggio.MdiParent = frmMain

            Settaggio.Show()

            Settaggio.BringToFront()
            Exit Sub
        End If

        If GetSetting(Application.ProductName, "PEC", "Password") = "" Then
            MsgBox("Configurare la posta in uscita", MsgBoxStyle.Critical)

            Dim Settaggio As New frmSettingEmail

            Settaggio.MdiParent = frmMain

            Settaggio.Show()

            Settaggio.BringToFront()
            Exit Sub
        End If

        If GetSetting(Application.ProductName, "PEC", "Porta") = "" Then
            MsgBox("Configurare la posta in uscita", MsgBoxStyle.Critical)

            Dim Settaggio As New frmSettingEmail

            Settaggio.MdiParent = frmMain

            Settaggio.Show()

            Settaggio.BringToFront()
            Exit Sub
        End If

        If GetSetting(Application.ProductName, "PEC", "Server") = "" Then
            MsgBox("Configurare la posta in uscita", MsgBoxStyle.Critical)

            Dim Settaggio As New frmSettingEmail

            Settaggio.MdiParent = frmMain

            Settaggio.Show()

            Settaggio.BringToFront()
            Exit Sub
        End If


        sbStatus.Visible = True
        pgSending.Visible = True

        ' A new message and client are created on every click, and the SMTP event handlers are
        ' attached to that client only.
        Smtp = New SmtpMail("TryIt")
        SmtpC = New SmtpClient
        sRisultato = ""
        Try

            ' Reset clears any state left in the message before the sender, recipient, subject and
            ' body are filled.
            Smtp.Reset()  'CLEAR DI TUTTO PER RIPARTIRE
            Smtp.From = New MailAddress(GetSetting(Application.ProductName, "PEC", "User"))

            If txtEmail.Text <> "" Then Smtp.To = New AddressCollection(txtEmail.Text)
            Smtp.Subject = "Cliente n." & txtIDCliente.Text
            ' The body carries the username and password exactly as they appear in the text boxes,
            ' signed with NomeTitolare.
            Smtp.TextBody = "di seguito i dati di accesso alla web app a Lei dedicata: " + vbNewLine + "Utente: " & txtUsername.Text & vbNewLine & "Password: " & txtPassword.Text + vbNewLine + vbNewLine + "Distinti saluti" + vbNewLine + NomeTitolare


            Dim oServer As SmtpServer = New SmtpServer(GetSetting(Application.ProductName, "PEC", "Server"))
            oServer.Protocol = ServerProtocol.Smtp
            oServer.User = GetSetting(Application.ProductName, "PEC", "User")
            oServer.Password = GetSetting(Application.ProductName, "PEC", "Password")
            ' The port is read as a string from the settings and converted implicitly to the
            ' number SmtpServer expects.
            oServer.Port = GetSetting(Application.ProductName, "PEC", "Porta")
            ' ConnectSSLAuto lets the client choose whether to secure the connection based on the
            ' port and what the server offers.
            oServer.ConnectType = SmtpConnectType.ConnectSSLAuto
            AddHandler SmtpC.OnIdle, AddressOf OnIdle
            AddHandler SmtpC.OnAuthorized, AddressOf OnAuthorized
            AddHandler SmtpC.OnConnected, AddressOf OnConnected
            AddHandler SmtpC.OnSecuring, AddressOf OnSecuring
            AddHandler SmtpC.OnSendingDataStream, AddressOf OnSendingDataStream
            ' The per-recipient direct path is taken only when no server name is configured and
            ' there is more than one recipient. Otherwise the single SendMail call below uses the
            ' configured server.
            If oServer.Server.Length = 0 And Smtp.Recipients.Count > 1 Then
                _DirectSend(Smtp, SmtpC)
            Else
                sbStatus.Text = "Connessione ... "
                pgSending.Value = 0
                SmtpC.SendMail(oServer, Smtp)

                MsgBox("OK !!! - Il messaggio è stato inviato correttamente", MsgBoxStyle.Information)

                sbStatus.Text = "Invio completato"
            End If
        Catch em As SmtpTerminatedException
            sRisultato = em.Message
        Catch ep As SmtpServerException
            sRisultato = String.Format("Errore di server: {0}", ep.ErrorMessage)
        Catch es As System.Net.Sockets.SocketException
            sRisultato = String.Format("Errore di rete: {0} {1}", es.ErrorCode, es.Message)
        Catch ew As Win32Exception
            sRisultato = String.Format("Errore di sistema: {0} {1}", ew.ErrorCode, ew.Message)
        Catch ef As Exception
            sRisultato = String.Format("Errore generico: {0}", ef.Message)
        End Try

        If sRisultato.Length > 0 Then
            MessageBox.Show(sRisultato)
            sbStatus.Text = sRisultato
        End If
        sbStatus.Visible = False
        pgSending.Visible = False

    End Sub
    ''' <summary>
    ''' Sends the same message once per recipient. A copy of the recipient list is taken first
    ''' because To, Cc and Bcc are cleared and refilled with a single address on each pass.
    ''' </summary>
    Private Sub _DirectSend(ByRef oMail As SmtpMail, ByRef oSmtp As SmtpClient)

        Dim arrRecipients As AddressCollection = oMail.Recipients.Copy()
        Dim iCount As Integer = arrRecipients.Count
        Dim i As Integer
        For i = 0 To iCount - 1
            Dim sRet As String = ""
            Dim to1 As MailAddress = DirectCast(arrRecipients(i), MailAddress)
            Dim bBreak As Boolean = False
            Try
                oMail.To.Clear()
                oMail.Cc.Clear()
                oMail.Bcc.Clear()

                oMail.To.Add(to1)
                ' sending the email

                Dim oServer As SmtpServer = New SmtpServer("")

                sbStatus.Text = String.Format("Connessione con il server {0} ... ", to1.Address)
                pgSending.Value = 0
                oSmtp.SendMail(oServer, oMail)

                MessageBox.Show(String.Format("Il messaggio a <{0}> è stato inviato correttamente", to1.Address, oSmtp.CurrentSmtpServer.Server))

                sbStatus.Text = "Invio completato"

            Catch em As SmtpTerminatedException
                sRet = em.Message
                ' A terminated session ends the whole loop. The other errors are reported for the
                ' current recipient, and sending continues with the next one.
                bBreak = True
            Catch ep As SmtpServerException
                sRet = String.Format("Errore di server: {0}", ep.ErrorMessage)
            Catch es As System.Net.Sockets.SocketException
                sRet = String.Format("Errore di rete: {0} {1}", es.ErrorCode, es.Message)
            Catch ew As Win32Exception
                sRet = String.Format("Errore di sistema: {0} {1}", ew.ErrorCode, ew.Message)
            Catch ef As Exception
                sRet = String.Format("Errore generico: {0}", ef.Message)
            End Try
            If bBreak Then
                Exit For
            End If

            If sRet.Length > 0 Then
                MessageBox.Show(String.Format("Il messaggio a <{0}>" + vbNewLine + "non è stato inviato a causa del seguente problema " + vbNewLine + " {1}", to1.Address, sRet))

                sbStatus.Text = sRet
            End If
        Next

    End Sub
    ''' <summary>
    ''' Runs while the client waits on the network. It pumps the message loop so the form keeps
    ''' repainting, unless m_bcancel asks to stop.
    ''' </summary>
    Public Sub OnIdle(ByVal sender As Object, ByRef cancel As Boolean)
        cancel = m_bcancel

        If cancel = False Then
            Application.DoEvents()
        End If
    End Sub
    Public Sub OnConnected(ByVal sender As Object, ByRef cancel As Boolean)
        _SetStatus("Connesso")
        cancel = m_bcancel
    End Sub
    ''' <summary>
    ''' A progress value of zero marks the first data chunk, so "sending" is shown once per send.
    ''' The status changes to disconnecting when sent equals total.
    ''' </summary>
    Public Sub OnSendingDataStream(ByVal sender As Object, ByVal sent As Integer, ByVal total As Integer, ByRef cancel As Boolean)
        If pgSending.Value = 0 Then
            _SetStatus("Invio in corso ...")
        End If

        _SetProgress(sent, total)
        cancel = m_bcancel

        If sent = total Then
            _SetStatus("Disconnessione ...")
        End If

    End Sub
    Public Sub OnAuthorized(ByVal sender As Object, ByRef cancel As Boolean)
        _SetStatus("Autorizzato")
        cancel = m_bcancel
    End Sub
    Public Sub OnSecuring(ByVal sender As Object, ByRef cancel As Boolean)
        _SetStatus("Verifica sicurezza ...")
        cancel = m_bcancel
    End Sub
    Private Sub _SetStatusCallBack(v As String)
        sbStatus.Text = v
    End Sub
    ''' <summary>
    ''' The percentage is computed in a Long so that sent times 100 cannot overflow an Integer. For
    ''' example, 512 of 2048 bytes gives 51200 divided by 2048, which is 25.
    ''' </summary>
    Private Sub _SetProgressCallBack(sent As Integer, total As Integer)

        Dim persent As Long = sent
        persent = persent * 100
        persent = CLng(persent / total)
        Dim iSent As Integer = persent
        pgSending.Value = iSent
        Dim ticks As Long = Date.Now.Ticks
        ' Ticks are 100-nanosecond units, so 2,000,000 ticks limits DoEvents calls to at most one
        ' every 0.2 seconds, using the last time stored in m_eventtick.
        If ticks - m_eventtick > 2000000 Then
            m_eventtick = ticks
            Application.DoEvents()
        End If

    End Sub
    ''' <summary>
    ''' When called from a non-UI thread, BeginInvoke queues the update on the form's thread and
    ''' returns at once. On the UI thread the label is set directly.
    ''' </summary>
    Private Sub _SetStatus(v As String)
        If Me.InvokeRequired Then

            Dim objParams As Object() = New Object(0) {}
            objParams(0) = v
            Dim setCallBack As New SetStatusDelegate(AddressOf _SetStatusCallBack)
            Me.BeginInvoke(setCallBack, objParams)
        Else
            _SetStatusCallBack(v)
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as _SetStatus, with both counters boxed into the parameter array in the
    ''' order the delegate declares them.
    ''' </summary>
    Private Sub _SetProgress(sent As Integer, total As Integer)
        If Me.InvokeRequired Then

            Dim objParams As Object() = New Object(1) {}
            objParams(0) = sent
            objParams(1) = total
            Dim setCallBack As New SetProgressDelegate(AddressOf _SetProgressCallBack)
            Me.BeginInvoke(setCallBack, objParams)
        Else
            _SetProgressCallBack(sent, total)
        End If
    End Sub

    Private Function EsistonoBudgetStep(IDCliente As Integer) As Boolean
        ' The result starts as True and becomes False when the query returns no rows or fails.
        EsistonoBudgetStep = True
        Dim ADOTargets As New ADODB.Connection
        Dim rttargets As New Recordset
        Dim sSQL As String = ""

        ' The current cursor is saved before the wait cursor is shown.
        Dim mycursor As Cursor
        mycursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        ADOTargets.ConnectionString = strConn
        ADOTargets.Open()

        sSQL = "SELECT * "
        sSQL = sSQL + "FROM targets LEFT JOIN mandanti ON targets.codman = mandanti.codman "
        ' The client number is concatenated straight into the WHERE clause as a number. The LEFT
        ' JOIN keeps target rows even when no matching mandanti row exists.
        sSQL = sSQL + "WHERE targets.Codcli = " & IDCliente & ""

        Try
            rttargets.Open(sSQL, ADOTargets, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Only the presence of at least one row matters. No field of the recordset is read.
            If rttargets.EOF Then
                EsistonoBudgetStep = False
            End If

            cmdBudgetStep.BackColor = Color.GreenYellow

            If EsistonoBudgetStep = True Then
                cmdBudgetStep.BackColor = Color.GreenYellow
            Else
                cmdBudgetStep.BackColor = Color.LightGray
            End If

            rttargets.Close()
            ADOTargets.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            If ADOTargets.State = ObjectStateEnum.adStateOpen Then ADOTargets.Close()
            ' Leaving here returns False.
            EsistonoBudgetStep = False
            Exit Function
        End Try
        Return EsistonoBudgetStep
    End Function


    ''' <summary>
    ''' The date range covers the whole current year, from the first to the last day, written as
    ''' day/month/year strings.
    ''' </summary>
    Private Sub cmdBudgetStep_Click(sender As Object, e As EventArgs) Handles cmdBudgetStep.Click
        Dim DataiDate As String
        Dim DatafDate As String

        '01/01/2010 - 31/12/2010
        DataiDate = "01/01/" & Year(Now)
        DatafDate = "31/12/" & Year(Now)

        If txtIDCliente.Text = "" Then
            Exit Sub
        End If
        ' The text box value is converted implicitly to the Integer parameter. The list form is
        ' filled by TrovaBudgetMensile before it is shown, and its client box is set afterwards.
        If Me.EsistonoBudgetStep(txtIDCliente.Text) = True Then
            frmListaS.MdiParent = frmMain
            frmListaS.TrovaBudgetMensile(txtIDCliente.Text, DataiDate, DatafDate, "Clienti", 0)
            frmListaS.Show()
            frmListaS.txtIDCli.Text = txtIDCliente.Text
        Else
            MsgBox("ATTENZIONE! - Non esistono BUDGET con STEP per il cliente selezionato.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub GridOperatori_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridOperatori.CellContentClick
    End Sub

    ''' <summary>
    ''' Column 0 is compared as integers so that, for example, 9 sorts before 10, which a text
    ''' comparison would not do. Its cell values must therefore parse as integers. Every other
    ''' column keeps the grid's default comparison.
    ''' </summary>
    Private Sub GridOperatori_SortCompare(ByVal sender As Object, ByVal e As DataGridViewSortCompareEventArgs) Handles GridOperatori.SortCompare
        If (e.Column.Index = 0) Then
            e.SortResult = Integer.Parse(e.CellValue1.ToString()).CompareTo(Integer.Parse(e.CellValue2.ToString()))
            e.Handled = True
        End If
    End Sub

    Private Sub txtParIva_TextChanged(sender As Object, e As EventArgs) Handles txtParIva.TextChanged

    End Sub

    Private Sub txtNaz_TextChanged(sender As Object, e As EventArgs) Handles txtNaz.TextChanged

    End Sub

    Private Sub txtNazioneR_TextChanged(sender As Object, e As EventArgs) Handles txtNazioneR.TextChanged

    End Sub
    ''' <summary>
    ''' Converts the country code to upper case once the user leaves the field, instead of on every
    ''' keystroke.
    ''' </summary>
    Private Sub txtNazioneR_Validated(sender As Object, e As EventArgs) Handles txtNazioneR.Validated
        txtNazioneR.Text = UCase(txtNazioneR.Text)
    End Sub
    Private Sub Label55_Click(sender As Object, e As EventArgs) Handles Label55.Click

    End Sub
End Class

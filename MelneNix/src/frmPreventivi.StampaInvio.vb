' Builds, previews and emails the quote document for the current form, and fills the line-entry
' fields and status buttons that support editing it. Both print paths save first, load a
' FastReport template and point its first connection at strConnMySQL. They then rewrite every data
' source query to fetch only the records whose IDs sit in the form's text boxes, turning those IDs
' into SQL literals through ValoreNumerico. cmdPDF_Click writes the PDF to a per-year folder, and
' cmdInvia_Click rebuilds that same path from the same fields and sends the file over SMTP using
' the "PEC" settings. The PDF therefore has to be generated before it can be sent. The Esistono*
' helpers query the database and colour their buttons green or gray depending on whether matching
' rows exist.
Imports System.IO
Imports System.ComponentModel
Imports EASendMail
Imports System.Net.Sockets
Imports System.Net

Partial Public Class frmPreventivi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the quote and renders it to PDF with a logo. If the web logo is missing, the agency
    ''' name is shown as text instead, and a locally configured image overrides either one. It then
    ''' offers to open the output folder.
    ''' </summary>
    Private Sub cmdPDF_Click(sender As System.Object, e As System.EventArgs) Handles cmdPDF.Click
        Dim lunghezza As Long

        'MODIFICA 18/09/2021
        If Salva(True) = False Then Exit Sub


        Dim report As New FastReport.Report()

        ' The checkbox picks the template, and later it also decides which text object, text99 or
        ' text87, receives the agency name when the web logo is missing.
        If CheckMoltiplicatore.Checked = True Then
            report.Load(Application.StartupPath & "\report\Preventivo1.frx")
        Else
            report.Load(Application.StartupPath & "\report\Preventivo.frx")
        End If

        ' Only the template's first connection is redirected, so every data source in the template
        ' has to live on that connection to be filled from strConnMySQL.
        If report.Dictionary.Connections.Count > 0 Then
            report.Dictionary.Connections(0).ConnectionString = ""
            report.Dictionary.Connections(0).ConnectionString = strConnMySQL
        End If

        ' For example, an agency code of 12 gives "LogoAgenzia12.jpg" on the logo host.
        Dim nome_file As String = "LogoAgenzia" & CodiceAgenzia & ".jpg"
        Dim url_immagine As String = "http://www.loghi.example/" & nome_file

        'verifica se il logo esiste sul webserver
        Dim requestImg As WebRequest = WebRequest.Create(url_immagine)
        ' A HEAD request returns only headers, so checking that the logo exists does not download
        ' the image; an HTTP error status makes GetResponse throw.
        requestImg.Method = "HEAD"

        Dim stringasql, nomefilephotoAgenzia As String
        stringasql = ""
        nomefilephotoAgenzia = ""


        ' The connection is opened before the Try because only the Catch branch uses it, and the
        ' Finally closes it on both branches.
        Dim connessione = New ADODB.Connection
        Dim rs = New ADODB.Recordset

        connessione.ConnectionString = strConn
        connessione.Open()


        ' If anything in this block throws, control goes to the Catch, which shows the agency name
        ' instead. That includes a network failure, a missing image or a template without a "Logo"
        ' picture object.
        Try
            Dim responseImg As WebResponse = requestImg.GetResponse()
            lunghezza = responseImg.ContentLength
            responseImg.Close()

            ' FindObject is matched by name, so the template must contain an object called "Logo"
            ' that is a PictureObject.
            Dim pg As FastReport.PictureObject = DirectCast(report.FindObject("Logo"), FastReport.PictureObject)
            pg.ImageLocation = url_immagine
            pg.FillColor = Color.White
        Catch ex As System.Exception 'il logo non esiste
            ' The Catch path is the only one that opens rs, so the agency table is read only when
            ' the web logo is unavailable.
            stringasql = "select * from agenzia"
            ' The agency name is taken from the first column of the first row.
            rs.Open(stringasql, connessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The two Ifs are mutually exclusive and mirror the template choice made above, so
            ' exactly one of text87 or text99 becomes visible.
            If CheckMoltiplicatore.Checked = False Then
                Dim p3 As FastReport.TextObject = DirectCast(report.FindObject("text87"), FastReport.TextObject)
                p3.Visible = True
                p3.Text = rs.Fields(0).Value
            End If
            If CheckMoltiplicatore.Checked = True Then
                Dim p4 As FastReport.TextObject = DirectCast(report.FindObject("text99"), FastReport.TextObject)
                p4.Visible = True
                p4.Text = rs.Fields(0).Value
            End If
        Finally
            ' A State of 0 means closed, so the recordset is closed only if the Catch branch
            ' actually opened it.
            If rs.State <> 0 Then rs.Close()
            connessione.Close()
        End Try

        ' Each data source keeps its template definition but gets a query for this quote's single
        ' record. A missing or non-numeric ID becomes "=NULL", which matches no rows, so that band
        ' prints empty. For example, an empty txtIDDest gives "where IDRiga=NULL". The template
        ' must define every data source named here, otherwise TryCast yields Nothing and setting
        ' SelectCommand throws.
        Dim ds = TryCast(report.GetDataSource("preventivi"), FastReport.Data.TableDataSource)
        ds.SelectCommand = "select * from Preventivi where IDOrdine=" & ValoreNumerico(txtNumOrd.Text)

        Dim ds1 = TryCast(report.GetDataSource("clienti"), FastReport.Data.TableDataSource)
        ds1.SelectCommand = "select * from clienti where CODCLI=" & ValoreNumerico(txtIDCli.Text)

        Dim ds2 = TryCast(report.GetDataSource("mandanti"), FastReport.Data.TableDataSource)
        ds2.SelectCommand = "select * from mandanti where CODMAN=" & ValoreNumerico(txtIDMan.Text)

        Dim ds3 = TryCast(report.GetDataSource("agenti"), FastReport.Data.TableDataSource)
        ds3.SelectCommand = "select * from agenti where CodAge=" & ValoreNumerico(txtIDAge.Text)

        Dim ds4 = TryCast(report.GetDataSource("dettPreventivi"), FastReport.Data.TableDataSource)
        ' The detail lines are sorted by idriga so they print in the order of their row IDs.
        ds4.SelectCommand = "select * from dettPreventivi where IDOrdine=" & ValoreNumerico(txtNumOrd.Text) & " order by idriga"

        Dim ds5 = TryCast(report.GetDataSource("tabpagamenti"), FastReport.Data.TableDataSource)
        ds5.SelectCommand = "select * from tabpagamenti where codpag =" & ValoreNumerico(txtIDPag.Text)

        Dim ds6 = TryCast(report.GetDataSource("destinazioni"), FastReport.Data.TableDataSource)
        ds6.SelectCommand = "select * from destinazioni where IDRiga=" & ValoreNumerico(txtIDDest.Text)

        Dim ds7 = TryCast(report.GetDataSource("tabspedi"), FastReport.Data.TableDataSource)
        ds7.SelectCommand = "select * from tabspedi where IDSped=" & ValoreNumerico(txtIDSped.Text)

        '29/3/2024
        Dim currentAgeCode As String = GetSetting(Application.ProductName, "login", "codage", "")
        ' The image path is stored per logged-in agent code, so agent "7" reads the key
        ' "ImmagineStampe7". It is applied after the web check, so it wins over the web logo. An
        ' empty or missing path makes File.Exists false, which leaves the earlier result in place.
        Dim PathImmagineStampe As String = GetSetting(Application.ProductName, "Settings", "ImmagineStampe" & currentAgeCode, "")
        Dim FileExists As Boolean = File.Exists(PathImmagineStampe)
        If FileExists Then
            Dim pg As FastReport.PictureObject = DirectCast(report.FindObject("Logo"), FastReport.PictureObject)
            pg.ImageLocation = PathImmagineStampe
            pg.FillColor = Color.White
        End If

        ' Prepare the report.
        report.Prepare()

        ' The PDF exporter writes the prepared pages directly to a file instead of going through a
        ' dialog.
        Dim export As New FastReport.Export.Pdf.PDFExport()

        ' The folder name comes from the year of the quote date, "Preventivi-" plus that year, and
        ' it is created on first use. CDate throws if txtDataOrd does not hold a valid date.
        Dim PdfDirectory As String = Application.StartupPath & "\Preventivi-" & Year(CDate(txtDataOrd.Text))
        If Not Directory.Exists(PdfDirectory) Then
            Directory.CreateDirectory(PdfDirectory)
        End If
        export.SaveInitialDirectory = PdfDirectory
        ' Mid keeps at most the first 10 characters of each name. For example, quote 45 with
        ' principal "AlphaBetaGamma" and customer "Cliente" gives
        ' "Preventivo-45-AlphaBetaG-Cliente.pdf". cmdInvia_Click rebuilds this exact pattern, so
        ' any change here must be repeated there.
        export.Name = "Preventivo-" & txtNumOrd.Text & "-" & Mid(Me.cbMandante.Text, 1, 10) & "-" & Mid(Me.cbCliente.Text, 1, 10) & ".pdf"

        export.Export(report, PdfDirectory & "\" & export.Name)

        ' The report is disposed once the file is written because it is not needed for the folder
        ' prompt.
        report.Dispose()

        Dim response As MsgBoxResult = MsgBox("PDF Generato" & vbCrLf & "Aprire la cartella ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If response = MsgBoxResult.Yes Then
            ' Process.Start on a folder path opens it in the shell file browser.
            Process.Start(PdfDirectory)
        End If
    End Sub

    ''' <summary>
    ''' Saves the quote and opens an on-screen preview with the same data bindings as the PDF path,
    ''' without the web logo lookup. Only the locally configured image can replace the template's
    ''' logo.
    ''' </summary>
    Private Sub cmdStampa_Click(sender As System.Object, e As System.EventArgs) Handles cmdStampa.Click
        'MODIFICA 18/09/2021
        If Salva(True) = False Then Exit Sub

        Dim report As New FastReport.Report()

        ' Answering Yes loads the template without discounts whatever the multiplier checkbox
        ' says; answering No falls back to the same choice cmdPDF_Click makes.
        Dim response As MsgBoxResult = MsgBox("Vuoi stampare il preventivo SENZA SCONTI ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If response = MsgBoxResult.Yes Then
            report.Load(Application.StartupPath & "\report\PreventivoSS.frx")
        Else
            If CheckMoltiplicatore.Checked = True Then
                report.Load(Application.StartupPath & "\report\Preventivo1.frx")
            Else
                report.Load(Application.StartupPath & "\report\Preventivo.frx")
            End If

        End If

        If report.Dictionary.Connections.Count > 0 Then
            report.Dictionary.Connections(0).ConnectionString = ""
            report.Dictionary.Connections(0).ConnectionString = strConnMySQL
        End If

        Dim ds = TryCast(report.GetDataSource("preventivi"), FastReport.Data.TableDataSource)
        ds.SelectCommand = "select * from preventivi where IDOrdine=" & ValoreNumerico(txtNumOrd.Text)

        Dim ds1 = TryCast(report.GetDataSource("clienti"), FastReport.Data.TableDataSource)
        ds1.SelectCommand = "select * from clienti where CODCLI=" & ValoreNumerico(txtIDCli.Text)

        Dim ds2 = TryCast(report.GetDataSource("mandanti"), FastReport.Data.TableDataSource)
        ds2.SelectCommand = "select * from mandanti where CODMAN=" & ValoreNumerico(txtIDMan.Text)

        Dim ds3 = TryCast(report.GetDataSource("agenti"), FastReport.Data.TableDataSource)
        ds3.SelectCommand = "select * from agenti where CodAge=" & ValoreNumerico(txtIDAge.Text)

        Dim ds4 = TryCast(report.GetDataSource("dettpreventivi"), FastReport.Data.TableDataSource)
        ds4.SelectCommand = "select * from dettpreventivi where IDOrdine=" & ValoreNumerico(txtNumOrd.Text) & " order by idriga"

        Dim ds5 = TryCast(report.GetDataSource("tabpagamenti"), FastReport.Data.TableDataSource)
        ds5.SelectCommand = "select * from tabpagamenti where codpag=" & ValoreNumerico(txtIDPag.Text)

        Dim ds6 = TryCast(report.GetDataSource("destinazioni"), FastReport.Data.TableDataSource)
        ds6.SelectCommand = "select * from destinazioni where IDRiga=" & ValoreNumerico(txtIDDest.Text)

        Dim ds7 = TryCast(report.GetDataSource("tabspedi"), FastReport.Data.TableDataSource)
        ds7.SelectCommand = "select * from tabspedi where IDSped=" & ValoreNumerico(txtIDSped.Text)

        Dim currentAgeCode As String = GetSetting(Application.ProductName, "login", "codage", "")
        Dim PathImmagineStampe As String = GetSetting(Application.ProductName, "Settings", "ImmagineStampe" & currentAgeCode, "")
        Dim FileExists As Boolean = File.Exists(PathImmagineStampe)
        If FileExists Then
            Dim pg As FastReport.PictureObject = DirectCast(report.FindObject("Logo"), FastReport.PictureObject)
            pg.ImageLocation = PathImmagineStampe
            pg.FillColor = Color.White
        End If

        ' Show opens the FastReport preview window, where the user can print; nothing is written
        ' to disk here.
        report.Show()

    End Sub

    ''' <summary>
    ''' Emails the previously exported PDF to the customer's address. It first requires a customer
    ''' email, an existing file at the expected path and all four outgoing-mail settings, and any
    ''' error during sending is reported in a message box instead of being thrown.
    ''' </summary>
    Private Sub cmdInvia_Click(sender As System.Object, e As System.EventArgs) Handles cmdInvia.Click
        Dim PathPDF As String
        Dim Errore As String
        Dim oMail As SmtpMail
        Dim oSmtp As SmtpClient

        ' An empty address stops the send before the file or any settings are checked.
        If Me.txtEmailCliente.Text = "" Then
            MsgBox("Insere email del cliente", vbOKOnly + vbCritical)
            Exit Sub
        End If

        'trova il file esistente
        PathPDF = Application.StartupPath & "\Preventivi-" & Year(CDate(txtDataOrd.Text)) & "\" _
                  & "Preventivo-" & txtNumOrd.Text & "-" & Mid(Me.cbMandante.Text, 1, 10) & "-" & Mid(Me.cbCliente.Text, 1, 10) & ".pdf"
        ' The path must match the one written by cmdPDF_Click. If the order number, date,
        ' principal or customer has changed since the export, the name differs and sending stops
        ' here.
        If Not File.Exists(PathPDF) Then
            ' Sending never generates the PDF; the user has to export it first.
            MsgBox("E' necessario prima generare il PDF", vbOKOnly + vbCritical)
            Exit Sub
        End If

        'Non ha fatto prima la configurazione della EMAil
        If (GetSetting(Application.ProductName, "PEC", "User", "")) = "" Then
            ' The settings are checked in the order User, Password, Porta, Server. The first empty
            ' one opens the settings form as an MDI child and stops, so the user fixes them one at
            ' a time.
            MsgBox("Configurare la posta in uscita", vbOKOnly + vbCritical)
            Dim frmSetting As New frmSettingEmail
            frmSetting.MdiParent = frmMain
            frmSetting.Show()
            frmSetting.BringToFront()
            Exit Sub
        End If

        If (GetSetting(Application.ProductName, "PEC", "Password", "")) = "" Then
            MsgBox("Configurare la posta in uscita", vbOKOnly + vbCritical)
            Dim frmSetting As New frmSettingEmail
            frmSetting.MdiParent = frmMain
            frmSetting.Show()
            frmSetting.BringToFront()
            Exit Sub
        End If


        If (GetSetting(Application.ProductName, "PEC", "Porta", "")) = "" Then
            MsgBox("Configurare la posta in uscita", vbOKOnly + vbCritical)
            Dim frmSetting As New frmSettingEmail
            frmSetting.MdiParent = frmMain
            frmSetting.Show()
            frmSetting.BringToFront()
            Exit Sub
        End If


        If (GetSetting(Application.ProductName, "PEC", "Server", "")) = "" Then
            MsgBox("Configurare la posta in uscita", vbOKOnly + vbCritical)
            Dim frmSetting As New frmSettingEmail
            frmSetting.MdiParent = frmMain
            frmSetting.Show()
            frmSetting.BringToFront()
            Exit Sub
        End If
        ' Both progress indicators are shown for the whole send and hidden at the end. Every
        ' exception is caught below, so the hiding lines are always reached.
        sbStatus.Visible = True
        pgSending.Visible = True

        ' A new message and client are created on each click, so the event handlers attached below
        ' belong only to this send.
        oMail = New SmtpMail("TryIt")
        oSmtp = New SmtpClient()

        Errore = ""
        Try
            oMail.Reset()

            ' The sender address is the same account used to log in to the server.
            oMail.From = New MailAddress(GetSetting(Application.ProductName, "PEC", "User", ""))
            oMail.To = New AddressCollection(txtEmailCliente.Text)

            oMail.Subject = "Invio Ordine " & cbMandante.Text & " - " & cbCliente.Text

            Dim body As String = "In allegato si invia preventivo per la mandante" & " " & cbMandante.Text & " " & "del cliente" & " " & cbCliente.Text & vbCrLf & vbCrLf
            body = body & "Distinti saluti" & vbCrLf
            body = body & NomeTitolare

            oMail.TextBody = body

            ' The attachment is read from the path verified above, so the file must still exist
            ' when this line runs.
            oMail.AddAttachment(PathPDF)

            'Qui vengono passate le informazioni SMTP
            Dim oServer As SmtpServer = New SmtpServer(GetSetting(Application.ProductName, "PEC", "Server", ""))
            'Metodo di servizio
            oServer.Protocol = ServerProtocol.Smtp
            'Account e Password
            oServer.User = GetSetting(Application.ProductName, "PEC", "User", "")
            ' The credentials come from the same registry settings already checked for emptiness,
            ' so they are non-empty here.
            oServer.Password = GetSetting(Application.ProductName, "PEC", "Password", "")
            'Porta
            oServer.Port = GetSetting(Application.ProductName, "PEC", "Porta", "")
            'Modalità SSL
            oServer.ConnectType = SmtpConnectType.ConnectSSLAuto

            ' Add hand shake events to monitor the progress
            AddHandler oSmtp.OnIdle, AddressOf Me.OnIdle
            ' The progress events are routed to handlers on this form, which lets the status bar
            ' and progress bar update while SendMail runs.
            AddHandler oSmtp.OnAuthorized, AddressOf Me.OnAuthorized
            AddHandler oSmtp.OnConnected, AddressOf Me.OnConnected
            AddHandler oSmtp.OnSecuring, AddressOf Me.OnSecuring
            AddHandler oSmtp.OnSendingDataStream, AddressOf Me.OnSendingDataStream

            'Se il server non è specificato e ci sono più destinatari, invia direttamente
            If oServer.Server.Length = 0 And oMail.Recipients.Count > 1 Then
                ' The direct route is taken only when no server name is set and there is more than
                ' one recipient; every other case uses the configured server.
                _DirectSend(oMail, oSmtp)
            Else
                'mostra progressbar
                sbStatus.Text = "Connessione ... "
                ' The progress bar is reset before the blocking SendMail call so its events start
                ' from zero.
                pgSending.Value = 0

                'Questo è il metodo di invio.
                oSmtp.SendMail(oServer, oMail)

                'Se ha funzionato avvisa con un messaggio.
                MsgBox("OK !!! - Il messaggio è stato inviato correttamente", MsgBoxStyle.Information)

                ' This text is set only after SendMail returns without throwing, meaning the
                ' server accepted the message.
                sbStatus.Text = "Invio completato"
            End If

        Catch ep As SmtpTerminatedException
            'ottiene errore relativo all'annullamento dell'invio
            Errore = ep.Message
        Catch ex As SmtpServerException
            ' The catches run from most to least specific, so server replies, socket errors and OS
            ' errors each get their own prefix before the general Exception catch. A non-numeric
            ' Porta value fails when assigned to Port and ends up in the general catch.
            Errore = String.Format("Errore di server: {0}", ex.ErrorMessage)
        Catch se As SocketException
            Errore = String.Format("Errore di rete: {0} {1}", se.ErrorCode, se.Message)
        Catch we As Win32Exception
            Errore = String.Format("Errore di sistema: {0} {1}", we.ErrorCode, we.Message)
        Catch generale As Exception
            Errore = String.Format("Errore generico: {0}", generale.Message)
        End Try

        'Nel caso di errori, mostra gli errori
        If Errore.Length > 0 Then
            ' The error is shown in a dialog and copied to the status bar, which is hidden right
            ' after, so the dialog is what the user actually sees.
            MessageBox.Show(Errore)
            sbStatus.Text = Errore
        End If

        sbStatus.Visible = False
        pgSending.Visible = False

    End Sub

    ''' <summary>
    ''' Copies the selected grid row into the entry fields by column position: 0 is the article ID
    ''' (kept in Tag), 1 the code, 2 the description, 3 the unit, 4 the multiplier, 5 both the CF
    ''' and the quantity, 6 the price and 7 the VAT rate. The grid's column order must match these
    ''' indexes.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        If Me.DataGridView1.SelectedRows.Count = 0 Then
            MsgBox("Selezionare una riga", vbCritical)
            Exit Sub
        End If

        txtCodArticolo.Tag = Me.DataGridView1.SelectedRows(0).Cells(0).Value.ToString
        txtCodArticolo.Text = Me.DataGridView1.SelectedRows(0).Cells(1).Value.ToString
        cbUM.Text = Me.DataGridView1.SelectedRows(0).Cells(3).Value.ToString
        txtMolt.Text = Me.DataGridView1.SelectedRows(0).Cells(4).Value.ToString
        ' When the multiplier box is hidden, its value is forced to 1 so that a stored multiplier
        ' cannot affect the line.
        If txtMolt.Visible = False Then
            txtMolt.Text = 1
        End If
        txtCF.Text = Me.DataGridView1.SelectedRows(0).Cells(5).Value.ToString
        txtQnt.Text = Me.DataGridView1.SelectedRows(0).Cells(5).Value.ToString
        txtPrezzo.Text = Me.DataGridView1.SelectedRows(0).Cells(6).Value.ToString
        txtPercIva.Text = Me.DataGridView1.SelectedRows(0).Cells(7).Value.ToString
        txtDesArticolo.Text = Me.DataGridView1.SelectedRows(0).Cells(2).Value.ToString

        ' CaricaArticolo runs after every field has been filled from the grid, so it sees the
        ' complete row. It is passed the article code, not the ID.
        CaricaArticolo(txtCodArticolo.Text)

        ' The amount is reset to 0 and left for the next calculation rather than copied from the
        ' grid.
        txtImporto.Text = "0"

        txtQnt.Focus()
    End Sub

    ''' <summary>
    ''' Shows or hides GroupBox7 and resizes DettOrdine to match: 153 when the group is hidden and
    ''' 108 when it is shown.
    ''' </summary>
    Public Sub Button7_Click_1(sender As Object, e As EventArgs) Handles Button7.Click
        If GroupBox7.Visible = True Then
            GroupBox7.Visible = False
            DettOrdine.Height = 153
        Else
            GroupBox7.Visible = True
            DettOrdine.Height = 108
        End If
    End Sub

    ''' <summary>
    ''' Turns a text box value into a safe SQL integer literal. Long.TryParse accepts surrounding
    ''' spaces and a sign, so " 42 " gives "42" and "-5" gives "-5". Nothing, empty text, "4a" or a
    ''' number beyond the Long range all give "NULL". The invariant culture keeps the output free of
    ''' digit grouping.
    ''' </summary>
    Private Function ValoreNumerico(ByVal testo As String) As String
        Dim valore As Long
        If testo IsNot Nothing AndAlso Long.TryParse(testo.Trim(), valore) Then
            Return valore.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

    ''' <summary>
    ''' Reports whether the principal has transport-cost rows and colours the Trasporti button green
    ''' for yes and light gray for no. The flag is set to True before the query, so if opening or
    ''' querying fails, the error is shown and True is returned.
    ''' </summary>
    Private Function EsistonoSpeseTrasporti(ByVal IDMandante As Integer) As Boolean
        EsistonoSpeseTrasporti = False
        Dim connessione As ADODB.Connection = Nothing
        Try
            EsistonoSpeseTrasporti = True

            connessione = New ADODB.Connection
            Dim rs = New ADODB.Recordset

            Dim stringasql As String = ""
            Dim vecchiocursore = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            connessione.ConnectionString = strConn
            connessione.Open()

            '*-------------------------------------
            '*ESISTONO SPESE DI TRASPORTO PER LA MANDANTE?
            '*-------------------------------------
            stringasql = "select * from tabtrasporti where idman =" & IDMandante & " ORDER BY vettore"

            rs.Open(stringasql, connessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' EOF right after Open means the query returned no rows.
            If rs.EOF = True Then
                EsistonoSpeseTrasporti = False
            End If

            Me.Trasporti.BackColor = Color.GreenYellow

            If EsistonoSpeseTrasporti = True Then
                Me.Trasporti.BackColor = Color.GreenYellow
            Else
                Me.Trasporti.BackColor = Color.LightGray
            End If

            rs.Close()
            connessione.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' The Finally closes the connection only if it is still open, which covers an
            ' exception thrown after Open.
            If connessione IsNot Nothing AndAlso connessione.State <> 0 Then connessione.Close()
        End Try

        Return EsistonoSpeseTrasporti
    End Function

    ''' <summary>
    ''' Reports whether the customer has at least one delivery destination and colours the
    ''' Destinazioni button to match. As in the transport check, a failure after the flag is set
    ''' shows the message and returns True.
    ''' </summary>
    Private Function EsistonoDestinazioni(ByVal IDCliente As Integer) As Boolean
        EsistonoDestinazioni = False
        Dim connessione As ADODB.Connection = Nothing
        Try
            EsistonoDestinazioni = True

            connessione = New ADODB.Connection
            Dim rs = New ADODB.Recordset

            Dim stringasql As String = ""
            Dim vecchiocursore = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            connessione.ConnectionString = strConn
            connessione.Open()

            '*-------------------------------------
            '*ESISTE ALMENO UNA DESTINAZIONE PER IL CLIENTE?
            '*-------------------------------------
            stringasql = "select * from destinazioni where destinazioni.codcli =" & IDCliente & " ORDER BY Nominativo"

            rs.Open(stringasql, connessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If rs.EOF = True Then
                EsistonoDestinazioni = False
            End If

            If EsistonoDestinazioni = True Then
                Me.Destinazioni.BackColor = Color.GreenYellow
            Else
                Me.Destinazioni.BackColor = Color.LightGray
            End If

            rs.Close()
            connessione.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            If connessione IsNot Nothing AndAlso connessione.State <> 0 Then connessione.Close()
        End Try

        Return EsistonoDestinazioni
    End Function

    ''' <summary>
    ''' Reports whether piece sizes exist for the article under this principal and colours Button1
    ''' to match. The "?" placeholders are bound by position in the order the parameters are
    ''' appended. The code is wrapped in "%" on both sides, so "AB1" also matches "XAB12".
    ''' </summary>
    Private Function EsistonoPezzature(ByVal CodiceArticolo As String, ByVal codiceMandante As String) As Boolean
        EsistonoPezzature = False
        Try
            EsistonoPezzature = True

            Dim connessione = New ADODB.Connection
            Dim rs = New ADODB.Recordset

            Dim stringasql As String = ""
            Dim vecchiocursore = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            connessione.ConnectionString = strConn
            connessione.Open()

            '*-------------------------------------
            '*ESISTE ALMENO UNA PEZZATURA PER L'ARTICOLO?
            '*-------------------------------------
            stringasql = "SELECT * FROM pezzature WHERE IDMan = ? AND CodiceArticolo like ?"

            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = connessione
            cmd.CommandText = stringasql
            cmd.Parameters.Append(cmd.CreateParameter("IDMan", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, codiceMandante))
            cmd.Parameters.Append(cmd.CreateParameter("CodiceArticolo", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "%" & CodiceArticolo & "%"))

            ' Passing the Command object as the source runs the parameterized query over the
            ' command's own connection, which is why the connection argument is Type.Missing.
            rs.Open(cmd, Type.Missing, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If rs.EOF = True Then
                EsistonoPezzature = False
            End If

            Me.Button1.BackColor = Color.GreenYellow

            If EsistonoPezzature = True Then
                Me.Button1.BackColor = Color.GreenYellow
            Else
                Me.Button1.BackColor = Color.LightGray
            End If
            rs.Close()
            connessione.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

        Return EsistonoPezzature
    End Function

    ''' <summary>
    ''' Serves both Trasporti and Button11. It opens the transport form, passes this form as
    ''' Documento, loads the list for the current principal and records the current taxable total in
    ''' ImponibileOrdine.
    ''' </summary>
    Private Sub Trasporti_Click(sender As Object, e As EventArgs) Handles Trasporti.Click, Button11.Click
        Dim frmTrasp As New frmTrasporti
        frmTrasp.Show()
        frmTrasp.Documento = Me
        frmTrasp.BringToFront()
        frmTrasp.cbMandante.Text = cbMandante.Text
        frmTrasp.txtIDMandante.Text = txtIDMan.Text
        frmTrasp.CaricaElencoTrasporti(0)
        frmTrasp.cmdApplica.Enabled = True

        ImponibileOrdine = txtTotImponibile.Text
    End Sub

    ''' <summary>
    ''' Serves both Destinazioni and Button10. It opens the destinations form pre-filled with the
    ''' principal and customer and loads that customer's list. CInt throws if txtIDCli does not hold
    ''' a number.
    ''' </summary>
    Public Sub Destinazioni_Click(sender As Object, e As EventArgs) Handles Destinazioni.Click, Button10.Click
        Dim frmD As New frmDestinazioni
        frmD.Show()
        frmD.BringToFront()
        frmD.txtIDMan.Text = txtIDMan.Text
        frmD.cbMandante.Text = cbMandante.Text
        frmD.txtIDCliente.Text = txtIDCli.Text
        frmD.cbCliente.Text = cbCliente.Text
        frmD.CaricaElencoDestinazioni(CInt(txtIDCli.Text))
        frmD.cmdApplica.Enabled = True
    End Sub

    Private Sub cbCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedIndexChanged
        ' ChiusuraOrdine suppresses this handler while the order is being closed, so selection
        ' changes fired during closing do not reload any data.
        If ChiusuraOrdine Then Exit Sub 'Questo codice viene scatenato in chiusura dell'ordine in caso di stampa
        ' Both IDs must be numeric because the calls below convert them with CInt.
        If IsNumeric(txtIDMan.Text) And IsNumeric(txtIDCli.Text) Then
            Me.lblCaric.Visible = True
            ' DoEvents lets the "loading" label paint before the lookups block the UI thread.
            Application.DoEvents()

            TrovaDatiDaMandCli(txtIDMan.Text, txtIDCli.Text)

            txtEmailCliente.Text = TrovaEmaildaID("clienti", txtIDCli.Text)
            If txtIDAge.Text <> "" Then txtEmailAgente.Text = TrovaEmaildaID("agenti", txtIDAge.Text)
            ' The cursor moves to the article code only when the agent and payment fields are
            ' already filled.
            If (txtIDAge.Text <> "") And (txtIDPag.Text <> "") Then txtCodArticolo.Focus()
            ' The return values are discarded; these calls run for their side effect of colouring
            ' the destination and net-price buttons.
            EsistonoDestinazioni(CInt(txtIDCli.Text))
            EsistonoPrezziNetti(CInt(txtIDCli.Text), CInt(txtIDMan.Text))

            Application.DoEvents()
            Me.lblCaric.Visible = False
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Pressing F9 in the quantity box opens the price list for the current article and principal.
    ''' It needs an article code, and CInt throws if txtIDMan is not numeric.
    ''' </summary>
    Private Sub txtQnt_KeyUp(sender As Object, e As KeyEventArgs) Handles txtQnt.KeyUp
        If (e.KeyCode = Keys.F9) Then
            If txtCodArticolo.Text = "" Then
                MsgBox("ATTENZIONE ! - Devi specificare il codice dell'articolo, per conoscere i prezzi assegnati.", vbOKOnly + vbCritical)
                Exit Sub
            Else
                Dim frm As New frmPrezzi
                frm.MdiParent = frmMain
                frm.Show()
                frm.CaricaListaPrezziArticolo(txtCodArticolo.Text, CInt(txtIDMan.Text))
            End If
        End If
    End Sub
End Class

Imports System.Security.Cryptography

Public Class frmLogin
    Inherits System.Windows.Forms.Form

    Public Structure SYSTEMTIME
        Public wYear As UInt16
        Public wMonth As UInt16
        Public wDayOfWeek As UInt16
        Public wDay As UInt16
        Public wHour As UInt16
        Public wMinute As UInt16
        Public wSecond As UInt16
        Public wMilliseconds As UInt16
    End Structure

    Declare Function GetSystemTime Lib "CoreDll.dll" (ByRef lpSystemTime As SYSTEMTIME) As UInt32
    Declare Function SetSystemTime Lib "CoreDll.dll" (ByRef lpSystemTime As SYSTEMTIME) As UInt32

    Private TripleDes As New TripleDESCryptoServiceProvider

    ''' <summary>
    ''' Runs the whole login. It checks the agency code, then reads the agency row from db_admin to
    ''' build strConn and strConnMySQL. It then matches the operator in the agency database, fills
    ''' the session globals, checks the licence, sets menu rights, reads PathOrdini, writes the
    ''' access log and opens frmAvvio. The failure paths each show a message and return.
    ''' </summary>
    Private Sub Login()
        ' DoEvents lets the form repaint the disabled button before the blocking database calls.
        Application.DoEvents()
        Dim iCont As Integer
        Dim xStr As String
        iCont = 0

        xStr = "Driver= {MySQL ODBC 5.1 Driver};server=" & My.Settings.ServerAdmin & ";database=db_admin;User=client_win;password=<DB_PASSWORD>;port=3306;Option=3;"

        'CODICE AGENZIA VERIFICA
        If txtCodAge.Text = "" Or Not Len(txtCodAge.Text) = 4 Or Not IsNumeric(txtCodAge.Text) Then
            ' The code must be exactly four numeric characters. For example "123" or "12a4" stops
            ' here before any connection is opened.
            MsgBox("Codice agenzia non valido", MsgBoxStyle.Critical)
            Button1.Enabled = True
            Return
        End If
        'CODICE AGENZIA VERIFICA

        Dim CnAdmin As New ADODB.Connection
        Dim RsAdmin As New ADODB.Recordset
        ' Any exception inside the Try lands in the Catch below, which closes what is open and
        ' re-enables the buttons.
        Try
            ' Exit Try jumps past End Try, so the method ends without connecting.
            If txtCodAge.Text = "" Or PasswordTextBox.Text = "" Or UsernameTextBox.Text = "" Then
                MsgBox("Inserire tutte le credenziali di accesso", MsgBoxStyle.Critical)
                Button1.Enabled = True
                Exit Try
            End If

            CnAdmin.ConnectionString = xStr
            CnAdmin.Open()

            Threading.Thread.Sleep(600)

            ' The code is compared as a number, so "0012" matches codice 12. The record set is
            ' given the connection string, not CnAdmin, so it opens its own connection.
            RsAdmin.Open("SELECT * FROM Agenzie where codice=" + txtCodAge.Text, xStr, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)

            If RsAdmin.EOF Then
                MsgBox("Codice agenzia non trovato", MsgBoxStyle.Critical)
                CnAdmin.Close()
                Button1.Enabled = True
                Return
            End If

            Dim xDB As String

            xDB = RsAdmin.Fields("database").Value.ToString

            Threading.Thread.Sleep(600)

            ' strConn and strConnMySQL are globals built from the agency row. Every later query in
            ' this method, starting with the operator lookup, uses strConn.
            strConn = "Driver= {MySQL ODBC 5.1 Driver};server=" + RsAdmin.Fields("Server").Value.ToString + ";database=" + RsAdmin.Fields("Database").Value.ToString + ";User=" + RsAdmin.Fields("Username").Value.ToString + ";password=" + "<DB_PASSWORD>" + ";port=3306;Option=3;"
            strConnMySQL = "Datasource=" + RsAdmin.Fields("Server").Value.ToString + ";Database=" + RsAdmin.Fields("Database").Value.ToString + ";uid=" + RsAdmin.Fields("Username").Value.ToString + ";pwd=" + "<DB_PASSWORD>"

            ' Both are closed so CnAdmin can be reopened on the agency database below.
            RsAdmin.Close()
            CnAdmin.Close()

            '--------------------------------------
            CnAdmin.ConnectionString = strConn
            CnAdmin.Open()

            ' User name and password go through SPQ before being placed between quotes. An empty
            ' result means the pair was not found.
            RsAdmin.Open("SELECT * FROM operatori where username='" + SPQ(UsernameTextBox.Text) + "' and password='" + SPQ(PasswordTextBox.Text) + "'", strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If RsAdmin.EOF Then
                MsgBox("Utente o Password non valida", MsgBoxStyle.Critical)
                Button1.Enabled = True
                OK.Enabled = True
                RsAdmin.Close()
                CnAdmin.Close()
                Exit Sub
            End If

            ' SalvaLogin runs as soon as the credentials match. The agent and licence checks come
            ' after it, so a refused operator's values can still be remembered.
            SalvaLogin()

            ' IDUserAccess comes from the first column of operatori, while iCont below reads
            ' IDOpe. The access log uses the first and the version update uses the second.
            IDUserAccess = RsAdmin.Fields(0).Value
            CodiceAgenzia = txtCodAge.Text

            ' Operators of type "Ag" are agents. An agent row without codage is refused, so
            ' IDAgente and NomeAgente are only set for agents that have one.
            TipoOperatore = RsAdmin.Fields("tipo").Value
            If TipoOperatore = "Ag" Then
                If IsDBNull(RsAdmin.Fields("codage").Value) Then
                    OK.Enabled = True
                    Button1.Enabled = True
                    MsgBox("ATTENZIONE ! - Non è possibile utilizzare in programma. Contattare l'amministratore per avere l'autorizzazione.", MsgBoxStyle.Critical)
                    CnAdmin.Close()
                    Exit Sub
                End If

                IDAgente = RsAdmin.Fields("codage").Value
                NomeAgente = RsAdmin.Fields("nome").Value.ToString + " " + RsAdmin.Fields("cognome").Value.ToString
            End If

            UserNameAccess = RsAdmin.Fields("username").Value
            OperatoreAttivo = RsAdmin.Fields("Nome").Value & " " & RsAdmin.Fields("Cognome").Value
            iCont = RsAdmin.Fields("IDOpe").Value
            NomeTitolare = RsAdmin.Fields("Titolare").Value

            '----- GESTIONE SCADENZA VALIDITA X LICENZE
            Dim gg As Integer

            ' Scadenza must hold a date. A NULL fails the conversion and ends in the Catch.
            Dim dtScadenza As Date = RsAdmin.Fields("Scadenza").Value
            ' gg counts whole days from today to the expiry. An expiry two days ahead shows the
            ' two-day warning and the login goes on. Today or any past day (0 or less) ends the
            ' program. With 4 or more days left nothing is shown.
            gg = DateDiff(DateInterval.Day, Now.Date, dtScadenza)
            If DateDiff(DateInterval.Day, Now.Date, dtScadenza) = 3 Then
                MsgBox("Il periodo di validità della licenza scade tra 3 giorni." & vbCrLf & "Dopo tale periodo non sarà più consentito utilizzare il programma.", MsgBoxStyle.Exclamation)
            ElseIf DateDiff(DateInterval.Day, Now.Date, dtScadenza) = 2 Then
                MsgBox("Il periodo di validità della licenza scade tra 2 giorni." & vbCrLf & "Dopo tale periodo non sarà più consentito utilizzare il programma.", MsgBoxStyle.Exclamation)
            ElseIf DateDiff(DateInterval.Day, Now.Date, dtScadenza) = 1 Then
                MsgBox("Il periodo di validità della licenza scade tra 1 giorno." & vbCrLf & "Domani non sarà più consentito utilizzare il programma.", MsgBoxStyle.Exclamation)
            ElseIf DateDiff(DateInterval.Day, Now.Date, dtScadenza) <= 0 Then
                MsgBox("Scusa l'interruzione!" & vbCrLf & vbCrLf & "Il periodo di tolleranza è scaduto. Il tuo abbonamento è stato sospeso." & vbCrLf & vbCrLf & "Puoi contattarci per conoscere le azioni che puoi fare.", MsgBoxStyle.Exclamation)
                ' The program is closed, and Exit Sub keeps the remaining steps from running.
                Me.Close()
                Application.Exit()
                Exit Sub
            End If

            '-----GESTIONE ABILITAZIONI PER VARIE VOCI DI MENU'                
            If TipoOperatore = "Ag" Then
                MsgBox("Acceso Agente: " & NomeAgente, MsgBoxStyle.Information)
                frmMain.OperatoriToolStripMenuItem.Enabled = False
                frmMain.AggiornamentoForzatoToolStripMenuItem.Enabled = True
                frmMain.VerificaAggiornamentiToolStripMenuItem.Enabled = True
                frmMain.LogEventiToolStripMenuItem.Enabled = False
                frmMain.ImportDaToolStripMenuItem.Enabled = False
                frmMain.ImportFileMetelToolStripMenuItem.Enabled = False
                frmMain.ImportListinoExcelToolStripMenuItem.Enabled = False
                frmMain.ConfigurazioneEmailToolStripMenuItem.Enabled = False
                frmMain.AzzeraIndiciTabelleToolStripMenuItem.Enabled = False
                frmMain.LOGAccessiToolStripMenuItem.Enabled = False
                frmMain.GiornaleAgenziaToolStripMenuItem.Enabled = False
                frmMain.AnagraficheToolStripMenuItem.Enabled = False
                frmMain.AmministrazioneToolStripMenuItem.Enabled = False
            Else
                MsgBox("Accesso Amministratore: " & NomeTitolare, MsgBoxStyle.Information)
            End If
            RsAdmin.Close()

            ' The first row of configurazione supplies PathOrdini. An empty value stops the login
            ' before anything is logged.
            RsAdmin.Open("SELECT PathOrdini FROM configurazione", strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If RsAdmin.Fields("PathOrdini").Value = "" Then
                MsgBox("PathOrdini non impostato", MsgBoxStyle.Critical)
                Button1.Enabled = True
                OK.Enabled = True
                RsAdmin.Close()
                CnAdmin.Close()
                Exit Sub
            Else
                PathOrdini = RsAdmin.Fields("PathOrdini").Value
            End If
            RsAdmin.Close()

            Dim cmd As String
            ' The access row is written only after every check above has passed.
            cmd = "INSERT INTO log (IDOpe, Username, Operazione) VALUES(" & IDUserAccess & ", '" & SPQ(UserNameAccess) & "', 'Accesso')"
            CnAdmin.Execute(cmd)

            Dim ver As String
            ver = Application.ProductVersion

            ' The running version is stored on the operator row chosen by IDOpe.
            cmd = "UPDATE Operatori SET Versione='" & ver & "' where IDOpe=" & iCont
            CnAdmin.Execute(cmd)

            CnAdmin.Close()

            ' frmAvvio is shown before this form is closed and disposed.
            frmAvvio.Show()
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            ' State is checked first because either object may already be closed, depending on
            ' where the exception arose. Both buttons are made usable again so the user can retry.
            If RsAdmin.State = ADODB.ObjectStateEnum.adStateOpen Then RsAdmin.Close()
            If CnAdmin.State = ADODB.ObjectStateEnum.adStateOpen Then CnAdmin.Close()
            OK.Enabled = True
            OK.Visible = True
            Button1.Enabled = True
            Threading.Thread.Sleep(1000)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' When CheckBox1 is checked, user, password and agency code are stored under the program's
    ''' login section with auto set to "1". Otherwise the four keys are deleted.
    ''' </summary>
    Private Sub SalvaLogin()
        If CheckBox1.Checked Then
            SaveSetting(Application.ProductName, "login", "user", UsernameTextBox.Text)
            SaveSetting(Application.ProductName, "login", "pwd", PasswordTextBox.Text)
            SaveSetting(Application.ProductName, "login", "codage", txtCodAge.Text)

            If CheckBox1.Checked Then
                SaveSetting(Application.ProductName, "login", "auto", "1")
            Else
                SaveSetting(Application.ProductName, "login", "auto", "0")
            End If
        Else
            ' DeleteSetting raises an error for keys that were never saved, and the empty Catch
            ' absorbs it.
            Try
                DeleteSetting(Application.ProductName, "login", "user")
                DeleteSetting(Application.ProductName, "login", "pwd")
                DeleteSetting(Application.ProductName, "login", "codage")
                DeleteSetting(Application.ProductName, "login", "auto")
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub LeggiLogin()
        ' auto may hold "1" from SalvaLogin or "True"/"False" from CheckBox1_CheckedChanged. Both
        ' convert to Boolean in this comparison, and the default False applies when nothing is
        ' stored.
        If GetSetting(Application.ProductName, "login", "auto", False) = True Then
            CheckBox1.Checked = True
            UsernameTextBox.Text = GetSetting(Application.ProductName, "login", "user", "")
            PasswordTextBox.Text = GetSetting(Application.ProductName, "login", "pwd", "")
            txtCodAge.Text = GetSetting(Application.ProductName, "login", "codage", "")
        End If
    End Sub

    ''' <summary>
    ''' Cancel closes and disposes the main window as well, then ends the application.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        frmMain.Close()
        frmMain.Dispose()
        Me.Close()
        Application.Exit()

    End Sub

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' When the stored value is true, setting Checked raises CheckBox1_CheckedChanged, which
        ' writes it back. The stored credentials then fill the fields below.
        CheckBox1.Checked = GetSetting(Application.ProductName, "login", "auto", False)
        Me.Label1.BackColor = Color.Transparent

        If CheckBox1.Checked Then
            CheckBox1.Checked = True
            UsernameTextBox.Text = GetSetting(Application.ProductName, "login", "user", "")
            PasswordTextBox.Text = GetSetting(Application.ProductName, "login", "pwd", "")
            txtCodAge.Text = GetSetting(Application.ProductName, "login", "codage", "")
        End If

        Dim i As Integer
        For i = 1 To 10
            For Each ctl As Control In Me.Controls.OfType(Of Label)()
                If ctl.Name = "Label" & i Then
                End If
            Next
        Next
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking writes False at once, so at the next start Load leaves the fields with their
        ' designer values even if credentials remain stored.
        SaveSetting(Application.ProductName, "login", "auto", CheckBox1.Checked)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

        ' The login needs the remote database, so without a network the button does nothing but
        ' warn.
        If Not My.Computer.Network.IsAvailable Then
            MsgBox("Connessione internet assente", MsgBoxStyle.Exclamation)
        Else
            Button1.Enabled = False 'evita duplicati 
            ' Login re-enables Button1 on its failure paths so another attempt is possible. On
            ' success this form is closed instead.
            Login()
        End If
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click

    End Sub
End Class

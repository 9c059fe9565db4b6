Imports System.Reflection
Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: the agency database of .ci/db, the state that Login leaves once its checks pass, and the MsgBox
''' windows a job opens.
''' </summary>
Public Module Aiuti

    ''' <summary>The agency database of the tests: the one MELNENIX_DB names (.ci/test makes melnenix_test anew), else melnenix.</summary>
    Public ReadOnly Db As String = If(Environment.GetEnvironmentVariable("MELNENIX_DB"), "melnenix")
    Public ReadOnly ConnAgenzia As String = "Driver= {MySQL ODBC 5.1 Driver};server=127.0.0.1;database=" & Db & ";User=agenzia;password=<DB_PASSWORD>;port=3306;Option=3;"
    Public ReadOnly ConnMySQL As String = "Datasource=127.0.0.1;Database=" & Db & ";uid=agenzia;pwd=<DB_PASSWORD>"

    ''' <summary>Runs a statement on the agency database; values go in as @p0, @p1 ...</summary>
    Public Sub Sql(testo As String, ParamArray valori() As Object)
        Using cn As New MySqlConnection(ConnMySQL)
            cn.Open()
            Comando(cn, testo, valori).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The first value the query returns.</summary>
    Public Function Valore(testo As String, ParamArray valori() As Object) As Object
        Using cn As New MySqlConnection(ConnMySQL)
            cn.Open()
            Return Comando(cn, testo, valori).ExecuteScalar()
        End Using
    End Function

    Private Function Comando(cn As MySqlConnection, testo As String, valori() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(testo, cn)
        For i = 0 To valori.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, valori(i))
        Next
        Return cmd
    End Function

    ''' <summary>Sets the globals that Login sets after its expiry check, for an operator of the given type.</summary>
    Public Sub DopoLogin(Optional tipo As String = "A", Optional idAgente As Integer = 0)
        MelneNix.Module1.strConn = ConnAgenzia
        MelneNix.Module1.strConnMySQL = ConnMySQL
        MelneNix.Module1.IDUserAccess = 1
        MelneNix.Module1.UserNameAccess = "admin"
        MelneNix.Module1.CodiceAgenzia = "1001"
        MelneNix.Module1.TipoOperatore = tipo
        MelneNix.Module1.IDAgente = idAgente
        MelneNix.Module1.NomeAgente = "Mario Rossi"
        MelneNix.Module1.OperatoreAttivo = "Mario Rossi"
        MelneNix.Module1.NomeTitolare = "Agenzia Rossi"
        MelneNix.Module1.PathOrdini = "ordini"
    End Sub

    ''' <summary>Behind the licence check: opens frmAvvio as Login does and waits until it hands over to frmMain.</summary>
    Public Function ApriProgramma(Optional tipo As String = "A", Optional idAgente As Integer = 0) As MelneNix.frmMain
        DopoLogin(tipo, idAgente)
        Dim avvio = MelneNix.My.MyProject.Forms.frmAvvio
        avvio.Show()
        Attendi(Function() avvio.IsDisposed OrElse Not avvio.Visible, 20000)
        Return MelneNix.My.MyProject.Forms.frmMain
    End Function

    ''' <summary>Closes every window, so that the next test starts from the same state (new order and quote
    ''' windows, as after Logout).</summary>
    Public Sub ChiudiTutto()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
            f.Dispose()
        Next
        MelneNix.Module1.FormAttivo = ""
        Application.DoEvents()
    End Sub

    ''' <summary>In the carrier list (frmTrasporti) that a document's Trasporti button opened: the first carrier opened
    ''' by double-click and applied to the document.</summary>
    Public Sub ApplicaPrimoVettore()
        Dim t = Application.OpenForms.OfType(Of MelneNix.frmTrasporti).First()
        t.GridTrasporti.CurrentCell = t.GridTrasporti.Rows(0).Cells(1)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t.GridTrasporti, {EventArgs.Empty})
        t.cmdApplica.PerformClick()
    End Sub

    ''' <summary>Pumps the message loop until the condition holds or the time runs out.</summary>
    Public Sub Attendi(condizione As Func(Of Boolean), Optional ms As Integer = 5000)
        Dim fine = Date.Now.AddMilliseconds(ms)
        Do While Not condizione() AndAlso Date.Now < fine
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the action and returns the texts of the MsgBox windows it opened, answering each with the given button.
    ''' </summary>
    Public Function Messaggi(azione As Action, Optional risposta As DialogResult = DialogResult.OK) As List(Of String)
        Dim testi As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                       testi.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                       f.DialogResult = risposta
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            azione()
            Attendi(Function() False, 100)
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return testi
    End Function

    ''' <summary>Runs the action with the program's outgoing mail ("PEC" settings) pointed at the SMTP sink
    ''' (stubs/smtpsink.py) on 127.0.0.1, and returns what the sink received; the settings are put back.</summary>
    Public Function PostaInviata(azione As Action) As String
        Dim libera As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libera.Start()
        Dim porta = CType(libera.LocalEndpoint, Net.IPEndPoint).Port
        libera.Stop()
        Dim radice = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(radice, "stubs", "smtpsink.py"))
            radice = IO.Path.GetDirectoryName(radice.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        Dim app = GetType(MelneNix.frmMain).Assembly.GetCustomAttribute(Of AssemblyProductAttribute)().Product
        Dim nomi = {"User", "Password", "Porta", "Server"}
        Dim prima = nomi.Select(Function(n) GetSetting(app, "PEC", n, "")).ToArray()
        Dim ricevuto As New Text.StringBuilder
        Dim pronto As New Threading.ManualResetEventSlim, arrivato As New Threading.ManualResetEventSlim
        Using sink = Process.Start(New ProcessStartInfo("python3", """" & IO.Path.Combine(radice, "stubs", "smtpsink.py") & """ " & porta) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            AddHandler sink.OutputDataReceived, Sub(o, e)
                                                    If e.Data Is Nothing Then Return
                                                    SyncLock ricevuto
                                                        ricevuto.AppendLine(e.Data)
                                                    End SyncLock
                                                    If e.Data.StartsWith("SMTP sink listening") Then pronto.Set()
                                                    If e.Data = "=== END" Then arrivato.Set()
                                                End Sub
            sink.BeginOutputReadLine()
            Try
                pronto.Wait(10000)
                Dim valori = {"agenzia@example.it", "x", CStr(porta), "127.0.0.1"}
                For i = 0 To 3
                    SaveSetting(app, "PEC", nomi(i), valori(i))
                Next
                azione()
                arrivato.Wait(10000)
            Finally
                For i = 0 To 3
                    SaveSetting(app, "PEC", nomi(i), prima(i))
                Next
                sink.Kill()
            End Try
        End Using
        SyncLock ricevuto
            Return ricevuto.ToString()
        End SyncLock
    End Function

End Module

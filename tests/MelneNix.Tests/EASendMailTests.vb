Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports EASendMail

''' <summary>The mail part (EASendMail): a message sent through SmtpClient.SendMail reaches the SMTP sink.</summary>
Public Class EASendMailTests

    <Fact>
    Public Sub SendMailConsegnaDestinatariOggettoEAllegato()
        ' The sink of stubs/ on a free port; it prints each message it receives.
        Dim libera As New Sockets.TcpListener(IPAddress.Loopback, 0)
        libera.Start()
        Dim porta = CType(libera.LocalEndpoint, IPEndPoint).Port
        libera.Stop()
        Dim radice = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the test output folder one parent at a time until a folder holding
        ' stubs/smtpsink.py is found. The trailing separator is trimmed first, because otherwise
        ' GetDirectoryName would return the same folder and the loop would not climb.
        Do Until File.Exists(Path.Combine(radice, "stubs", "smtpsink.py"))
            radice = Path.GetDirectoryName(radice.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        ' The script path is quoted so that spaces in it survive, and the port follows it as the
        ' script's argument. Standard output is redirected so that it can be read line by line
        ' through OutputDataReceived.
        Dim avvio As New ProcessStartInfo("python3", """" & Path.Combine(radice, "stubs", "smtpsink.py") & """ " & porta) With
            {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim ricevuto As New Text.StringBuilder
        ' pronto is set when the sink reports it is listening, and arrivato when it prints the
        ' "=== END" line that closes a received message.
        Dim pronto As New Threading.ManualResetEventSlim, arrivato As New Threading.ManualResetEventSlim

        Using sink = Process.Start(avvio)
            AddHandler sink.OutputDataReceived,
                Sub(s, e)
                    ' A Nothing Data arrives once the output stream closes, so it is not a line to
                    ' record.
                    If e.Data Is Nothing Then Return
                    ' The handler runs on a thread other than the test's, so the appends are
                    ' serialised with a lock.
                    SyncLock ricevuto
                        ricevuto.AppendLine(e.Data)
                    End SyncLock
                    If e.Data.StartsWith("SMTP sink listening") Then pronto.Set()
                    If e.Data = "=== END" Then arrivato.Set()
                End Sub
            ' Asynchronous reading must start before waiting on pronto; otherwise the handler
            ' never runs and the wait times out.
            sink.BeginOutputReadLine()
            Try
                Assert.True(pronto.Wait(10000), "the SMTP sink did not start")
                Dim allegato = Path.Combine(Path.GetTempPath(), "Preventivo-7-Rossi.pdf")
                File.WriteAllText(allegato, "%PDF-1.4 prova")

                ' As frmPreventivo.InvioEmail does, with the "PEC" settings pointing at the sink.
                Dim oMail As New SmtpMail("TryIt")
                oMail.Reset()
                oMail.From = New MailAddress("agenzia@example.it")
                ' The list ends with a comma, and the check below expects exactly two RCPT TO
                ' addresses, so the empty trailing entry must produce no recipient.
                oMail.To = New AddressCollection("mandante@example.it,cliente@example.it,")
                oMail.Subject = "Preventivo n.7 - Mandante - Cliente"
                oMail.TextBody = "In allegato si invia Preventivo"
                oMail.AddAttachment(allegato)
                Dim oServer As New SmtpServer("127.0.0.1")
                oServer.Protocol = ServerProtocol.Smtp
                oServer.User = "agenzia@example.it"
                oServer.Password = "segreta"
                oServer.Port = porta.ToString()
                oServer.ConnectType = SmtpConnectType.ConnectSSLAuto
                Dim smtp As New SmtpClient
                smtp.SendMail(oServer, oMail)

                Assert.True(arrivato.Wait(10000), "no message reached the sink")
                Dim testo = ricevuto.ToString()
                ' A single sink line carries the sender, every recipient and the AUTH user, so
                ' this one check covers the addresses and the login.
                Assert.Contains("=== MAIL FROM:<agenzia@example.it> RCPT TO:<mandante@example.it>,<cliente@example.it> AUTH:agenzia@example.it", testo)
                Assert.Contains("Subject: Preventivo n.7 - Mandante - Cliente", testo)
                ' The match ignores case, allows any parameters before filename, and accepts the
                ' name with or without quotes.
                Assert.Matches(New Regex("Content-Disposition: attachment;.*filename=""?Preventivo-7-Rossi\.pdf", RegexOptions.IgnoreCase), testo)
            Finally
                ' The sink is killed in Finally so that a failed assertion still stops the python
                ' process.
                sink.Kill()
            End Try
        End Using
    End Sub

End Class

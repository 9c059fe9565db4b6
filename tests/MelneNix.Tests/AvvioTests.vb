''' <summary>The start of the program: login and its checks, the loading window, the main window.</summary>
Public Class AvvioTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test and disposes it afterwards, so
    ''' ChiudiTutto runs after every test, including one whose asserts failed part way.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    ''' <summary>
    ''' Fills the login form with the given agency code, user and password and clicks Button1. It
    ''' returns what Messaggi yields for that click, which the tests compare with the expected
    ''' texts.
    ''' </summary>
    Private Function Accedi(codice As String, utente As String, password As String) As List(Of String)
        'Under the test runner the program's own config file is not read: point the admin server here.
        MelneNix.My.MySettings.Default("ServerAdmin") = "127.0.0.1"
        ' This is the My.Forms default instance, so repeated calls in one test reuse the same form
        ' until it is disposed.
        Dim f = MelneNix.My.MyProject.Forms.frmLogin
        f.Show()
        ' CheckBox1 is set on every call, so a value left by an earlier call on the reused form
        ' does not carry over.
        f.CheckBox1.Checked = False
        f.txtCodAge.Text = codice
        f.UsernameTextBox.Text = utente
        f.PasswordTextBox.Text = password
        Return Messaggi(Sub() f.Button1.PerformClick())
    End Function

    <Fact>
    Public Sub LoginRifiutaCredenzialiNonValide()
        ' Each call must yield exactly one text: a code containing a letter, an empty password, an
        ' unknown agency code, then a wrong password.
        Assert.Equal({"Codice agenzia non valido"}, Accedi("12a4", "admin", "admin"))
        Assert.Equal({"Inserire tutte le credenziali di accesso"}, Accedi("1001", "admin", ""))
        Assert.Equal({"Codice agenzia non trovato"}, Accedi("9999", "admin", "admin"))
        Assert.Equal({"Utente o Password non valida"}, Accedi("1001", "admin", "sbagliata"))
    End Sub

    <Fact>
    Public Sub LoginRifiutaAbbonamentoScaduto()
        ' The credentials are the same as those used for the wrong-password case. The test
        ' requires the suspension text, a hidden loading window and no 'Accesso' row in the log.
        Dim testi = Accedi("1001", "admin", "admin")
        Assert.Contains(testi, Function(t) t.Contains("Il tuo abbonamento è stato sospeso"))
        Assert.False(MelneNix.My.MyProject.Forms.frmAvvio.Visible)
        Assert.Equal(0L, CLng(Valore("select count(*) from log where Operazione='Accesso'")))
    End Sub

    <Fact>
    Public Sub AvvioCaricaTabelleEApreMenuSecondoOperatore()
        ' Rows from an earlier run are removed first, so the Contains and Single checks below meet
        ' one fresh row of each kind.
        Sql("delete from clienti where RagSoc like 'Test Avvio%'")
        Sql("delete from mandanti where RagSoc like 'Test Avvio%'")
        Sql("insert into clienti (RagSoc) values ('Test Avvio Cliente')")
        Sql("insert into mandanti (RagSoc) values ('Test Avvio Mandante')")
        ' tablinea is not cleaned beforehand, so the not-exists guard keeps this insert from
        ' adding a duplicate on every run.
        Sql("insert into tablinea (deslinea) select 'Test Avvio Linea' from dual where not exists (select 1 from tablinea where deslinea='Test Avvio Linea')")
        Sql("delete from listino where codicearticolo='TEST-AVVIO'")
        ' idman 99999 is the principal passed to CaricaTabellaArticoli further down, so this row
        ' is the only article expected there.
        Sql("insert into listino (codicearticolo, idman) values ('TEST-AVVIO', 99999)")

        ' With "O" the status bar must name the operator and the Utility menu must stay hidden.
        ' With "A", further down, both Utility and Anagrafiche are visible.
        Dim main = ApriProgramma("O")
        Assert.True(main.Visible)
        Assert.Equal("Accesso Operatore: Mario Rossi", main.ToolStripStatususer.Text)
        Assert.False(main.UtilityToolStripMenuItem.Visible)
        Assert.Contains(MelneNix.Module1.TabellaClienti.Rows.Cast(Of DataRow), Function(r) r("RagSoc") = "Test Avvio Cliente")
        Assert.Contains(MelneNix.Module1.TabellaMandanti.Rows.Cast(Of DataRow), Function(r) r("RagSoc") = "Test Avvio Mandante")
        Assert.Contains(MelneNix.Module1.TabellaStagioni.Rows.Cast(Of DataRow), Function(r) r("deslinea") = "Test Avvio Linea")
        'The price list row keeps its own article id and its principal.
        Dim art = MelneNix.Module1.TabellaListino.Select("codicearticolo='TEST-AVVIO'").Single()
        ' The expected idmag is read back from the database, since the insert leaves it to the
        ' table, and it is compared with the in-memory row alongside idman.
        Assert.Equal({CInt(Valore("select idmag from listino where codicearticolo='TEST-AVVIO'")), 99999}, {CInt(art("idmag")), CInt(art("idman"))})
        'The articles of one principal, loaded after a startup loader has left the bar full.
        Dim avvio As New MelneNix.frmAvvio
        ' The two loaders below are called directly on this instance while Timer1 is disabled.
        avvio.Timer1.Enabled = False
        avvio.CaricaTabellaCategoriaClienti()
        ' Filtering by principal 99999 must leave only TEST-AVVIO, with a perciva of 22.
        avvio.CaricaTabellaArticoli(99999)
        Assert.Equal({"TEST-AVVIO"}, MelneNix.Module1.TabellaArticoli.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("codicearticolo"))))
        Assert.Equal(22.0, CDbl(MelneNix.Module1.TabellaArticoli.Rows(0)("perciva")))
        avvio.Dispose()
        ' Forms are closed before the second login, so ApriProgramma("A") starts from a fresh main
        ' window.
        ChiudiTutto()

        main = ApriProgramma("A")
        Assert.True(main.UtilityToolStripMenuItem.Visible)
        Assert.True(main.AnagraficheToolStripMenuItem.Visible)
        ChiudiTutto()

        'An agent sees only his own clients, each once even when it has two principals with him.
        Dim cli = Valore("select codcli from clienti where RagSoc='Test Avvio Cliente'")
        ' The agent's client links are reset. Then two links are added for the same client under
        ' principals 1 and 2, with @p0 bound to the same code both times.
        Sql("delete from mand_cli where CodAge=77")
        Sql("insert into mand_cli (codman, codcli, CodAge) values (1, @p0, 77), (2, @p0, 77)", cli)
        ' The second argument is the agent code 77. The client table must list the test client
        ' exactly once, even though it has two links.
        main = ApriProgramma("Ag", 77)
        Assert.Equal({"Test Avvio Cliente"}, MelneNix.Module1.TabellaClienti.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("RagSoc"))))
    End Sub

End Class

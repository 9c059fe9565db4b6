Imports System.Reflection

''' <summary>Tables and utilities: banks, zones, shipping, channels, seasons, properties, municipalities, log,
''' attachments, client files on FTP, data changes. Forms are opened from frmMain's menu.</summary>
Public Class TabelleTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test and disposes it afterwards, so
    ''' ChiudiTutto runs after every test in this class.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    'From its entry in the main window's menu (the messages on opening are answered).
    Private Function Apri(Of T As Form)(voce As Func(Of MelneNix.frmMain, ToolStripMenuItem)) As T
        ' The menu item chosen by voce is clicked inside Messaggi so that message boxes raised
        ' while the form loads are collected. The form returned is the last open one of type T, so
        ' a fresh instance is picked even when an older one is still open.
        Dim main = ApriProgramma()
        Messaggi(Sub() voce(main).PerformClick())
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>
    ''' Raises an event the way the control itself would, by invoking its On&lt;nome&gt; method
    ''' through reflection. The one-parameter filter picks the overload that takes the event args.
    ''' First throws when no such method exists, so nome is the bare event name. Handlers wired to
    ''' the event then run as after a real user action.
    ''' </summary>
    Private Shared Sub Evento(c As Control, nome As String, e As EventArgs)
        Dim m = c.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
            First(Function(x) x.Name = "On" & nome AndAlso x.GetParameters().Length = 1)
        m.Invoke(c, {e})
    End Sub

    'Double-click on the grid row whose column col holds testo.
    Private Shared Sub DoppioClic(g As DataGridView, col As Integer, testo As String)
        ' First throws when no row holds testo, so a missing row fails the test here instead of
        ' double-clicking the wrong row.
        Dim r = g.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(col).Value) = testo)
        ' CurrentCell moves the focus to the row. ClearSelection followed by Selected makes it the
        ' only selected row, so a handler reading either the current row or the selected rows sees
        ' the same one.
        g.CurrentCell = r.Cells(col)
        g.ClearSelection()
        r.Selected = True
        Evento(g, "DoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Reads column col of every row as text, in display order; Assert.Equal on the result
    ''' therefore also checks the order.
    ''' </summary>
    Private Shared Function Colonna(g As DataGridView, col As Integer) As List(Of String)
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(col).Value)).ToList()
    End Function

    ''' <summary>
    ''' Converts the scalar from Valore to Long so counts compare with literals such as 1L.
    ''' </summary>
    Private Shared Function Conta(sql As String, ParamArray v() As Object) As Long
        Return CLng(Valore(sql, v))
    End Function

    <Fact>
    Public Sub ZoneNuovaSalvaApriModificaElimina()
        ' Test rows from earlier runs are removed, then one known row is seeded, so the grid
        ' already lists it when the form opens.
        Sql("delete from tabzone where deszon like 'Prova%'")
        Sql("insert into tabzone (deszon) values ('Prova Zona Base')")
        ' Column 2 of the zone grid holds the description.
        Dim f = Apri(Of MelneNix.frmZone)(Function(m) m.ZoneToolStripMenuItem)
        Assert.Contains("Prova Zona Base", Colonna(f.GridSpedizioni, 2))

        f.cmdNuovo.PerformClick()
        f.txtDescrizioneSped.Text = "Prova Zona Nord"
        ' Messaggi returns the texts of the message boxes shown during the click; exactly one
        ' confirmation is expected.
        Assert.Equal({"OK - Zona Salvata."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Assert.Equal(1L, Conta("select count(*) from tabzone where deszon='Prova Zona Nord'"))
        Assert.Contains("Prova Zona Nord", Colonna(f.GridSpedizioni, 2))

        'Open a row, change it: the same row is updated.
        DoppioClic(f.GridSpedizioni, 2, "Prova Zona Nord")
        ' The id is read from the database and compared with txtIDSped, which proves the
        ' double-click loaded the clicked row into the form.
        Dim id = Valore("select codzon from tabzone where deszon='Prova Zona Nord'")
        Assert.Equal(CStr(id), f.txtIDSped.Text)
        f.cmdModifica.PerformClick()
        f.txtDescrizioneSped.Text = "Prova Zona Nord Est"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal("Prova Zona Nord Est", Valore("select deszon from tabzone where codzon=@p0", id))

        'A new row after opening one does not overwrite it.
        DoppioClic(f.GridSpedizioni, 2, "Prova Zona Nord Est")
        f.cmdNuovo.PerformClick()
        f.txtDescrizioneSped.Text = "Prova Zona Sud"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        ' The opened row keeps its text, so cmdNuovo must drop the remembered id and make the save
        ' insert a row.
        Assert.Equal("Prova Zona Nord Est", Valore("select deszon from tabzone where codzon=@p0", id))
        Assert.Equal(1L, Conta("select count(*) from tabzone where deszon='Prova Zona Sud'"))

        DoppioClic(f.GridSpedizioni, 2, "Prova Zona Sud")
        ' Delete first asks for confirmation, which DialogResult.Yes answers; the second text is
        ' the outcome message.
        Assert.Equal({"Sei Sicuro di cancellare la riga selezionata ?", "OK - Zona Cancellata."},
                     Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        Assert.Equal(0L, Conta("select count(*) from tabzone where deszon='Prova Zona Sud'"))
    End Sub

    <Fact>
    Public Sub ZoneSenzaDescrizioneOSenzaRiga()
        ' The base row is inserted only when absent, so the test runs whatever earlier tests left
        ' behind; dual gives the insert-select a one-row source.
        Sql("insert into tabzone (deszon) select 'Prova Zona Base' from dual where not exists (select 1 from tabzone where deszon='Prova Zona Base')")
        Dim f = Apri(Of MelneNix.frmZone)(Function(m) m.ZoneToolStripMenuItem)
        f.cmdNuovo.PerformClick()
        Assert.Equal({"Inserire almeno la descrizione !"}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        ' Enabling the button directly reaches the handler's own check for a missing row, which
        ' answers by asking for one.
        f.cmdElimina.Enabled = True
        Assert.Equal({"Selezionare la riga"}, Messaggi(Sub() f.cmdElimina.PerformClick()))
    End Sub

    <Fact>
    Public Sub SpedizioniNuovaApriEliminaNonSovrascrive()
        Sql("delete from tabspedi where dessped like 'Prova%'")
        Sql("insert into tabspedi (dessped) values ('Prova Corriere')")
        Dim f = Apri(Of MelneNix.frmSpedizioni)(Function(m) m.SpedizioniToolStripMenuItem)
        DoppioClic(f.GridSpedizioni, 2, "Prova Corriere")
        f.cmdNuovo.PerformClick()
        f.txtDescrizioneSped.Text = "Prova Posta"
        Assert.Equal({"OK - Spedizione Salvata."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Assert.Equal(2L, Conta("select count(*) from tabspedi where dessped in ('Prova Corriere','Prova Posta')"))
        ' The save also adds the row to the shared TabellaSpedizioni in Module1, where column 1 is
        ' the description.
        Assert.Contains(MelneNix.Module1.TabellaSpedizioni.Rows.Cast(Of DataRow), Function(r) CStr(r(1)) = "Prova Posta")

        ' No cmdModifica is clicked here: the double-click alone lets Salva update the opened row.
        ' The final count of 0 for 'Prova Posta%' would be 1 if this save had inserted instead.
        DoppioClic(f.GridSpedizioni, 2, "Prova Posta")
        f.txtDescrizioneSped.Text = "Prova Posta Prioritaria"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        DoppioClic(f.GridSpedizioni, 2, "Prova Posta Prioritaria")
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, Conta("select count(*) from tabspedi where dessped like 'Prova Posta%'"))
        ' The grid is reloaded after the delete.
        Assert.DoesNotContain("Prova Posta Prioritaria", Colonna(f.GridSpedizioni, 2))
    End Sub

    'A double-click on the grid of an empty table opens nothing and does not fail.
    <Fact>
    Public Sub TabelleVuoteDoppioClic()
        ' Every row of the six tables is deleted, not only test rows, which is why the other tests
        ' seed their own data.
        Sql("delete from tabspedi") : Sql("delete from tabzone") : Sql("delete from tablinea")
        Sql("delete from canalidistributivi") : Sql("delete from tabbanche") : Sql("delete from tabfornitori")
        Dim main = ApriProgramma()
        ' Each pair is a menu item and the name of the grid on the form it opens; three forms use
        ' the name GridSpedizioni and two use GridOperatori.
        For Each v In {(main.SpedizioniToolStripMenuItem, "GridSpedizioni"), (main.ZoneToolStripMenuItem, "GridSpedizioni"), (main.StagioniLineeOrdiniToolStripMenuItem, "GridSpedizioni"),
                       (main.CanaleDistributivoToolStripMenuItem, "GridOperatori"), (main.BancheToolStripMenuItem, "GridBanche"), (main.FornitoriToolStripMenuItem, "GridOperatori")}
            Messaggi(Sub() v.Item1.PerformClick())
            ' The form just opened is the last open form whose MdiParent is the main window. Its
            ' grid is found by name, searching nested controls too.
            Dim g = Application.OpenForms.Cast(Of Form).Last(Function(x) x.MdiParent Is main).Controls.Find(v.Item2, True)(0)
            ' Wrapped in Messaggi so that any message box is answered instead of blocking; the
            ' test passes as long as no exception escapes.
            Messaggi(Sub() Evento(g, "DoubleClick", EventArgs.Empty))
        Next
    End Sub

    <Fact>
    Public Sub StagioniLineeNuovaModificaElimina()
        Sql("delete from tablinea where deslinea like 'Prova%'")
        Sql("insert into tablinea (deslinea) values ('Prova Estate')")
        Dim f = Apri(Of MelneNix.frmStagioniLinee)(Function(m) m.StagioniLineeOrdiniToolStripMenuItem)
        DoppioClic(f.GridSpedizioni, 2, "Prova Estate")
        f.cmdNuovo.PerformClick()
        f.txtDescrizioneSped.Text = "Prova Inverno"
        Assert.Equal({"OK - Stagione/Linea Salvata."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        ' Prova Estate still exists, so the new season did not overwrite the opened row.
        Assert.Equal(1L, Conta("select count(*) from tablinea where deslinea='Prova Estate'"))
        DoppioClic(f.GridSpedizioni, 2, "Prova Inverno")
        f.cmdModifica.PerformClick()
        f.txtDescrizioneSped.Text = "Prova Inverno 2027"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal(1L, Conta("select count(*) from tablinea where deslinea='Prova Inverno 2027'"))
        DoppioClic(f.GridSpedizioni, 2, "Prova Inverno 2027")
        Assert.Equal({"Sei Sicuro di cancellare la riga selezionata ?", "OK - Stagione Cancellata."},
                     Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        Assert.Equal(0L, Conta("select count(*) from tablinea where deslinea like 'Prova Inverno%'"))
    End Sub

    <Fact>
    Public Sub CanaliNuovoApriModificaElimina()
        ' No row is seeded. The channel starts from Nuovo, and column 1 of GridOperatori holds its
        ' name.
        Sql("delete from canalidistributivi where canale like 'Prova%'")
        Dim f = Apri(Of MelneNix.FrmCanaliDistributivi)(Function(m) m.CanaleDistributivoToolStripMenuItem)
        f.cmdNuovo.PerformClick()
        f.txtNome.Text = "Prova GDO"
        Assert.Equal({"OK - Canale Distributivo Salvato."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Assert.Contains("Prova GDO", Colonna(f.GridOperatori, 1))
        DoppioClic(f.GridOperatori, 1, "Prova GDO")
        f.cmdModifica.PerformClick()
        f.txtNome.Text = "Prova Grande Distribuzione"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal(1L, Conta("select count(*) from canalidistributivi where canale='Prova Grande Distribuzione'"))
        Assert.Equal(0L, Conta("select count(*) from canalidistributivi where canale='Prova GDO'"))
        DoppioClic(f.GridOperatori, 1, "Prova Grande Distribuzione")
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, Conta("select count(*) from canalidistributivi where canale like 'Prova%'"))
        'Elimina again, with no row opened: it asks for a row.
        Assert.Equal({"Selezionare la riga"}, Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
    End Sub

    ''' <summary>
    ''' One form, frmProprieta, serves three menu items, each writing its own table with a
    ''' descrizione column. attivo only chooses which item to click.
    ''' </summary>
    <Theory>
    <InlineData("Proprieta", "tabproprieta")>
    <InlineData("VociBilancio", "tabvocibilancio")>
    <InlineData("Fornitori", "tabfornitori")>
    Public Sub ProprietaSalvaCommitApreElimina(attivo As String, tabella As String)
        ' A table name cannot be passed as a parameter, so it is concatenated from the InlineData
        ' values.
        Sql("delete from " & tabella & " where descrizione like 'Prova%'")
        Sql("insert into " & tabella & " (descrizione) values ('Prova Prima')")
        Dim f = Apri(Of MelneNix.frmProprieta)(Function(m) If(attivo = "Proprieta", m.ProprietàToolStripMenuItem, If(attivo = "Fornitori", m.FornitoriToolStripMenuItem, m.VociBilancioToolStripMenuItem)))
        f.cmdNuovo.PerformClick()
        ' The description is typed into the combo box cbProprieta, not into a text box.
        f.cbProprieta.Text = "Prova Seconda"
        Assert.Equal({"OK - Salvataggio eseguito con successo."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        'Committed: another connection sees it.
        Assert.Equal(1L, Conta("select count(*) from " & tabella & " where descrizione='Prova Seconda'"))

        'Open a row, change it; then Nuovo + Salva adds a row instead of overwriting the opened one.
        DoppioClic(f.GridOperatori, 1, "Prova Prima")
        f.cmdModifica.PerformClick()
        f.cbProprieta.Text = "Prova Prima bis"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        f.cmdNuovo.PerformClick()
        f.cbProprieta.Text = "Prova Terza"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        ' Three rows prove both that the edit renamed Prova Prima and that the later Nuovo
        ' inserted a row instead of overwriting the opened one.
        Assert.Equal(3L, Conta("select count(*) from " & tabella & " where descrizione in ('Prova Prima bis','Prova Seconda','Prova Terza')"))

        DoppioClic(f.GridOperatori, 1, "Prova Terza")
        Assert.Equal({"Sei Sicuro di cancellare la riga selezionata ?", "OK - Operazione eseguita."},
                     Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        Assert.Equal(0L, Conta("select count(*) from " & tabella & " where descrizione='Prova Terza'"))
        f.cmdNuovo.PerformClick()
        ' An empty description is refused with the same text the zones form uses.
        f.cbProprieta.Text = ""
        Assert.Equal({"Inserire almeno la descrizione !"}, Messaggi(Sub() f.cmdSalva.PerformClick()))
    End Sub

    <Fact>
    Public Sub ComuniCercaMentreScrivi()
        Sql("delete from codici where Comune like 'Prova%'")
        ' The two Alfa names share a prefix; Alfaro is the only one in QY; only Beta's postal code
        ' starts with 992.
        Sql("insert into codici (Comune, Provincia, Cap, COD_COMUNE) values ('Prova Alfa','QX','99101','Z901'),('Prova Alfaro','QY','99102','Z902'),('Prova Beta','QX','99201','Z903')")
        Dim f = Apri(Of MelneNix.frmComuni)(Function(m) m.MotiviRinvioToolStripMenuItem)
        ' Setting Text fires TextChanged, which filters the grid while typing, with no button.
        ' Messaggi collects any message box the filter shows.
        Messaggi(Sub() f.txtCerca.Text = "Prova Alfa")
        ' 'Prova Alfa' also returns Alfaro, so the name filter is not an exact match.
        Assert.Equal({"Prova Alfa", "Prova Alfaro"}, Colonna(f.GridOperatori, 1))
        ' The province filter combines with the name filter that is still set, leaving only
        ' Alfaro.
        Messaggi(Sub() f.txtCerca2.Text = "QY")
        Assert.Equal({"Prova Alfaro"}, Colonna(f.GridOperatori, 1))
        Messaggi(Sub() f.txtCerca.Text = "")
        Messaggi(Sub() f.txtCerca2.Text = "")
        ' With the other two boxes cleared, only the postal-code filter is left; '992' matches
        ' 99201 alone.
        Messaggi(Sub() f.txtCerca3.Text = "992")
        Assert.Equal({"Prova Beta"}, Colonna(f.GridOperatori, 1))
        ' '9929' matches no code, and the form reports this with a message box.
        Assert.Equal({"Nessuna corrispondenza trovata"}, Messaggi(Sub() f.txtCerca3.Text = "9929"))
    End Sub

    <Fact>
    Public Sub LogUltimiAccessiPrimaIPiuRecenti()
        Sql("delete from log where Operazione like 'Prova%'")
        ' Both rows are dated one and two days ahead so they sort above any real entry, and the
        ' later one must come first.
        Sql("insert into log (IDOpe, Username, Operazione, data) values (1,'prova','Prova prima', now() + interval 1 day), (1,'prova','Prova dopo', now() + interval 2 day)")
        Try
            Dim f = Apri(Of MelneNix.frmLog)(Function(m) m.LOGAccessiToolStripMenuItem)
            ' Only the top two rows are compared; column 2 holds the operation text.
            Assert.Equal({"Prova dopo", "Prova prima"}, Colonna(f.GridDettagli, 2).Take(2))
            ' The grid shows at most 100 rows, however many the log holds.
            Assert.True(f.GridDettagli.Rows.Count <= 100)
        Finally
            ' The rows are deleted in Finally because their future dates would otherwise keep them
            ' at the top of the log for other tests.
            Sql("delete from log where Operazione like 'Prova%'")
        End Try
    End Sub

    <Fact>
    Public Sub InfoSwNoteDiRilascio()
        Dim f = Apri(Of MelneNix.frmInfoSw)(Function(m) m.ControlloAggiornamentiToolStripMenuItem1)
        ' The release notes open with the newest entry and keep the older ones further down.
        Assert.StartsWith("1.0.2024.84 (26-02-2024)", f.TextBox1.Text)
        Assert.Contains("1.0.2023.54 (30-06-2023)", f.TextBox1.Text)
        ' Button1 closes the form, and a form shown modelessly is disposed on Close, which
        ' IsDisposed confirms.
        f.Button1.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
    'Runs the action, choosing percorso in the file dialog it opens; returns the MsgBox texts.
    Private Shared Function ConDialogo(d As FileDialog, percorso As String, azione As Action) As List(Of String)
        ' campo reads a private FileDialog field by name through reflection. form,
        ' fileNameComboBox and openSaveButton are internals of the runtime's Windows Forms dialog,
        ' not public members.
        Dim campo = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
        ' A Windows Forms timer is used because the dialog's modal loop still dispatches messages,
        ' so Tick runs while the dialog is open.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim fm As Form = campo("form")
                               ' The dialog's form field can be set before the dialog shows, so
                               ' the handler waits for Visible. Stopping the timer first keeps a
                               ' second tick from clicking again.
                               If fm IsNot Nothing AndAlso fm.Visible Then
                                   t.Stop()
                                   ' Typing the path and pressing the open button closes the
                                   ' dialog with that file chosen, as a user would.
                                   CType(campo("fileNameComboBox"), ComboBox).Text = percorso
                                   CType(campo("openSaveButton"), Button).PerformClick()
                               End If
                           End Sub
        t.Start()
        Try
            ' The action opens the dialog modally; the texts returned are those of the message
            ' boxes shown after the file was picked.
            Return Messaggi(azione)
        Finally
            ' The timer is disposed even when the action throws, so it cannot fire into a later
            ' dialog.
            t.Dispose()
        End Try
    End Function

    Private Shared Function Trascina(c As Control, ParamArray files() As String) As List(Of String)
        ' The data carries what a file manager's drop carries: the FileDrop format holding an
        ' array of full paths.
        Dim d As New DataObject(DataFormats.FileDrop, files)
        ' DragDrop is raised directly, without DragEnter first; Copy is both the allowed and the
        ' chosen effect.
        Return Messaggi(Sub() Evento(c, "DragDrop", New DragEventArgs(d, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)))
    End Function

    ''' <summary>
    ''' Writes byte_ zero bytes, because New Byte(byte_ - 1) has byte_ elements; 200000 gives a
    ''' 200000-byte file. Only the name and the size matter to the forms under test.
    ''' </summary>
    Private Shared Function FileProva(nome As String, Optional byte_ As Integer = 100) As String
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "provafile")
        ' CreateDirectory does nothing when the folder already exists, so repeated calls are
        ' harmless.
        IO.Directory.CreateDirectory(dir)
        Dim p = IO.Path.Combine(dir, nome)
        IO.File.WriteAllBytes(p, New Byte(byte_ - 1) {})
        Return p
    End Function

    <Fact>
    Public Sub AllegatiAggiungeTrascinaElencaApreElimina()
        ' The seeded attachment's path does not exist, so opening it later must end in a message.
        Sql("delete from allegati where allegato like 'prova%'")
        Sql("insert into allegati (data, allegato, path, idincasso) values ('2020-01-02','prova_vecchio.pdf','/nessuno/prova_vecchio.pdf',0)")
        Dim main = ApriProgramma()
        Dim f As New MelneNix.frmAllegati   'the menu opens it modally (ShowDialog, MenuTests); modeless here so that the test can drive it
        ' Show runs inside Messaggi so any message box raised while the form loads is answered.
        Messaggi(Sub() f.Show())

        'Dropped on the text box (which both drop areas also handle): added once.
        Dim pdf = FileProva("prova_trascinato.pdf")
        ' An empty list means the drop raised no message; the stored row records the full path and
        ' today's date.
        Assert.Empty(Trascina(f.txtFile, pdf))
        Assert.Equal(1L, Conta("select count(*) from allegati where allegato='prova_trascinato.pdf' and path=@p0 and data=curdate()", pdf))
        ' DataGridView1 lists what was just added, with the new file in its first row.
        Assert.Equal("prova_trascinato.pdf", CStr(f.DataGridView1.Rows(0).Cells(1).Value))
        ' A .txt file is refused by its extension; the drop on GroupBox1 shows the group box runs
        ' the same check as the text box.
        Assert.Equal({"File non valido (solo pdf, jpg, png)"}, Trascina(f.GroupBox1, FileProva("prova_testo.txt")))

        Dim jpg = FileProva("prova_dialogo.jpg")
        ' cmdAllega opens OpenFileDialog1, and ConDialogo picks the jpg in it.
        ConDialogo(f.OpenFileDialog1, jpg, Sub() f.cmdAllega.PerformClick())
        Assert.Equal(1L, Conta("select count(*) from allegati where allegato='prova_dialogo.jpg' and path=@p0", jpg))

        'List: newest first.
        Messaggi(Sub() f.cmdCerca.PerformClick())
        ' Only test rows are kept, in grid order, skipping empty cells before StartsWith; the
        ' oldest seeded row coming last shows the list is sorted newest first.
        Dim nomi = Colonna(f.DataGridView2, 2).Where(Function(n) n IsNot Nothing AndAlso n.StartsWith("prova")).ToList()
        Assert.Equal("prova_vecchio.pdf", nomi.Last())

        'Open: the link column opens the path of the row.
        Dim r = f.DataGridView2.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(2).Value) = "prova_vecchio.pdf")
        ' Column 3 is the link column. Clicking it tries to open the stored path, which is
        ' missing, so the form reports it.
        Assert.Equal({"Impossibile trovare il file"}, Messaggi(Sub() Evento(f.DataGridView2, "CellContentClick", New DataGridViewCellEventArgs(3, r.Index))))

        DoppioClic(f.DataGridView2, 2, "prova_vecchio.pdf")
        ' The row opened by the double-click is deleted after the Yes answer.
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, Conta("select count(*) from allegati where allegato='prova_vecchio.pdf'"))
        'Double-click on a file's name (the cell alone is selected): Elimina deletes that file's row.
        f.DataGridView2.CurrentCell = f.DataGridView2.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(2).Value) = "prova_dialogo.jpg").Cells(2)
        Evento(f.DataGridView2, "DoubleClick", EventArgs.Empty)
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, Conta("select count(*) from allegati where allegato='prova_dialogo.jpg'"))
    End Sub

    <Fact>
    Public Sub AllegatiClientiSuServerFtp()
        ' A fresh tree serves as the FTP root. allegati/4242 matches the client id used below and
        ' holds one existing file.
        Dim radice = IO.Path.Combine(IO.Path.GetTempPath(), "provaftp")
        If IO.Directory.Exists(radice) Then IO.Directory.Delete(radice, True)
        IO.Directory.CreateDirectory(IO.Path.Combine(radice, "allegati", "4242"))
        IO.File.WriteAllText(IO.Path.Combine(radice, "allegati", "4242", "prova_presente.pdf"), "x")
        Dim script = IO.Path.Combine(IO.Path.GetTempPath(), "provaftp.py")
        ' A small pyftpdlib server script is written out; it serves the folder given as its first
        ' argument, with full permissions for one user.
        IO.File.WriteAllText(script, String.Join(vbLf,
            "import sys",
            "from pyftpdlib.authorizers import DummyAuthorizer",
            "from pyftpdlib.handlers import FTPHandler",
            "from pyftpdlib.servers import FTPServer",
            "a = DummyAuthorizer()",
            "a.add_user('<FTP_USER>', '<FTP_PASSWORD>', sys.argv[1], perm='elradfmwMT')",
            "FTPHandler.authorizer = a",
            "FTPServer(('127.0.0.1', 2121), FTPHandler).serve_forever()"))
        ' Both paths are quoted so that spaces in the temp folder still pass as single arguments;
        ' UseShellExecute False starts python directly.
        Dim srv = Process.Start(New ProcessStartInfo("/usr/bin/python3", """" & script & """ """ & radice & """") With {.UseShellExecute = False})
        Try
            ' The probe returns True once a TCP connection to the server's port opens and False on
            ' any failure. Attendi repeats it, with 10000 as its limit, so the form is not used
            ' before the server listens.
            Attendi(Function()
                        Try
                            Using c As New Net.Sockets.TcpClient("127.0.0.1", 2121)
                                Return True
                            End Using
                        Catch
                            Return False
                        End Try
                    End Function, 10000)
            ' The setting points the form at the test server, and Module1.PathFtpAllegati is
            ' emptied with it.
            MelneNix.My.MySettings.Default("PathFtpAllegati") = "127.0.0.1:2121/allegati"
            MelneNix.Module1.PathFtpAllegati = ""

            'As frmMandanti opens it: default instance, client id, then the list.
            Dim main = ApriProgramma()
            Dim f = MelneNix.My.MyProject.Forms.frmAllegatiClienti
            f.MdiParent = main
            f.Show()
            ' IDCliente is set before CaricaFile, which takes the agency code and the client whose
            ' folder is listed.
            f.IDCliente = 4242
            f.CaricaFile(MelneNix.Module1.CodiceAgenzia, 4242)
            ' Rows with empty names are ignored, leaving the one seeded file.
            Assert.Equal({"prova_presente.pdf"}, Colonna(f.DataGridView1, 0).Where(Function(n) n <> "").ToArray())

            Dim pdf = FileProva("prova_caricato.pdf", 200000)
            Assert.Equal({"file inserito correttamente"}, Trascina(f.GroupBox1, pdf))
            Assert.True(IO.File.Exists(IO.Path.Combine(radice, "allegati", "4242", "prova_caricato.pdf")))
            Assert.Equal({"Il file supera la dimensione massima consentita"}, Trascina(f.GroupBox1, FileProva("prova_grande.pdf", 200001)))
            ' Drops on this form accept PDF only, unlike frmAllegati, which also takes jpg and
            ' png.
            Assert.Equal({"Sono ammessi solo file PDF"}, Trascina(f.txtFile, FileProva("prova_testo.txt")))

            Dim doc = FileProva("prova_sfogliato.doc")
            ' A .doc file chosen through Button5's dialog is uploaded, so the PDF-only rule
            ' applies to drops and not to browsing.
            ConDialogo(f.OpenFileDialog1, doc, Sub() f.Button5.PerformClick())
            Assert.True(IO.File.Exists(IO.Path.Combine(radice, "allegati", "4242", "prova_sfogliato.doc")))

            'Cancella deletes the chosen file on the server.
            Dim r = f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(0).Value) = "prova_presente.pdf")
            ' Only this row is selected when Button4 runs, and the Yes answers its confirmation.
            f.DataGridView1.ClearSelection()
            r.Selected = True
            Messaggi(Sub() f.Button4.PerformClick(), DialogResult.Yes)
            Assert.False(IO.File.Exists(IO.Path.Combine(radice, "allegati", "4242", "prova_presente.pdf")))
            ' The list is reloaded from the server after the delete.
            Assert.DoesNotContain("prova_presente.pdf", Colonna(f.DataGridView1, 0))

            ' Only Visible is checked after Button1 is clicked.
            f.Button1.PerformClick()
            Assert.False(f.Visible)
        Finally
            ' The server process is killed in Finally, so it never outlives the test, even when an
            ' assertion fails.
            srv.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub VariazioniProvvigioniIvaAumentiDuplicatiPulizia()
        ' Cards and articles from earlier runs are deleted before the principals they point to.
        Sql("delete from mand_cli where codman in (select codman from mandanti where RagSoc like 'Prova%')")
        Sql("delete from listino where codicearticolo like 'TAB-%' or descrizione like 'TAB-%'")
        Sql("delete from mandanti where RagSoc like 'Prova%'")
        Sql("insert into mandanti (RagSoc) values ('Prova Mandante'), ('Prova Altra')")
        Dim m1 = CStr(Valore("select codman from mandanti where RagSoc='Prova Mandante'"))
        Dim m2 = CStr(Valore("select codman from mandanti where RagSoc='Prova Altra'"))
        'Cards left by other tests on the same principal codes (AvvioTests uses codes 1 and 2).
        Sql("delete from mand_cli where codman in (@p0, @p1)", m1, m2)
        ' m1 gets two cards and m2 gets one, all at 1% commission, so the update can be checked
        ' per principal.
        Sql("insert into mand_cli (codman, codcli, CodAge, clipercaz) values (@p0, 1, 1, 1), (@p0, 2, 1, 1), (@p1, 1, 1, 1)", m1, m2)
        ' TAB-A is in family TAB-F with list prices 12.5, 30, 20 and 40; TAB-B is in TAB-G.
        ' TAB-DUP exists once under each principal, which makes a duplicate code.
        Sql("insert into listino (codicearticolo, idman, Famiglia, listinoass, listinoriv, listinocli, listinopub, perciva) values " &
            "('TAB-A', @p0, 'TAB-F', 12.5, 30, 20, 40, 22), ('TAB-B', @p0, 'TAB-G', 10, 10, 10, 10, 22), ('TAB-DUP', @p0, 'TAB-G', 1, 1, 1, 1, 22), ('TAB-DUP', @p1, 'TAB-G', 1, 1, 1, 1, 22)", m1, m2)
        'An article without a code, as frmImportExcel stores a sheet row whose code cell is empty.
        Sql("insert into listino (codicearticolo, descrizione, idman, Famiglia, listinoass) values (null, 'TAB-SENZACODICE', @p0, 'TAB-F', 5)", m1)
        Dim f = Apri(Of MelneNix.frmVariazioni)(Function(m) m.AzzeraIndiciTabelleToolStripMenuItem)

        'Commission % on one principal's cards only.
        Assert.Equal({"Selezionare la mandante"}, Messaggi(Sub() f.cmdApplica.PerformClick()))
        ' Button1 loads m1's current values, so TextBox21 shows the 1 seeded as clipercaz.
        f.cbMandante.SelectedValue = m1
        Messaggi(Sub() f.Button1.PerformClick())
        Assert.Equal("1", f.TextBox21.Text)
        f.TextBox21.Text = "5,5" : f.TextBox22.Text = "3" : f.TextBox23.Text = ""
        Assert.Equal({"OK - Schede Mandante_Cliente aggiornate."}, Messaggi(Sub() f.cmdApplica.PerformClick()))
        Assert.Equal(2L, Conta("select count(*) from mand_cli where codman=@p0 and clipercaz=5.5 and clipercag=3 and clipercag1=0", m1))
        ' m2's card keeps 1%, so only the chosen principal's cards change.
        Assert.Equal(1L, Conta("select count(*) from mand_cli where codman=@p0 and clipercaz=1", m2))

        'VAT of one principal's price list.
        f.cbMandante1.SelectedValue = m2
        f.TextBox5.Text = "10"
        Assert.Equal({"OK - Listino aggiornato."}, Messaggi(Sub() f.cmdApplica1.PerformClick()))
        ' Only m2's article gets 10% VAT; m1's articles keep 22.
        Assert.Equal(1L, Conta("select count(*) from listino where idman=@p0 and perciva=10", m2))
        Assert.Equal(0L, Conta("select count(*) from listino where idman=@p0 and perciva=10", m1))

        'Raise listino 1 and 3 by 10% for one family.
        Assert.Equal({"ATTENZIONE - Devi specificare un valore percentuale."}, Messaggi(Sub() f.cmdOKAumento.PerformClick()))
        f.cbMandante2.SelectedValue = m1
        ' Choosing the principal fills cbFamiglia with its families.
        Assert.Contains("TAB-F", f.cbFamiglia.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        f.cbFamiglia.Text = "TAB-F"
        f.TextBox3.Text = "10"
        ' Boxes 1 and 3 select listinoass and listinocli; boxes 2 and 4 leave listinoriv and
        ' listinopub alone.
        f.CheckBox1.Checked = True : f.CheckBox2.Checked = False : f.CheckBox3.Checked = True : f.CheckBox4.Checked = False
        Assert.Equal({"Operazione completata"}, Messaggi(Sub() f.cmdOKAumento.PerformClick()))
        ' 12.5 plus 10% is 13.75 and 20 plus 10% is 22, while 30 and 40 are untouched.
        Assert.Equal(1L, Conta("select count(*) from listino where codicearticolo='TAB-A' and listinoass=13.75 and listinoriv=30 and listinocli=22 and listinopub=40"))
        ' TAB-B is in family TAB-G, so it keeps 10.
        Assert.Equal(1L, Conta("select count(*) from listino where codicearticolo='TAB-B' and listinoass=10"))
        ' The article without a code, also in TAB-F, goes from 5 to 5.5, so the update selects by
        ' principal and family, not by code.
        Assert.Equal(1L, Conta("select count(*) from listino where descrizione='TAB-SENZACODICE' and listinoass=5.5"))

        '"Non considerare la confezione" on the chosen principal's articles only.
        Assert.Equal({"OK - Listino aggiornato."}, Messaggi(Sub() f.Button5.PerformClick()))
        ' All four of m1's articles are marked -1: TAB-A, TAB-B, its TAB-DUP and the one without a
        ' code.
        Assert.Equal(4L, Conta("select count(*) from listino where idman=@p0 and datalistino2=-1", m1))
        Assert.Equal(0L, Conta("select count(*) from listino where idman=@p0 and datalistino2=-1", m2))

        'Duplicate article codes, also of a principal deleted with its articles left (frmMandanti's Elimina).
        Sql("insert into mandanti (RagSoc) values ('Prova Cancellata')")
        Dim m3 = CStr(Valore("select codman from mandanti where RagSoc='Prova Cancellata'"))
        ' The principal is deleted after its two TAB-ORF articles are added, which leaves them
        ' without an owner.
        Sql("insert into listino (codicearticolo, idman) values ('TAB-ORF', @p0), ('TAB-ORF', @p0)", m3)
        Sql("delete from mandanti where codman=@p0", m3)
        ' Button6 fills lista with duplicated codes. Column 3 holds the count, 2 for TAB-DUP, and
        ' column 4 is blank for TAB-ORF, whose principal row is gone.
        f.Button6.PerformClick()
        Assert.Contains(f.lista.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = "TAB-DUP" AndAlso CStr(r.Cells(3).Value) = "2")
        Assert.Contains(f.lista.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = "TAB-ORF" AndAlso CStr(r.Cells(4).Value) = "")

        'Purge orders and quotes numbered 0.
        Sql("insert into ordini (numOrd) values (0), (9905)")
        Sql("insert into preventivi (numOrd) values (0), (9905)")
        ' The sums below give 0 rows numbered 0 and 2 rows numbered 9905 across the two tables.
        Assert.Equal({"Tabelle compattate con successo !"}, Messaggi(Sub() f.Button3.PerformClick()))
        Assert.Equal(0L, Conta("select count(*) from ordini where numOrd=0") + Conta("select count(*) from preventivi where numOrd=0"))
        Assert.Equal(2L, Conta("select count(*) from ordini where numOrd=9905") + Conta("select count(*) from preventivi where numOrd=9905"))
        Sql("delete from ordini where numOrd=9905") : Sql("delete from preventivi where numOrd=9905")

        'Empty the chosen tables.
        Assert.Equal({"E' necessario selezionare al meno una tabella"}, Messaggi(Sub() f.Button2.PerformClick()))
        Sql("insert into tabvocibilancio (descrizione) values ('Prova Voce')")
        f.ListBox1.SelectedItem = "tabvocibilancio"
        ' After the Yes answer the whole chosen table is emptied, not only the test rows.
        Messaggi(Sub() f.Button2.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, Conta("select count(*) from tabvocibilancio"))
    End Sub

    <Fact>
    Public Sub BancheNuovaApriElimina()
        Sql("delete from tabbanche where desban like 'Prova%'")
        Sql("insert into tabbanche (desban, abiban, cabban) values ('Prova Banca Uno', '01005', '03200')")
        Dim f = Apri(Of MelneNix.frmBanche)(Function(m) m.BancheToolStripMenuItem)
        DoppioClic(f.GridBanche, 2, "Prova Banca Uno")
        ' The double-click fills the edit boxes from the row, including txtAbi.
        Assert.Equal("01005", f.txtAbi.Text)
        f.cmdNuovo.PerformClick()
        ' Nuovo clears the name, so saving right away is refused.
        Assert.Equal({"Inserire almeno il nome della banca !"}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        f.txtNome.Text = "Prova Banca Due" : f.txtAbi.Text = "03069"
        Assert.Equal({"OK - Banca Salvata."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        ' Bank One keeps its values, so Nuovo stopped the save from overwriting the opened row.
        Assert.Equal(1L, Conta("select count(*) from tabbanche where desban='Prova Banca Uno' and abiban='01005'"))
        Assert.Equal(1L, Conta("select count(*) from tabbanche where desban='Prova Banca Due' and abiban='03069'"))
        ' A double-click alone, then Salva, updates the opened bank's town, stored in locban.
        DoppioClic(f.GridBanche, 2, "Prova Banca Due")
        f.txtCitta.Text = "Milano"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal("Milano", Valore("select locban from tabbanche where desban='Prova Banca Due'"))
        'The chosen bank goes to the open principal-client card.
        DoppioClic(f.GridBanche, 2, "Prova Banca Uno")
        ' FormMandCli is read from Module1, so the assertions see the same card instance that
        ' cmdApplica wrote to.
        f.cmdApplica.PerformClick()
        Assert.Equal("01005", MelneNix.Module1.FormMandCli.txtAbi.Text)
        Assert.Equal("Prova Banca Uno", MelneNix.Module1.FormMandCli.txtNomeBanca.Text)
        DoppioClic(f.GridBanche, 2, "Prova Banca Due")
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, Conta("select count(*) from tabbanche where desban='Prova Banca Due'"))
    End Sub

    <Fact>
    Public Sub PagamentiNuovoCercaApriElimina()
        Sql("delete from tabpagamenti where despag like 'Prova%'")
        ' The shared FormAttivo is cleared before opening, so a value left by another test does
        ' not reach this form.
        MelneNix.Module1.FormAttivo = ""
        Dim f = Apri(Of MelneNix.frmTabellaPagamenti)(Function(m) m.TipiDiPagamentiToolStripMenuItem)
        f.cmdNuovo.PerformClick()
        f.txtDescrizione.Text = "Prova RB 30-60 gg"
        ' Two instalments, 30 days apart, the first after 30 days, with end of month set; Si is
        ' stored as fine_m 'S'.
        f.txtNumR.Text = "2" : f.txtInt.Text = "30" : f.txtPrima.Text = "30" : f.cbFineMese.Text = "Si"
        Assert.Equal({"OK - Tipo di pagamento Salvato."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Dim id = Valore("select idriga from tabpagamenti where despag='Prova RB 30-60 gg'")
        ' codpag equals idriga, so a new row's code is its own generated id.
        Assert.Equal(1L, Conta("select count(*) from tabpagamenti where idriga=@p0 and codpag=@p0 and numrat=2 and fine_m='S'", id))
        Assert.Contains(MelneNix.Module1.TabellaPagamenti.Rows.Cast(Of DataRow), Function(r) CStr(r(1)) = "Prova RB 30-60 gg")

        'Search by description.
        f.txtDescrizione.Text = "Prova RB"
        f.cmdCerca.PerformClick()
        ' Column 2 holds the description, and the search returns the one row that matches 'Prova
        ' RB'.
        Assert.Equal({"Prova RB 30-60 gg"}, Colonna(f.GridTrasporti, 2))

        'Open, change; Nuovo then adds a row.
        DoppioClic(f.GridTrasporti, 2, "Prova RB 30-60 gg")
        ' The double-click loads the row's interval, 30, into txtInt.
        Assert.Equal("30", f.txtInt.Text)
        f.txtDescrizione.Text = "Prova RB 30-60 gg FM"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        ' The same idriga now has the new text, so the save updated the opened row.
        Assert.Equal("Prova RB 30-60 gg FM", Valore("select despag from tabpagamenti where idriga=@p0", id))
        f.cmdNuovo.PerformClick()
        f.txtDescrizione.Text = "Prova Rimessa diretta"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        ' Two Prova rows remain: the edited one and the new Rimessa diretta.
        Assert.Equal(2L, Conta("select count(*) from tabpagamenti where despag like 'Prova%'"))

        f.txtDescrizione.Text = "Prova"
        f.cmdCerca.PerformClick()
        DoppioClic(f.GridTrasporti, 2, "Prova Rimessa diretta")
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, Conta("select count(*) from tabpagamenti where despag='Prova Rimessa diretta'"))
        'A search that finds nothing leaves nothing to open.
        f.txtDescrizione.Text = "Prova Nessuno"
        f.cmdCerca.PerformClick()
        ' With an empty grid, a double-click shows a message instead of opening a row.
        Assert.Equal({"Selezionare il pagamento da modificare !"}, Messaggi(Sub() Evento(f.GridTrasporti, "DoubleClick", EventArgs.Empty)))
    End Sub
End Class

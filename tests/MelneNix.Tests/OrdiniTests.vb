Imports System.Reflection

''' <summary>Orders: frmOrdine (order entry), frmLista (client summary), frmEvasionePiu (fulfilment), frmInevaso.</summary>
Public Class OrdiniTests
    Implements IDisposable

    ''' <summary>
    ''' These are the keys of the fixture rows, read back in the constructor and used by every test
    ''' and by NuovoOrdine.
    ''' </summary>
    Private codman, codcli, codage As Integer

    Public Sub New()
        ' xUnit builds a new instance for each test, so this constructor resets the fixture before
        ' every test. Order lines are removed before their orders.
        Sql("delete from dettordini where codart like 'ORD-%'")
        Sql("delete from ordini where noteord like 'Ordini%' or codcli in (select codcli from clienti where RagSoc='Cliente Ordini')")
        ' "Insert ... where not exists" keeps one row per name across runs, so each Valore lookup
        ' below returns a single key.
        Sql("insert into mandanti (RagSoc) select 'Mandante Ordini' from dual where not exists (select 1 from mandanti where RagSoc='Mandante Ordini')")
        Sql("insert into clienti (RagSoc) select 'Cliente Ordini' from dual where not exists (select 1 from clienti where RagSoc='Cliente Ordini')")
        Sql("insert into agenti (RagSoc) select 'Agente Ordini' from dual where not exists (select 1 from agenti where RagSoc='Agente Ordini')")
        codman = CInt(Valore("select codman from mandanti where RagSoc='Mandante Ordini'"))
        codcli = CInt(Valore("select codcli from clienti where RagSoc='Cliente Ordini'"))
        codage = CInt(Valore("select codage from agenti where RagSoc='Agente Ordini'"))
        ' Payment 707 is inserted only when missing; the order and fulfilment tests expect it as
        ' the client's payment.
        Sql("insert into tabpagamenti (codpag, despag) select 707, 'Rimessa Ordini' from dual where not exists (select 1 from tabpagamenti where codpag=707)")
        Sql("delete from mand_cli where codman=@p0", codman)
        ' A single mand_cli row links the principal, the client, the agent and payment 707. The
        ' tests find that agent and payment on saved orders and in fulfilment.
        Sql("insert into mand_cli (codman, codcli, CodAge, pagam, listin) values (@p0, @p1, @p2, 707, 1)", codman, codcli, codage)
        Sql("delete from listino where idman=@p0", codman)
        ' ORD-A1 costs 10 with quantita 6, the pack size the tests multiply by.
        Sql("insert into listino (idman, codicearticolo, descrizione, listinoass, unitadimisura, moltiplicatore, quantita, perciva, datalistino2) values (@p0, 'ORD-A1', 'Vite', 10, 'PZ', 1, 6, 22, 0)", codman)
        ' ORD-B1 costs 5 with quantita 1, so one typed unit is one piece.
        Sql("insert into listino (idman, codicearticolo, descrizione, listinoass, unitadimisura, moltiplicatore, quantita, perciva, datalistino2) values (@p0, 'ORD-B1', 'Dado', 5, 'PZ', 1, 1, 22, 0)", codman)
        Sql("delete from partite where codman=@p0", codman)
        ' Invoice data from earlier runs is removed, invoice lines before invoices, so the
        ' fulfilment tests start with no invoices for this principal.
        Sql("delete from dettfatture where idfat in (select idfat from fatture where F_CodMan=@p0)", codman)
        Sql("delete from fatture where F_CodMan=@p0", codman)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes every window after each test.
        ChiudiTutto()
    End Sub

    ''' <summary>Opens the order window from frmMain's Ordini menu.</summary>
    Private Function ApriOrdini() As MelneNix.frmOrdine
        Dim main = ApriProgramma("A")
        Messaggi(Sub() main.OrdiniToolStripMenuItem1.PerformClick())
        ' The window is read from Module1.FormOrdine, where the menu command leaves it.
        Return MelneNix.Module1.FormOrdine
    End Function

    ''' <summary>The window the main menu's entry opens.</summary>
    Private Shared Function DalMenu(Of T As Form)(voce As Func(Of MelneNix.frmMain, ToolStripMenuItem)) As T
        ' Uses the frmMain default instance, so ApriProgramma must already have run. Last picks
        ' the newest child of type T if an earlier one is still open.
        Dim main = MelneNix.My.MyProject.Forms.frmMain
        voce(main).PerformClick()
        Return main.MdiChildren.OfType(Of T)().Last()
    End Function

    Private Shared Sub Invio(c As Control)
        ' Calls the protected OnKeyPress with Chr(13), the Enter key, so the KeyPress handlers run
        ' as if the key were typed.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyPressEventArgs(Chr(13))})
    End Sub

    ''' <summary>New order, principal and client, article found by code (ORD-A1: 2 packs of 6 at 10), 2 of it, saved.</summary>
    Private Function NuovoOrdine(f As MelneNix.frmOrdine, Optional codice As String = "ORD-A1") As List(Of String)
        ' The whole sequence runs under one Messaggi, and the saved order's messages are returned.
        ' With ORD-A1, 2 packs of 6 at 10 give 12 pieces and 120.
        Return Messaggi(Sub()
                            f.Button6.PerformClick()
                            f.cbMandante.SelectedValue = CStr(codman)
                            f.EasycbCliente.SelectedValue = CStr(codcli)
                            f.txtCodArticolo.Text = codice
                            Invio(f.txtCodArticolo)
                            f.txtQnt.Text = "2"
                            f.cmdIns.PerformClick()
                            f.cmdSalvaOrdine.PerformClick()
                        End Sub)
    End Function

    ''' <summary>The order line of grid row i selected, made current and double-clicked, as a user does.</summary>
    Private Shared Sub DoppioClicRiga(f As MelneNix.frmOrdine, i As Integer)
        ' The selection is cleared, then the row is selected and made current, so selected row and
        ' current row agree before the double-click.
        f.DettOrdine.ClearSelection()
        f.DettOrdine.Rows(i).Selected = True
        f.DettOrdine.CurrentCell = f.DettOrdine.Rows(i).Cells(1)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.DettOrdine, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub NuovoOrdine_SalvaTestataERighe()
        Dim f = ApriOrdini()
        Dim m = NuovoOrdine(f)
        Assert.Contains("OK - Ordine salvato con successo.", m)
        ' After saving, txtNumOrd holds the order's idordine.
        Dim id = CInt(f.txtNumOrd.Text)
        ' Two packs of 6 make 12 pieces; 12 × 10 gives the line total of 120 and the order's
        ' imponibile.
        Assert.Equal(120.0, CDbl(Valore("select totale from dettordini where idordine=@p0 and codart='ORD-A1'", id)))
        Assert.Equal(12.0, CDbl(Valore("select Nr from dettordini where idordine=@p0", id)))
        Assert.Equal(120.0, CDbl(Valore("select imponibile from ordini where idordine=@p0", id)))
        Assert.Equal(codage, CInt(Valore("select codage from ordini where idordine=@p0", id)))
        Assert.Equal(707, CInt(Valore("select codpag from ordini where idordine=@p0", id)))
    End Sub

    ''' <summary>The same article at 2,35 typed again and summed: 5 pieces are stored as 11,75, cents kept.</summary>
    <Fact>
    Public Sub StessoArticolo_SommaLaQuantita()
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        ' ORD-D1 is added after the order exists, priced 2.35 with a pack of 1.
        Sql("insert into listino (idman, codicearticolo, descrizione, listinoass, unitadimisura, moltiplicatore, quantita, perciva, datalistino2) values (@p0, 'ORD-D1', 'Rondella', 2.35, 'PZ', 1, 1, 22, 0)", codman)
        For Each q In {"2", "3"}
            f.txtCodArticolo.Text = "ORD-D1"
            Messaggi(Sub() Invio(f.txtCodArticolo))
            f.txtQnt.Text = q
            ' Yes answers the question raised when the same article is inserted a second time, so
            ' the quantity is summed into the existing line.
            Messaggi(Sub() f.cmdIns.PerformClick(), DialogResult.Yes)
        Next
        ' "0+" turns the decimals into numbers without trailing zeros, and the result uses a dot.
        ' 2 + 3 = 5 pieces × 2,35 = 11,75.
        Assert.Equal("5|11.75", CStr(Valore("select concat_ws('|', 0+Nr, 0+totale) from dettordini where idordine=@p0 and codart='ORD-D1'", CInt(f.txtNumOrd.Text))))
    End Sub

    ''' <summary>The pack box emptied by the user: it counts as 1, so 2 at 10 make 2 pieces and 20.</summary>
    <Fact>
    Public Sub ConfezioneVuota_ContaUno()
        Dim f = ApriOrdini()
        Messaggi(Sub()
                     f.Button6.PerformClick()
                     f.cbMandante.SelectedValue = CStr(codman)
                     f.EasycbCliente.SelectedValue = CStr(codcli)
                     f.txtCodArticolo.Text = "ORD-A1"
                     Invio(f.txtCodArticolo)
                     ' The pack box is emptied after the article is loaded, so the count is taken
                     ' as 1: 2 × 1 × 10.
                     f.txtCF.Text = ""
                     f.txtQnt.Text = "2"
                     f.cmdIns.PerformClick()
                     f.cmdSalvaOrdine.PerformClick()
                 End Sub)
        Dim id = CInt(f.txtNumOrd.Text)
        Assert.Equal(2.0, CDbl(Valore("select Nr from dettordini where idordine=@p0", id)))
        Assert.Equal(20.0, CDbl(Valore("select totale from dettordini where idordine=@p0", id)))
    End Sub

    <Fact>
    Public Sub ElencoOrdini_CercaEApre()
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        Dim id = f.txtNumOrd.Text
        f.cmdNuovoOrd.PerformClick()
        Messaggi(Sub() f.cmdEliminaOrdine.PerformClick(), DialogResult.Yes)
        f.cbCli.SelectedValue = CStr(codcli)
        f.Button4.PerformClick()
        ' Filtered by the client, the list holds one row, and column 9 holds the saved order's id.
        Assert.Equal(1, f.GridListaOrdini.Rows.Count)
        Assert.Equal(id, f.GridListaOrdini.Rows(0).Cells(9).Value)
        f.GridListaOrdini.CurrentCell = f.GridListaOrdini.Rows(0).Cells(1)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.GridListaOrdini, {EventArgs.Empty})
        ' A double-click on the list row opens the order panel with its single line and its 120,00
        ' imponibile.
        Assert.True(f.Ordine.Visible)
        Assert.Equal(1, f.DettOrdine.Rows.Count)
        Assert.Equal("ORD-A1", f.DettOrdine.Rows(0).Cells(1).Value)
        Assert.Equal("120,00", f.txtTotImponibile.Text)
    End Sub

    <Fact>
    Public Sub CodiceVuoto_Avvisa()
        Dim f = ApriOrdini()
        f.Button6.PerformClick()
        f.cbMandante.SelectedValue = CStr(codman)
        f.EasycbCliente.SelectedValue = CStr(codcli)
        ' Enter on an empty code box with no article matching it gives the warning.
        Dim m = Messaggi(Sub() Invio(f.txtCodArticolo))
        Assert.Contains("ATTENZIONE !!! - Nessun articolo specificato", m)
    End Sub

    <Fact>
    Public Sub SalvaSenzaRighe_Avvisa()
        Dim f = ApriOrdini()
        f.Button6.PerformClick()
        ' No principal or client is chosen, and no line is added before saving.
        Dim m = Messaggi(Sub() f.cmdSalvaOrdine.PerformClick())
        Assert.Contains("Non sono presenti righe nell'ordine", m)
    End Sub

    <Fact>
    Public Sub EliminaRiga_TogliDaDbEGriglia()
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        Dim id = CInt(f.txtNumOrd.Text)
        DoppioClicRiga(f, 0)
        ' The loaded quantity is the 2 packs typed, not the 12 pieces stored.
        Assert.Equal("2", f.txtQnt.Text)
        ' Yes answers the deletion question; the line goes from both grid and table.
        Messaggi(Sub() f.cmdCan.PerformClick(), DialogResult.Yes)
        Assert.Equal(0, f.DettOrdine.Rows.Count)
        Assert.Equal(0L, CLng(Valore("select count(*) from dettordini where idordine=@p0", id)))
    End Sub

    <Fact>
    Public Sub PDF_ScriveFileEStato()
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        Dim id = CInt(f.txtNumOrd.Text)
        Dim rep = IO.Path.Combine(Application.StartupPath, "report")
        IO.Directory.CreateDirectory(rep)
        ' The report template is copied from the source tree, five folders above the test
        ' assembly, into the report folder under StartupPath. An existing copy is overwritten.
        IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(OrdiniTests).Assembly.CodeBase).LocalPath), "../../../../../MelneNix/src/report/Ordine.frx"), IO.Path.Combine(rep, "Ordine.frx"), True)
        ' No answers the question about opening the folder.
        Dim m = Messaggi(Sub() f.cmdPDF.PerformClick(), DialogResult.No)
        Assert.Contains("PDF Generato" & vbCrLf & "Aprire la cartella ?", m)
        ' After the PDF is written, codban on the order holds "pdf".
        Assert.Equal("pdf", Valore("select codban from ordini where idordine=@p0", id))
        Dim dir = IO.Path.Combine(Application.StartupPath, "Ordini-" & Date.Today.Year)
        ' The name joins txtNumOrdMand and the start of the principal's name; the wildcard covers
        ' the rest.
        Dim file = IO.Directory.GetFiles(dir, "Ordine-" & f.txtNumOrdMand.Text & "-Mandante O*.pdf")
        Assert.Single(file)
        ' The file is read as plain text, and the article code must appear in it.
        Assert.Contains("ORD-A1", IO.File.ReadAllText(file(0)))
    End Sub

    <Fact>
    Public Sub Lista_OrdiniDelCliente()
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        Dim l = MelneNix.My.MyProject.Forms.frmLista
        l.FM = "Clienti"
        ' FM is set before TrovaOrdini. The dates are day/month/year strings covering the current
        ' year, when NuovoOrdine saved the order.
        l.TrovaOrdini(CStr(codcli), "01/01/" & Date.Today.Year, "31/12/" & Date.Today.Year, "Clienti")
        Assert.Equal("Lista ORDINI", l.Label1.Text)
        Assert.Equal(1, l.GridListaOrdini.Rows.Count)
        Assert.Equal("Mandante Ordini", l.GridListaOrdini.Rows(0).Cells(4).Value)
        l.RadioButton2.Checked = True
        ' Choosing the second radio button switches the label to the invoice view.
        Assert.Equal("Su FATTURE", l.Label12.Text)
    End Sub

    <Fact>
    Public Sub CodiciDiversi_CaricanoArticoliDiversi()
        Dim f = ApriOrdini()
        f.Button6.PerformClick()
        f.cbMandante.SelectedValue = CStr(codman)
        f.EasycbCliente.SelectedValue = CStr(codcli)
        f.txtCodArticolo.Text = "ORD-A1"
        Messaggi(Sub() Invio(f.txtCodArticolo))
        Assert.Equal("Vite", f.txtDesArticolo.Text)
        f.txtCodArticolo.Text = "ORD-B1"
        Messaggi(Sub() Invio(f.txtCodArticolo))
        Assert.Equal("Dado", f.txtDesArticolo.Text)
        f.txtCodArticolo.Text = "ORD"
        ' A partial code matching more than one article shows the search grid rather than filling
        ' the fields. Both fixture articles start with "ORD".
        Messaggi(Sub() Invio(f.txtCodArticolo))
        Assert.True(f.DataGridView1.Visible)
        Assert.Equal(2, f.DataGridView1.Rows.Count)
    End Sub

    ''' <summary>The client's principal cards with no row selected (the row Ctrl-clicked off): Nuovo opens a card
    ''' for the client, ready to save, and a double-click on the grid does nothing.</summary>
    <Fact>
    Public Sub Lista_SchedeSenzaRigaScelta_NuovoPerIlCliente()
        ApriProgramma("A")
        Dim c = DalMenu(Of MelneNix.frmClienti)(Function(m) m.ClientiToolStripMenuItem)
        c.txtCerca.Text = "Cliente Ordini"
        c.Button12.PerformClick()
        c.GridOperatori.CurrentCell = c.GridOperatori.Rows(0).Cells(1)
        ' The first row found is made current and double-clicked, which loads the client before
        ' its cards are opened.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c.GridOperatori, {EventArgs.Empty})
        c.SchedeMandCli.PerformClick()
        Dim l = MelneNix.My.MyProject.Forms.frmLista
        ' The fixture leaves exactly one mand_cli row for this client.
        Assert.Equal(1, l.GridListaMandCli.Rows.Count)
        'the selected row Ctrl-clicked off
        l.GridListaMandCli.ClearSelection()
        Assert.Empty(Messaggi(Sub() l.ButtonNuovo.PerformClick()))
        Dim s = MelneNix.Module1.FormMandCli
        ' Nuovo fills the client's name, disables itself and enables Salva.
        Assert.Equal({"Cliente Ordini", "False", "True"}, {s.txtRagSocC.Text, CStr(s.cmdNuovo.Enabled), CStr(s.cmdSalva.Enabled)})
        'a double-click with no row selected opens nothing
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l.GridListaMandCli, {EventArgs.Empty})
    End Sub

    ''' <summary>The client's budget (Budget on its card) over two principals, the first with no orders this year:
    ''' that one is reported and left out, the second is listed and charted.</summary>
    <Fact>
    Public Sub Budget_MandanteSenzaOrdini_ElencaIlSuccessivo()
        Sql("insert into mandanti (RagSoc) select 'Mandante Ordini B' from dual where not exists (select 1 from mandanti where RagSoc='Mandante Ordini B')")
        Dim codmanB = CInt(Valore("select codman from mandanti where RagSoc='Mandante Ordini B'"))
        ' Mandante Ordini B is inserted after Mandante Ordini, so its key is higher. The test
        ' relies on the principal with no orders being handled first.
        Assert.True(codmanB > codman)
        Sql("delete from target where codcli=@p0", codcli)
        For Each m In {codman, codmanB}
            ' Both principals get a target for this client in the current year, 1000 in each of
            ' tar1 to tar4.
            Sql("insert into target (codman, codcli, data, competenza, tar1, tar2, tar3, tar4) values (@p0, @p1, curdate(), year(curdate()), 1000, 1000, 1000, 1000)", m, codcli)
        Next
        ' Only principal B has an order, 500 dated today.
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, Imponibile) values (1, curdate(), @p0, @p1, 500)", codmanB, codcli)
        ApriProgramma("A")
        Dim c = DalMenu(Of MelneNix.frmClienti)(Function(m) m.ClientiToolStripMenuItem)
        c.txtCerca.Text = "Cliente Ordini"
        c.Button12.PerformClick()
        c.GridOperatori.CurrentCell = c.GridOperatori.Rows(0).Cells(1)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c.GridOperatori, {EventArgs.Empty})
        c.cbCompetenza.Text = CStr(Date.Today.Year)
        Dim msg = Messaggi(Sub() c.cmdBudget.PerformClick())
        Assert.Contains("ATTENZIONE - Nessuna corrispondenza trovata nel periodo corrente!", msg)
        Dim l = MelneNix.My.MyProject.Forms.frmLista
        ' The grid and the label hold only principal B; the principal with no orders gives the
        ' message and is left out.
        Assert.Equal({"Mandante Ordini B"}, l.DataGridBudgetO.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray)
        Assert.Equal("Mandante Ordini B", l.Label14.Text)
        Assert.Equal(5, l.Chart1.Series("Ordinato").Points.Count)
    End Sub

    ''' <summary>An article without a code, double-clicked in the search grid with its description typed: that
    ''' article is loaded, not the last of the principal's list.</summary>
    <Fact>
    Public Sub ArticoloSenzaCodice_CaricatoPerDescrizione()
        ' A third article, with an empty code and the same description as ORD-D1 in another test,
        ' costs 3.
        Sql("insert into listino (idman, codicearticolo, descrizione, listinoass, unitadimisura, moltiplicatore, quantita, perciva, datalistino2) values (@p0, '', 'Rondella', 3, 'PZ', 1, 1, 22, 0)", codman)
        Dim f = ApriOrdini()
        f.Button6.PerformClick()
        f.cbMandante.SelectedValue = CStr(codman)
        f.EasycbCliente.SelectedValue = CStr(codcli)
        Messaggi(Sub() Invio(f.txtCodArticolo))
        ' Enter on the empty code lists all three of the principal's articles.
        Assert.Equal(3, f.DataGridView1.Rows.Count)
        f.txtDesArticolo.Text = "Rondella"
        ' The row is chosen by the description in column 2, since its code is empty.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) = "Rondella").Cells(2)
        Messaggi(Sub() GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.DataGridView1, {EventArgs.Empty}))
        ' The article with no code is loaded: code empty, description typed, price 3,00.
        Assert.Equal({"", "Rondella", "3,00"}, {f.txtCodArticolo.Text, f.txtDesArticolo.Text, f.txtPrezzo.Text})
    End Sub

    ''' <summary>A price retyped as no number, then the quantity: the amount is worked out without failing, and
    ''' Inserisci does not save the line: the error is shown and neither the database nor the grid holds it.</summary>
    <Fact>
    Public Sub RigaConPrezzoNonNumerico_NonSalvata()
        Dim f = ApriOrdini()
        Dim m = Messaggi(Sub()
                             f.Button6.PerformClick()
                             f.cbMandante.SelectedValue = CStr(codman)
                             f.EasycbCliente.SelectedValue = CStr(codcli)
                             f.txtCodArticolo.Text = "ORD-A1"
                             Invio(f.txtCodArticolo)
                             ' The price is changed to text that is not a number, after the
                             ' article filled it in.
                             f.txtPrezzo.Text = "1O"
                             f.txtQnt.Text = "2"
                             f.cmdIns.PerformClick()
                         End Sub)
        ' Exactly one message, the error, and nothing is saved.
        Assert.Single(m)
        Assert.Equal(0, f.DettOrdine.Rows.Count)
        Assert.Equal(0L, CLng(Valore("select count(*) from dettordini where codart='ORD-A1' and codcli=@p0", codcli)))
    End Sub

    ''' <summary>A saved line edited twice (double-click, new quantity, Inserisci): saved each time, and no
    ''' database connection is left open by the edits.</summary>
    <Fact>
    Public Sub RigaModificata_SalvataSenzaConnessioniAperte()
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        Dim id = CInt(f.txtNumOrd.Text)
        'the connections still open once the pools let their idle ones go
        Dim aperte = Function()
                         ' Clearing every pool closes the idle pooled connections, so the count
                         ' taken next includes only connections still held open. Db is the schema
                         ' the count is filtered on.
                         MySql.Data.MySqlClient.MySqlConnection.ClearAllPools()
                         Return CLng(Valore("select count(*) from information_schema.processlist where db=@p0", Db))
                     End Function
        Dim prima = aperte()
        For Each q In {"3", "4"}
            DoppioClicRiga(f, 0)
            f.txtQnt.Text = q
            Messaggi(Sub() f.cmdIns.PerformClick())
        Next
        Assert.Equal(prima, aperte())
        ' The last edit replaces the line rather than adding to it: 4 packs × 6 = 24 pieces × 10 =
        ' 240.
        Assert.Equal("24|240", Valore("select concat_ws('|', 0+Nr, 0+totale) from dettordini where idordine=@p0", id))
    End Sub

    ''' <summary>An article priced by pack (2 packs of 6 are 2 pieces, 20,00): its saved line double-clicked, a note
    ''' typed and Inserisci: the line keeps its 2 pieces and 20,00; after a line priced by piece, its quantity changed
    ''' counts packs as pieces again.</summary>
    <Fact>
    Public Sub RigaAConfezioneModificata_TienePezziEImporto()
        ' ORD-C1 has unit CF, quantita 6 and datalistino2 1. Two typed units are stored as 2
        ' pieces at 10, giving 20, with no pack multiplication.
        Sql("insert into listino (idman, codicearticolo, descrizione, listinoass, unitadimisura, moltiplicatore, quantita, perciva, datalistino2) values (@p0, 'ORD-C1', 'Scatola', 10, 'CF', 1, 6, 22, 1)", codman)
        Dim f = ApriOrdini()
        NuovoOrdine(f, "ORD-C1")
        Dim id = CInt(f.txtNumOrd.Text)
        Assert.Equal("2|20", Valore("select concat_ws('|', 0+Nr, 0+totale) from dettordini where idordine=@p0", id))
        DoppioClicRiga(f, 0)
        ' The pieces box shows 2, the stored Nr, not 12.
        Assert.Equal("2", f.txtNR.Text)
        f.txtNoteR.Text = "urgente"
        Messaggi(Sub() f.cmdIns.PerformClick())
        ' The note goes into dettaglio, while Nr and totale keep 2 and 20.
        Assert.Equal("2|20|urgente", Valore("select concat_ws('|', 0+Nr, 0+totale, dettaglio) from dettordini where idordine=@p0", id))
        Assert.Equal(20.0, CDbl(Valore("select imponibile from ordini where idordine=@p0", id)))
        'a line of an article priced by piece added, then the pack line double-clicked again and its quantity made 3: 3 pieces, 30,00
        f.txtCodArticolo.Text = "ORD-A1"
        Messaggi(Sub() Invio(f.txtCodArticolo))
        f.txtQnt.Text = "1"
        Messaggi(Sub() f.cmdIns.PerformClick())
        DoppioClicRiga(f, 0)
        f.txtQnt.Text = "3"
        ' With the quantity changed to 3, the pieces box follows it to 3.
        Assert.Equal("3", f.txtNR.Text)
        Messaggi(Sub() f.cmdIns.PerformClick())
        ' 3 pieces × 10 = 30.
        Assert.Equal("3|30", Valore("select concat_ws('|', 0+Nr, 0+totale) from dettordini where idordine=@p0 and codart='ORD-C1'", id))
    End Sub

    ''' <summary>Two lines; the first double-clicked, then the second clicked before Inserisci or Elimina: the
    ''' double-clicked line is the one changed or deleted, in the database and in the grid alike.</summary>
    <Fact>
    Public Sub RigaDoppioCliccata_AltraRigaCliccata_GrigliaComeIlDb()
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        Dim id = CInt(f.txtNumOrd.Text)
        f.txtCodArticolo.Text = "ORD-B1"
        Messaggi(Sub() Invio(f.txtCodArticolo))
        f.txtQnt.Text = "2"
        Messaggi(Sub() f.cmdIns.PerformClick())
        ' Builds "code|quantity" pairs from grid columns 1 and 6, joined by ';', in the same shape
        ' as the database string below.
        Dim righe = Function() String.Join(";", f.DettOrdine.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & "|" & r.Cells(6).Value))
        ' Takes the same pairs from dettordini, ordered by idriga, so the two strings can be
        ' compared directly.
        Dim db = Function() CStr(Valore("select group_concat(concat_ws('|', codart, 0+Qnt) order by idriga separator ';') from dettordini where idordine=@p0", id))
        ' Moves the current cell to row i without a double-click, to show the edit stays on the
        ' double-clicked line.
        Dim clic = Sub(i As Integer)
                       f.DettOrdine.ClearSelection()
                       f.DettOrdine.CurrentCell = f.DettOrdine.Rows(i).Cells(1)
                   End Sub
        Assert.Equal("ORD-A1|2;ORD-B1|2", righe())
        DoppioClicRiga(f, 0)
        f.txtQnt.Text = "5"
        clic(1)
        Messaggi(Sub() f.cmdIns.PerformClick())
        ' The first line becomes 5 even though the current cell sits on the second.
        Assert.Equal("ORD-A1|5;ORD-B1|2", db())
        Assert.Equal(db(), righe())
        DoppioClicRiga(f, 0)
        clic(1)
        Messaggi(Sub() f.cmdCan.PerformClick(), DialogResult.Yes)
        ' The delete removes ORD-A1, the double-clicked line, and ORD-B1 remains.
        Assert.Equal("ORD-B1|2", db())
        Assert.Equal(db(), righe())
    End Sub

    ''' <summary>Fulfilment as the user does it: Nuovo, principal and client, F9, the order double-clicked, Inserisci, number, Salva.</summary>
    <Fact>
    Public Sub Evasione_OrdineScelto_FatturaPartiteEvaso()
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        Dim idord = f.txtNumOrd.Text
        Dim ev = DalMenu(Of MelneNix.frmEvasionePiu)(Function(m) m.EvasioneOrdiniToolStripMenuItem)
        ev.cmdNuovo.PerformClick()
        ev.cbMandante.SelectedIndex = ev.cbMandante.FindStringExact("Mandante Ordini")
        ev.cbCliente.SelectedIndex = ev.cbCliente.FindStringExact("Cliente Ordini")
        Assert.Equal("Agente Ordini", ev.cbAgente.Text)
        ' Agent and payment come from the fixture's mand_cli row.
        Assert.Equal("Rimessa Ordini", ev.cbPagamento.Text)
        ' OnKeyUp with F9 on the order-number box brings up the client's open orders.
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ev.txtNumOrd1, {New KeyEventArgs(Keys.F9)})
        Assert.Equal(1, ev.listaOrdini.Rows.Count)
        ev.listaOrdini.CurrentCell = ev.listaOrdini.Rows(0).Cells(1)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ev.listaOrdini, {EventArgs.Empty})
        ' The double-clicked order's number is copied into txtNumOrd1.
        Assert.Equal(f.txtNumOrdMand.Text, ev.txtNumOrd1.Text)
        ev.cmdIns.PerformClick()
        Assert.Equal("ORD-A1", ev.DettOrdine.Rows(0).Cells(1).Value)
        Assert.Equal("120,00", ev.TextBox2.Text)
        ' Imponibile 120,00 plus 22% VAT (26,40) gives 146,40.
        Assert.Equal("146,40", ev.TextBox4.Text)
        Assert.True(ev.Button14.Enabled)
        ev.Button17.PerformClick()
        ev.txtSconto.Text = "10"
        ev.cmdApplicaSconto.PerformClick()
        Assert.Equal("12,00", ev.txtTotSconto.Text)
        ' A 10% discount takes 12,00 off 120, leaving 108; adding 22% gives 131,76.
        Assert.Equal("131,76", ev.TextBox4.Text)
        ' The invoice number typed here is what F_NumFat and numfat must show.
        ev.TextBox1.Text = "77"
        Assert.Contains("OK ! Documento salvato con successo", Messaggi(Sub() ev.cmdSalva.PerformClick()))
        Dim idfat = CInt(ev.txtNumOrd.Text)
        Assert.Equal(131.76, CDbl(Valore("select F_Totalefat from fatture where idfat=@p0 and F_NumFat='77'", idfat)))
        Assert.Equal(12.0, CDbl(Valore("select df_Nr from dettfatture where idfat=@p0 and DF_CodArt='ORD-A1'", idfat)))
        ' All 12 pieces of the order line are invoiced, and evaso becomes 1.
        Assert.Equal(12.0, CDbl(Valore("select fatturato from dettordini where idordine=@p0", idord)))
        Assert.Equal(1, CInt(Valore("select evaso from ordini where idordine=@p0", idord)))
        ' The partite rows for invoice 77 add up to its total, 131,76.
        Assert.Equal(131.76, CDbl(Valore("select sum(importo) from partite where codman=@p0 and numfat='77'", codman)))
    End Sub

    <Fact>
    Public Sub Evasione_ScontoSenzaTotali()
        ApriProgramma("A")
        Dim ev = DalMenu(Of MelneNix.frmEvasionePiu)(Function(m) m.EvasioneOrdiniToolStripMenuItem)
        ev.Button17.PerformClick()
        ev.txtSconto.Text = "10"
        ' With no lines, the discount raises no message and the total stays 0,00.
        Assert.Empty(Messaggi(Sub() ev.cmdApplicaSconto.PerformClick()))
        Assert.Equal("0,00", ev.TextBox4.Text)
    End Sub

    <Fact>
    Public Sub Inevaso_ElencaOrdineAperto()
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        Dim i = DalMenu(Of MelneNix.frmInevaso)(Function(m) m.ArticoliInevasiToolStripMenuItem)
        i.cbCli.SelectedValue = CStr(codcli)
        i.cmdCerca.PerformClick()
        ' The open order is listed, and its 120,00 shows in the total label.
        Assert.Equal(1, i.GridListaOrdini.Rows.Count)
        Assert.Contains("120,00", i.lblTot2.Text)
    End Sub

    ''' <summary>A transport by percentage through Ricalcola, another line, a cash discount, Salva and a reopen.</summary>
    <Fact>
    Public Sub TrasportoScontoCassaERicalcolo()
        Sql("delete from tabtrasporti where idman=@p0", codman)
        ' The transport row has tipo 'P', importo 5, VAT 22 and soglia 0; the test reads it as 5%
        ' of the imponibile.
        Sql("insert into tabtrasporti (idman, vettore, tipo, importo, perciva, soglia) values (@p0, 'Corriere Ordini', 'P', 5, 22, 0)", codman)
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        Dim id = CInt(f.txtNumOrd.Text)
        Messaggi(Sub() f.Trasporti.PerformClick())
        ApplicaPrimoVettore()
        '120 + transport 5% = 6,00; VAT 22% of 126 = 27,72
        Assert.Equal({"6,00", "126,00", "27,72", "153,72"}, {f.txtTotTrasporto.Text, f.txtTotImponibile.Text, f.txtTotIva.Text, f.txtTotTotale.Text})
        f.Button10.PerformClick()
        ' Ricalcola (Button10) leaves the transport and the total unchanged.
        Assert.Equal({"6,00", "153,72"}, {f.txtTotTrasporto.Text, f.txtTotTotale.Text})
        'another line, 2 at 5: 5% of 130 = 6,50; VAT 22% of 136,50 = 30,03
        f.txtCodArticolo.Text = "ORD-B1"
        Messaggi(Sub() Invio(f.txtCodArticolo))
        f.txtQnt.Text = "2"
        Messaggi(Sub() f.cmdIns.PerformClick())
        Assert.Equal({"6,50", "136,50", "30,03", "166,53"}, {f.txtTotTrasporto.Text, f.txtTotImponibile.Text, f.txtTotIva.Text, f.txtTotTotale.Text})
        'cash discount 10%: 13,65 off the taxable, 3,00 off the VAT; Ricalcola keeps it
        f.RadioButton5.Checked = True
        f.txtSconto.Text = "10"
        f.Button5.PerformClick()
        f.Button10.PerformClick()
        ' 10% of 136,50 is 13,65, leaving imponibile 122,85. VAT is 30,03 - 3,00 = 27,03, and
        ' 122,85 + 27,03 = 149,88.
        Assert.Equal({"122,85", "27,03", "149,88", "13,65"}, {f.txtTotImponibile.Text, f.txtTotIva.Text, f.txtTotTotale.Text, f.txtTotSconto.Text})
        Messaggi(Sub() f.cmdSalvaOrdine.PerformClick())
        ' The stored values use a dot and no trailing zeros, as "0+" gives.
        Assert.Equal("6.5|13.65|122.85|149.88", Valore("select concat_ws('|', 0+SpeseTrasporto, 0+scontocassa, 0+imponibile, 0+totaleord) from ordini where idordine=@p0", id))
        'Chiudi goes back to the list; the order reopened from it has the same transport, discount and totals
        f.Button23.PerformClick()
        Assert.False(f.Ordine.Visible)
        f.cbCli.SelectedValue = CStr(codcli)
        f.Button4.PerformClick()
        ' The row is found by the id in column 9, not by position.
        f.GridListaOrdini.CurrentCell = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(9).Value) = id).Cells(1)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.GridListaOrdini, {EventArgs.Empty})
        f.Button10.PerformClick()
        ' After reopening and recalculating, the transport, discount and totals match what was
        ' saved.
        Assert.Equal({"6,50", "10", "122,85", "149,88"}, {f.txtTotTrasporto.Text, f.txtSconto.Text, f.txtTotImponibile.Text, f.txtTotTotale.Text})
        'the list's Chiudi closes the window
        f.Button23.PerformClick()
        ' From the list, Button3 disposes the window.
        f.Button3.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>An order with a cash discount, reopened from the list and mailed: Invia saves it with the same totals.</summary>
    <Fact>
    Public Sub Invia_OrdineConPdfAClienteEAgente()
        ' The client and the agent each get an address, so Invia has two recipients.
        Sql("update clienti set email='cliente.ordini@example.it' where codcli=@p0", codcli)
        Sql("update agenti set email='agente.ordini@example.it' where codage=@p0", codage)
        Dim rep = IO.Path.Combine(Application.StartupPath, "report")
        IO.Directory.CreateDirectory(rep)
        IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(OrdiniTests).Assembly.CodeBase).LocalPath), "../../../../../MelneNix/src/report/Ordine.frx"), IO.Path.Combine(rep, "Ordine.frx"), True)
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        Dim id = CInt(f.txtNumOrd.Text)
        'a cash discount of 20,00 "in Importo" off the taxable 120, saved; the order reopened from the list
        f.RadioButton6.Checked = True
        f.txtSconto.Text = "20"
        ' RadioButton6 makes the 20 an amount rather than a percentage: 120 - 20 = 100, and with
        ' 22% VAT the total is 126,40.
        f.Button5.PerformClick()
        Messaggi(Sub() f.cmdSalvaOrdine.PerformClick())
        f.Button23.PerformClick()
        f.cbCli.SelectedValue = CStr(codcli)
        f.Button4.PerformClick()
        f.GridListaOrdini.CurrentCell = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(9).Value) = id).Cells(1)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.GridListaOrdini, {EventArgs.Empty})
        ' Reopening restores the discount type as well as its value.
        Assert.True(f.RadioButton6.Checked)
        Assert.Equal({"20", "20,00", "100,00", "26,40", "126,40"}, {f.txtSconto.Text, f.txtTotSconto.Text, f.txtTotImponibile.Text, f.txtTotIva.Text, f.txtTotTotale.Text})
        Dim m As List(Of String) = Nothing
        ' posta is the text PostaInviata returns for the sending. It is searched for both
        ' recipients and for the attachment name.
        Dim posta = PostaInviata(Sub() m = Messaggi(Sub() f.cmdInvia.PerformClick(), DialogResult.Yes))
        Assert.Contains("OK !!! - Il messaggio è stato inviato correttamente", m)
        Assert.Contains("<cliente.ordini@example.it>", posta)
        Assert.Contains("<agente.ordini@example.it>", posta)
        Assert.Contains("Ordine-" & f.txtNumOrdMand.Text & "-Mandante O", posta)
        'Invia saved it again with the same totals
        Assert.Equal("inviat|20|100|126.4|1", Valore("select concat_ws('|', codban, 0+scontocassa, 0+imponibile, 0+totaleord, tiposcontocassa) from ordini where idordine=@p0", id))
    End Sub

    <Fact>
    Public Sub Evasione_ParzialeDallaRigaEOrdineUnaVolta()
        Dim f = ApriOrdini()
        NuovoOrdine(f)
        Dim idord = f.txtNumOrd.Text
        Dim ev = DalMenu(Of MelneNix.frmEvasionePiu)(Function(m) m.EvasioneOrdiniToolStripMenuItem)
        ev.cmdNuovo.PerformClick()
        ev.cbMandante.SelectedIndex = ev.cbMandante.FindStringExact("Mandante Ordini")
        ev.cbCliente.SelectedIndex = ev.cbCliente.FindStringExact("Cliente Ordini")
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ev.txtNumOrd1, {New KeyEventArgs(Keys.F9)})
        ev.listaOrdini.CurrentCell = ev.listaOrdini.Rows(0).Cells(1)
        'double-clicked twice, the order is taken once
        For i = 1 To 2
            GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ev.listaOrdini, {EventArgs.Empty})
        Next
        ' A second double-click on the same order does not put it in the second order box.
        Assert.Equal("", ev.txtNumOrd2.Text)
        ev.cmdIns.PerformClick()
        'the line's panel: 5 of the 12 to invoice
        ev.DettOrdine.CurrentCell = ev.DettOrdine.Rows(0).Cells(1)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ev.DettOrdine, {EventArgs.Empty})
        Assert.True(ev.GroupBox5.Visible)
        ' The line panel starts from the 12 pieces still to invoice.
        Assert.Equal("12", ev.txtNR.Text)
        ev.txtNR.Text = "5"
        ev.Button15.PerformClick()
        ' Five pieces at 10 give 50,00 for the line and the imponibile; with 22% VAT the total is
        ' 61,00.
        Assert.Equal({"50,00", "50,00", "61,00"}, {CStr(ev.DettOrdine.Rows(0).Cells(13).Value), ev.TextBox2.Text, ev.TextBox4.Text})
        ev.Button16.PerformClick()
        ev.TextBox1.Text = "78"
        Assert.Contains("OK ! Documento salvato con successo", Messaggi(Sub() ev.cmdSalva.PerformClick()))
        Dim idfat = CInt(ev.txtNumOrd.Text)
        Assert.Equal(61.0, CDbl(Valore("select F_Totalefat from fatture where idfat=@p0", idfat)))
        Assert.Equal("5|50", Valore("select concat_ws('|', 0+df_Nr, 0+DF_Totale) from dettfatture where idfat=@p0", idfat))
        ' A partly invoiced order gets evaso 2, where a fully invoiced one gets 1.
        Assert.Equal(2, CInt(Valore("select evaso from ordini where idordine=@p0", idord)))
    End Sub

End Class

Imports System.IO
Imports System.Net
Imports System.Reflection

''' <summary>Quotes (frmPreventivo), transport costs (frmTrasporti) and quote to order, through their forms.</summary>
Public Class PreventiviTests
    Implements IDisposable

    Private Shared codman, codcli, codage, codpag As Integer

    Public Sub New()
        ' xUnit builds a new instance for each test, so this constructor runs before every test;
        ' the inserts are guarded by "where not exists", which keeps one principal, client, agent
        ' and payment 808 however many times it runs.
        Sql("insert into mandanti (RagSoc) select 'Mandante Preventivi' from dual where not exists (select 1 from mandanti where RagSoc='Mandante Preventivi')")
        Sql("insert into clienti (RagSoc) select 'Cliente Preventivi' from dual where not exists (select 1 from clienti where RagSoc='Cliente Preventivi')")
        Sql("insert into agenti (RagSoc) select 'Agente Preventivi' from dual where not exists (select 1 from agenti where RagSoc='Agente Preventivi')")
        Sql("insert into tabpagamenti (codpag, despag) select 808, 'Rimessa Preventivi' from dual where not exists (select 1 from tabpagamenti where codpag=808)")
        ' The codes are read back by name rather than kept from the inserts, because on a second
        ' run the guarded inserts add nothing and the existing rows must be found.
        codman = CInt(Valore("select codman from mandanti where RagSoc='Mandante Preventivi'"))
        codcli = CInt(Valore("select codcli from clienti where RagSoc='Cliente Preventivi'"))
        codage = CInt(Valore("select codage from agenti where RagSoc='Agente Preventivi'"))
        codpag = 808
        ' Clears what earlier tests left for this principal. Detail lines go before their quotes,
        ' so no line is left pointing at a removed quote; the price list and client card are then
        ' rebuilt from scratch.
        Sql("delete from dettpreventivi where codman=@p0", codman)
        Sql("delete from preventivi where codman=@p0", codman)
        Sql("delete from listino where idman=@p0", codman)
        Sql("delete from tabtrasporti where idman=@p0", codman)
        Sql("delete from mand_cli where codman=@p0", codman)
        ' The one article every test uses: a pack of 6 (quantita) at 10 each with 22% VAT, so 2
        ' packs give 12 pieces and a total of 120.
        Sql("insert into listino (idman, codicearticolo, descrizione, unitadimisura, moltiplicatore, quantita, listinoass, perciva, datalistino2) values (@p0, 'PRE-ART', 'Articolo Preventivi', 'PZ', 1, 6, 10, 22, 0)", codman)
        ' The principal-client card brings agent and payment into a new quote; with all five
        ' discounts at 0 the line totals are plain quantity times price.
        Sql("insert into mand_cli (codman, codcli, codage, pagam, Sc_1_01, Sc_1_02, Sc_1_03, Sc_1_04, Sc_1_05) values (@p0, @p1, @p2, @p3, 0, 0, 0, 0, 0)", codman, codcli, codage, codpag)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test so no window from one test stays open into the next.
        ChiudiTutto()
    End Sub

    ''' <summary>Opens the quote window from frmMain's Preventivi menu.</summary>
    Private Function Apri() As MelneNix.frmPreventivo
        ' The menu click goes through the main window, as a user would, and the form it opens is
        ' then read from Module1.FormPreventivo.
        Dim main = ApriProgramma("A")
        main.PreventiviToolStripMenuItem.PerformClick()
        ' Lets the menu's handler and any pending window messages finish before the form is read.
        Application.DoEvents()
        Return MelneNix.Module1.FormPreventivo
    End Function

    Private Sub Clic(c As Control)
        Evento(c, "Click")
    End Sub

    Private Sub Evento(c As Control, nome As String, Optional args As EventArgs = Nothing)
        ' Calls the protected On<event> method of Control by reflection, so the form's own
        ' handlers run as if the user acted; the call is virtual, so a control's override is the
        ' one that runs. A missing args becomes EventArgs.Empty.
        GetType(Control).GetMethod("On" & nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {If(args, EventArgs.Empty)})
    End Sub

    Private Sub Invio(c As Control)
        ' Chr(13) is the Enter key, which the article-code box takes as its cue to look the code
        ' up.
        Evento(c, "KeyPress", New KeyPressEventArgs(Chr(13)))
    End Sub

    ''' <summary>A new quote as the user starts it: Nuovo, then principal and client chosen in their combos (the
    ''' client's card brings agent and payment).</summary>
    Private Sub Testata(f As MelneNix.frmPreventivo)
        ' Button6 is Nuovo; the combos are then set by display text, and FindStringExact gives -1
        ' (no selection) if the seeded names are missing.
        f.Button6.PerformClick()
        f.cbMandante.SelectedIndex = f.cbMandante.FindStringExact("Mandante Preventivi")
        f.EasycbCliente.SelectedIndex = f.EasycbCliente.FindStringExact("Cliente Preventivi")
    End Sub

    ''' <summary>Types the article code, Enter, then the quantity, and inserts the line.</summary>
    Private Sub Riga(f As MelneNix.frmPreventivo, qnt As Integer)
        f.txtCodArticolo.Text = "PRE-ART"
        ' Enter looks the code up. DialogResult.No is the answer Messaggi gives to any prompt
        ' raised along the way.
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        ' The Integer goes into Text through VB's implicit conversion; 2 becomes "2".
        f.txtQnt.Text = qnt
        Messaggi(Sub() Clic(f.cmdIns), DialogResult.No)
    End Sub

    Private Function NuovoPreventivo(f As MelneNix.frmPreventivo) As Integer
        Testata(f)
        Riga(f, 2)
        ' Saves the header after one line of 2 packs, that is 12 pieces and 120.
        Dim msg = Messaggi(Sub() Clic(f.cmdSalvaOrdine))
        Assert.Contains("OK - Preventivo salvato con successo.", msg)
        ' txtNumOrd holds the quote's database id (idordine), not the number printed on it.
        Return CInt(f.txtNumOrd.Text)
    End Function

    <Fact>
    Public Sub NuovoConCodiceDigitatoESalvataggio()
        Dim f = Apri()
        Testata(f)
        ' The agent and payment come from the client card once the client is chosen, not from
        ' anything typed.
        Assert.Equal(codage.ToString, f.txtIDAge.Text)
        Assert.Equal(codpag.ToString, f.txtIDPag.Text)
        Riga(f, 2)
        ' The quote already has a database id after the first line is inserted, before any save,
        ' which is why the line checks below can run first.
        Dim id = CInt(f.txtNumOrd.Text)
        Assert.Equal(1, f.DettOrdine.Rows.Count)
        ' 2 packs × 6 = 12 pieces; 12 × 10 = 120; with 22% VAT, 120 + 26,40 = 146,40 on the form.
        Assert.Equal(12.0, CDbl(Valore("select Nr from dettpreventivi where idordine=@p0 and codart='PRE-ART'", id)))
        Assert.Equal(120.0, CDbl(Valore("select totale from dettpreventivi where idordine=@p0", id)))
        Assert.Equal("120,00", f.txtTotImponibile.Text)
        Assert.Equal("146,40", f.txtTotTotale.Text)
        Assert.Contains("OK - Preventivo salvato con successo.", Messaggi(Sub() Clic(f.cmdSalvaOrdine)))
        Assert.Equal(codcli, CInt(Valore("select codcli from preventivi where idordine=@p0", id)))
        Assert.Equal(120.0, CDbl(Valore("select imponibile from preventivi where idordine=@p0", id)))
        ' The quotes of this principal were deleted in the constructor, so this one is numbered 1.
        Assert.Equal(1, CInt(Valore("select numord from preventivi where idordine=@p0", id)))
    End Sub

    <Fact>
    Public Sub PagamentoSceltoNelCombo()
        ' Guarded so a second payment exists for the combo without duplicating on later runs.
        Sql("insert into tabpagamenti (codpag, despag) select 809, 'Bonifico Prova' from dual where not exists (select 1 from tabpagamenti where codpag=809)")
        Dim f = Apri()
        Testata(f)
        f.cbPagamento.SelectedIndex = f.cbPagamento.FindStringExact("Bonifico Prova")
        Riga(f, 1)
        Assert.Contains("OK - Preventivo salvato con successo.", Messaggi(Sub() Clic(f.cmdSalvaOrdine)))
        ' The payment picked in the combo replaces the one the client card brought (808).
        Assert.Equal(809, CInt(Valore("select codpag from preventivi where idordine=@p0", CInt(f.txtNumOrd.Text))))
    End Sub

    <Fact>
    Public Sub StessoArticoloSommaLaQuantita()
        Dim f = Apri()
        Dim id = NuovoPreventivo(f)
        f.txtCodArticolo.Text = "PRE-ART"
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        f.txtQnt.Text = 3
        ' Answering Yes to the prompt about the article being already there adds to the existing
        ' line instead of making a second one.
        Dim msg = Messaggi(Sub() Clic(f.cmdIns), DialogResult.Yes)
        ' The messages are joined because Assert.Contains on a collection wants an exact element,
        ' while here only part of the text is known.
        Assert.Contains("già presente", String.Join("|", msg))
        ' 2 + 3 = 5 packs, 5 × 6 = 30 pieces, 30 × 10 = 300.
        Assert.Equal(5.0, CDbl(Valore("select Qnt from dettpreventivi where idordine=@p0", id)))
        Assert.Equal(30.0, CDbl(Valore("select Nr from dettpreventivi where idordine=@p0", id)))
        Assert.Equal("300,00", f.txtTotImponibile.Text)
        'an article at 2,35 a piece: 2 pieces, then 3 summed, 5 × 2,35 = 11,75 with its cents
        Sql("insert into listino (idman, codicearticolo, descrizione, unitadimisura, moltiplicatore, quantita, listinoass, perciva, datalistino2) values (@p0, 'PRE-AR2', 'Vite', 'PZ', 1, 1, 2.35, 22, 0)", codman)
        f.txtCodArticolo.Text = "PRE-AR2"
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        f.txtQnt.Text = 2
        Messaggi(Sub() Clic(f.cmdIns), DialogResult.No)
        f.txtCodArticolo.Text = "PRE-AR2"
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        f.txtQnt.Text = 3
        Messaggi(Sub() Clic(f.cmdIns), DialogResult.Yes)
        Assert.Equal("5|11.75", CStr(Valore("select concat_ws('|', 0+Nr, 0+totale) from dettpreventivi where idordine=@p0 and codart='PRE-AR2'", id)))
    End Sub

    <Fact>
    Public Sub ConfezioneVuotaContaUno()
        Dim f = Apri()
        Testata(f)
        f.txtCodArticolo.Text = "PRE-ART"
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        ' With the pack box emptied after the lookup, each unit counts as one piece: 2 units give
        ' Nr 2 and 2 × 10 = 20.
        f.txtCF.Text = ""
        f.txtQnt.Text = 2
        Messaggi(Sub() Clic(f.cmdIns), DialogResult.No)
        Dim id = CInt(f.txtNumOrd.Text)
        Assert.Equal(2.0, CDbl(Valore("select Nr from dettpreventivi where idordine=@p0", id)))
        Assert.Equal(20.0, CDbl(Valore("select totale from dettpreventivi where idordine=@p0", id)))
    End Sub

    <Fact>
    Public Sub RigaModificataAZeroPezzi()
        Dim f = Apri()
        Dim id = NuovoPreventivo(f)
        ' The row is selected and made current so the double-click loads this line back into the
        ' edit boxes, and cmdIns then rewrites it instead of adding one.
        f.DettOrdine.Rows(0).Selected = True
        f.DettOrdine.CurrentCell = f.DettOrdine.Rows(0).Cells(1)
        Evento(f.DettOrdine, "DoubleClick")
        f.txtQnt.Text = 0
        Messaggi(Sub() Clic(f.cmdIns), DialogResult.No)
        'a line edited down to 0 pieces is stored with a net price of 0
        Assert.Equal("0|0", CStr(Valore("select concat_ws('|', 0+Nr, 0+PrzNetto) from dettpreventivi where idordine=@p0", id)))
    End Sub

    <Fact>
    Public Sub SalvaSenzaRigheESenzaCodice()
        Dim f = Apri()
        Testata(f)
        ' With no article code, insertion stops at the first check; with code and description but
        ' no quantity, it stops at the next.
        Assert.Contains("Inserire il codice", Messaggi(Sub() Clic(f.cmdIns)))
        f.txtCodArticolo.Text = "PRE-ART"
        f.txtDesArticolo.Text = "Articolo Preventivi"
        Assert.Contains("Inserire la quantità", Messaggi(Sub() Clic(f.cmdIns)))
    End Sub

    <Fact>
    Public Sub ElencoEStatoEvaso()
        Dim f = Apri()
        Dim id = NuovoPreventivo(f)
        ' With chkDate checked, Button4 fills the list that is searched for the saved quote.
        f.chkDate.Checked = True
        Clic(f.Button4)
        ' Column 9 of the list holds idordine; First throws if the saved quote is not listed.
        Dim riga = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(9).Value) = id)
        f.GridListaOrdini.ClearSelection()
        riga.Selected = True
        f.GridListaOrdini.CurrentCell = riga.Cells(1)
        ' PictureBox1 marks the selected quote as fulfilled (evaso 1) and PictureBox2 sets it back
        ' to 0.
        Assert.Contains("OK - Aggiornamento eseguito con successo.", Messaggi(Sub() Evento(f.PictureBox1, "Click")))
        Assert.Equal(1, CInt(Valore("select evaso from preventivi where idordine=@p0", id)))
        Messaggi(Sub() Evento(f.PictureBox2, "Click"))
        Assert.Equal(0, CInt(Valore("select evaso from preventivi where idordine=@p0", id)))
    End Sub

    <Fact>
    Public Sub CancellaRigaEPreventivo()
        Dim f = Apri()
        Dim id = NuovoPreventivo(f)
        f.DettOrdine.Rows(0).Selected = True
        f.DettOrdine.CurrentCell = f.DettOrdine.Rows(0).Cells(1)
        Evento(f.DettOrdine, "DoubleClick")
        ' cmdCan removes the line loaded by the double-click once its prompt gets Yes;
        ' cmdEliminaOrdine then removes the whole quote.
        Messaggi(Sub() Clic(f.cmdCan), DialogResult.Yes)
        Assert.Equal(0L, CLng(Valore("select count(*) from dettpreventivi where idordine=@p0", id)))
        Assert.Contains("OK - Preventivo cancellato.", Messaggi(Sub() Clic(f.cmdEliminaOrdine), DialogResult.Yes))
        Assert.Equal(0L, CLng(Valore("select count(*) from preventivi where idordine=@p0", id)))
    End Sub

    <Fact>
    Public Sub PdfScrittoEStato()
        ' The report template is copied from the source tree, five folders up from the test
        ' assembly's location, into report beside the program, overwriting any older copy.
        Dim dir = Path.Combine(Application.StartupPath, "report")
        Directory.CreateDirectory(dir)
        File.Copy(Path.Combine(Path.GetDirectoryName(New Uri(GetType(PreventiviTests).Assembly.CodeBase).LocalPath), "../../../../../MelneNix/src/report/Preventivo.frx"), Path.Combine(dir, "Preventivo.frx"), True)
        Dim f = Apri()
        Dim id = NuovoPreventivo(f)
        ' No is the answer given to the prompt that follows the PDF export.
        Messaggi(Sub() Clic(f.cmdPDF), DialogResult.No)
        ' The file goes into a folder named for the current year and takes the first 10 characters
        ' of the principal and client names.
        Dim pdf = Path.Combine(Application.StartupPath, "Preventivi-" & Today.Year, "Preventivo-" & f.txtNumOrdMand.Text & "-Mandante P-Cliente Pr.pdf")
        Assert.True(File.Exists(pdf), pdf)
        ' Reads the PDF as text and expects the article code to appear in it.
        Assert.Contains("PRE-ART", File.ReadAllText(pdf))
        Assert.Equal("pdf", CStr(Valore("select stato from preventivi where idordine=@p0", id)))
    End Sub

    ''' <summary>A transport by percentage applied to the quote, with an order of the same principal open; a cash
    ''' discount, then Ricalcola.</summary>
    <Fact>
    Public Sub TrasportoApplicatoAlPreventivo()
        ' A carrier of type P with amount 5, which the comments below treat as 5% of the taxable
        ' amount.
        Sql("insert into tabtrasporti (idman, vettore, tipo, importo, perciva, soglia) values (@p0, 'Corriere Prova', 'P', 5, 22, 0)", codman)
        Dim f = Apri()
        'an order of the same principal open: 2 packs of 6 at 10
        Messaggi(Sub() MelneNix.My.MyProject.Forms.frmMain.OrdiniToolStripMenuItem1.PerformClick())
        Dim o = MelneNix.Module1.FormOrdine
        o.Button6.PerformClick()
        ' These combos are set by value, the codes as strings, not by display text as in Testata.
        o.cbMandante.SelectedValue = CStr(codman)
        o.EasycbCliente.SelectedValue = CStr(codcli)
        o.txtCodArticolo.Text = "PRE-ART"
        Messaggi(Sub() Invio(o.txtCodArticolo))
        o.txtQnt.Text = "2"
        Messaggi(Sub() o.cmdIns.PerformClick())
        NuovoPreventivo(f)
        Messaggi(Sub() Clic(f.Trasporti))
        ' The transport window opened by the quote's Trasporti button; it lists only the one
        ' carrier of this principal.
        Dim t = Application.OpenForms.OfType(Of MelneNix.frmTrasporti).First()
        ' the principal's carrier opened by double-click and applied: 5% of 120 = 6,00, VAT 22% of 126 = 27,72
        Assert.Equal(1, t.GridTrasporti.Rows.Count)
        ApplicaPrimoVettore()
        Assert.Equal({"6,00", "126,00", "27,72", "153,72"}, {f.txtTotTrasporto.Text, f.txtTotImponibile.Text, f.txtTotIva.Text, f.txtTotTotale.Text})
        'the order is left as it was: 120 and its VAT 26,40
        Assert.Equal({"0,00", "120,00", "146,40"}, {o.txtTotTrasporto.Text, o.txtTotImponibile.Text, o.txtTotTotale.Text})
        'cash discount 10%, and Ricalcola keeps it and the 5% transport
        f.RadioButton5.Checked = True
        f.txtSconto.Text = "10"
        ' Button5 applies the discount and Button10 recalculates, which must keep both the
        ' discount and the 6,00 transport.
        f.Button5.PerformClick()
        f.Button10.PerformClick()
        Assert.Equal({"6,00", "113,40", "24,95", "138,35"}, {f.txtTotTrasporto.Text, f.txtTotImponibile.Text, f.txtTotIva.Text, f.txtTotTotale.Text})
    End Sub

    <Fact>
    Public Sub TrasportoSenzaVettore()
        Dim f = Apri()
        Testata(f)
        Messaggi(Sub() Clic(f.Trasporti))
        Dim t = Application.OpenForms.OfType(Of MelneNix.frmTrasporti).First()
        ' A new transport saved with no principal, carrier, type or amount is refused with the
        ' message checked.
        Clic(t.cmdNuovo)
        Assert.Contains("Inserire mandante, vettore, tipo e importo !", Messaggi(Sub() Clic(t.cmdSalva)))
    End Sub

    <Fact>
    Public Sub TrasformaInOrdine()
        ' Orders of this principal are cleared so the new order's line is the only one found by
        ' idordine.
        Sql("delete from dettordini where codman=@p0", codman)
        Sql("delete from ordini where codman=@p0", codman)
        Dim f = Apri()
        NuovoPreventivo(f)
        Assert.True(f.cmdTrasforma.Enabled)
        ' Yes to the prompt opens the order window with the quote's header and lines copied in.
        Messaggi(Sub() f.cmdTrasforma.PerformClick(), DialogResult.Yes)
        Dim o = Application.OpenForms.OfType(Of MelneNix.frmOrdine).First()
        Assert.True(o.Ordine.Visible)
        ' The client reference starts with the quote's number for its principal.
        Assert.StartsWith("Rif. Preventivo n. " & f.txtNumOrdMand.Text, o.txtRifCli.Text)
        Assert.Equal("PRE-ART", o.DettOrdine.Rows(0).Cells(1).Value)
        ' Saving answers Yes to its prompt; the order then keeps the quote's client, agent, 120
        ' and 12 pieces.
        Assert.Contains("OK - Ordine salvato con successo.", Messaggi(Sub() o.cmdSalvaOrdine.PerformClick(), DialogResult.Yes))
        Dim id = CInt(o.txtNumOrd.Text)
        Assert.Equal(codcli, CInt(Valore("select codcli from ordini where idordine=@p0", id)))
        Assert.Equal(codage, CInt(Valore("select codage from ordini where idordine=@p0", id)))
        Assert.Equal(120.0, CDbl(Valore("select imponibile from ordini where idordine=@p0", id)))
        Assert.Equal(12.0, CDbl(Valore("select Nr from dettordini where idordine=@p0 and codart='PRE-ART'", id)))
        ' Column 0 of the order grid holds the line's idriga, which must match the saved line.
        Assert.Equal(CInt(o.DettOrdine.Rows(0).Cells(0).Value), CInt(Valore("select idriga from dettordini where idordine=@p0", id)))
    End Sub

    <Fact>
    Public Sub RiapreDallElenco()
        Dim f = Apri()
        Dim id = NuovoPreventivo(f)
        ' A new blank quote is started and deleted; the window returns to its list, and the saved
        ' quote is still there to reopen.
        f.cmdNuovoOrd.PerformClick()
        Messaggi(Sub() f.cmdEliminaOrdine.PerformClick(), DialogResult.Yes)
        Assert.False(f.Ordine.Visible)
        f.chkDate.Checked = True
        f.Button4.PerformClick()
        Dim riga = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(9).Value) = id)
        f.GridListaOrdini.CurrentCell = riga.Cells(1)
        ' Double-clicking the row reopens the quote with header, agent, line and totals restored,
        ' and it can still be turned into an order.
        Evento(f.GridListaOrdini, "DoubleClick")
        Assert.True(f.Ordine.Visible)
        Assert.Equal("Cliente Preventivi", f.EasycbCliente.Text)
        Assert.Equal(codage.ToString, f.txtIDAge.Text)
        Assert.Equal("PRE-ART", f.DettOrdine.Rows(0).Cells(1).Value)
        Assert.Equal("120,00", f.txtTotImponibile.Text)
        Assert.True(f.cmdTrasforma.Enabled)
        ' cmdModificaOrdine makes the reopened quote editable again so it can be saved.
        f.cmdModificaOrdine.PerformClick()
        Assert.Contains("OK - Preventivo salvato con successo.", Messaggi(Sub() f.cmdSalvaOrdine.PerformClick()))
    End Sub

    <Fact>
    Public Sub CodiceCheNeTrovaPiuLasciaLaGriglia()
        Sql("insert into listino (idman, codicearticolo, descrizione, unitadimisura, moltiplicatore, quantita, listinoass, perciva, datalistino2) values (@p0, 'PRE-ART2', 'Dado', 'PZ', 1, 1, 5, 22, 0)", codman)
        Dim f = Apri()
        Testata(f)
        ' "PRE" matches both PRE-ART and PRE-ART2; the constructor emptied this principal's price
        ' list, so the grid shows exactly those 2.
        f.txtCodArticolo.Text = "PRE"
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        Assert.True(f.DataGridView1.Visible)
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        f.ButtonChiudiGrid.PerformClick()
        Assert.False(f.DataGridView1.Visible)
        ' An exact code finds one article and fills its description without showing the grid.
        f.txtCodArticolo.Text = "PRE-ART2"
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        Assert.False(f.DataGridView1.Visible)
        Assert.Equal("Dado", f.txtDesArticolo.Text)
    End Sub

    ''' <summary>The older quote window (frmPreventivi, no menu entry): a quote with no lines yet reopened from its
    ''' list, an article called up on price list 4, inserted, summed into by the same article, then edited down to 0
    ''' pieces.</summary>
    <Fact>
    Public Sub VecchiaFinestraArticoloDelListino4()
        ' Sets every article of the principal to 14 in the public list, which is the price
        ' expected once list 4 is chosen.
        Sql("update listino set listinopub=14 where idman=@p0", codman)
        Dim id As Integer
        ' VecchiaFinestra inserts an empty quote and returns its id through the ByRef argument.
        Dim f = VecchiaFinestra(id)
        ApriDallaLista(f, id)
        f.cmdModificaOrdine.PerformClick()
        f.cbListino.Text = "4"
        f.txtCodArticolo.Text = "PRE-ART"
        'Enter finds it, Enter again takes it
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        Assert.Equal("14,00", f.txtPrezzo.Text)
        '2 packs of 6 inserted, then the same article again, 3 packs summed into it: 30 pieces at 14 = 420
        f.txtQnt.Text = 2
        Messaggi(Sub() Clic(f.cmdIns), DialogResult.No)
        f.txtCodArticolo.Text = "PRE-ART"
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        f.txtQnt.Text = 3
        Assert.Contains("già presente", String.Join("|", Messaggi(Sub() Clic(f.cmdIns), DialogResult.Yes)))
        Assert.Equal("30|420", CStr(Valore("select concat_ws('|', 0+Nr, 0+totale) from dettpreventivi where idordine=@p0", id)))
        ' Column 12 of the grid holds the line total.
        Assert.Equal(420.0, CDbl(f.DettOrdine.Rows(0).Cells(12).Value))
        Assert.Equal("420,00", f.txtTotImponibile.Text)
        f.DettOrdine.Rows(0).Selected = True
        f.DettOrdine.CurrentCell = f.DettOrdine.Rows(0).Cells(1)
        Evento(f.DettOrdine, "DoubleClick")
        f.txtQnt.Text = 0
        Messaggi(Sub() Clic(f.cmdIns), DialogResult.No)
        'the line edited down to 0 pieces is stored with net price and total 0
        Assert.Equal("0|0|0", CStr(Valore("select concat_ws('|', 0+Nr, 0+PrzNetto, 0+totale) from dettpreventivi where idordine=@p0", id)))
    End Sub

    ''' <summary>The older quote window, commissions by client (D): a client card with empty commission boxes gives
    ''' the article commissions 0; the quote with its line (multiplier 1) reopens from its list when the card asks for
    ''' the multiplier (its column shown), and when the card is deleted.</summary>
    <Fact>
    Public Sub VecchiaFinestraSchedaClienteVuotaOAssente()
        ' Empty commission fields on the client card must come out as 0, not as an error.
        Sql("update mand_cli set clipercaz=null, clipercag=null, clipercag1=null where codman=@p0", codman)
        Dim id As Integer
        Dim f = VecchiaFinestra(id)
        ApriDallaLista(f, id)
        f.cmdModificaOrdine.PerformClick()
        f.opt1.Checked = True
        f.opt5.Checked = True
        f.txtCodArticolo.Text = "PRE-ART"
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        Messaggi(Sub() Invio(f.txtCodArticolo), DialogResult.No)
        ' All three commission boxes read 0 after the lookup.
        Assert.Equal({"0", "0", "0"}, {f.txtPercAz.Text, f.txtPercAg.Text, f.txtPercAg1.Text})
        f.txtQnt.Text = 2
        Messaggi(Sub() Clic(f.cmdIns), DialogResult.No)
        ' With the card set to ask for the multiplier, reopening shows the Molt2 column; after the
        ' card is deleted the quote must still reopen with its line.
        Sql("update mand_cli set moltiplicatore='S' where codman=@p0", codman)
        ApriDallaLista(f, id)
        Assert.True(f.DettOrdine.Columns("Molt2").Visible)
        Sql("delete from mand_cli where codman=@p0", codman)
        ApriDallaLista(f, id)
        Assert.Equal("PRE-ART", f.DettOrdine.Rows(0).Cells(1).Value)
    End Sub

    ' The older quote window open on a new quote of the class's principal and client with no lines yet (its id in id).
    Private Function VecchiaFinestra(ByRef id As Integer) As MelneNix.frmPreventivi
        ' Written straight into the table with numOrd 1 and zero totals, so the older window has a
        ' quote to list with no lines.
        Sql("insert into preventivi (codman, numOrd, dataord, codcli, codage, codpag, imponibile, iva, totaleord) values (@p0, 1, curdate(), @p1, @p2, @p3, 0, 0, 0)", codman, codcli, codage, codpag)
        ' The highest id for the principal is taken as the row just inserted.
        id = CInt(Valore("select max(idordine) from preventivi where codman=@p0", codman))
        ' The older window has no menu entry, so it is created here and shown as a child of the
        ' main window.
        Dim f As New MelneNix.frmPreventivi With {.MdiParent = ApriProgramma("A")}
        f.Show()
        Return f
    End Function

    ' Reopens quote id in the older window by a double-click on its row of the list.
    Private Sub ApriDallaLista(f As MelneNix.frmPreventivi, id As Integer)
        ' Column 9 holds idordine; the current cell is set on column 1 of that row before the
        ' double-click.
        f.GridListaOrdini.CurrentCell = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(9).Value) = id).Cells(1)
        Evento(f.GridListaOrdini, "DoubleClick")
    End Sub

    <Fact>
    Public Sub XlsNonAbilitato()
        Dim f = Apri()
        ' Button15 gives a message about XLS export, searched in the joined messages.
        Assert.Contains("Export in XLS", String.Join("|", Messaggi(Sub() Clic(f.Button15))))
    End Sub

    <Fact>
    Public Sub EmailSenzaPostaConfigurata()
        Dim dir = Path.Combine(Application.StartupPath, "report")
        Directory.CreateDirectory(dir)
        File.Copy(Path.Combine(Path.GetDirectoryName(New Uri(GetType(PreventiviTests).Assembly.CodeBase).LocalPath), "../../../../../MelneNix/src/report/Preventivo.frx"), Path.Combine(dir, "Preventivo.frx"), True)
        ' Blanks the four mail settings and keeps the old ones so they are put back at the end.
        Dim prima = Posta({"", "", "", ""})
        Dim f = Apri()
        NuovoPreventivo(f)
        ' Sending with no outgoing mail configured gives the message checked and opens the mail
        ' settings window.
        Dim msg = Messaggi(Sub() Clic(f.cmdInvia), DialogResult.Yes)
        Assert.Contains("Configurare la posta in uscita", msg)
        Assert.True(Application.OpenForms.OfType(Of MelneNix.frmSettingEmail).Any())
        Posta(prima)
    End Sub

    ' Sets the program's PEC settings (User, Password, Porta, Server) and returns the ones it replaced (shared with other tests).
    Private Function Posta(valori() As String) As String()
        ' The product name of the program's assembly is used as the settings application name, so
        ' these are the same settings the program reads.
        Dim app = GetType(MelneNix.frmMain).Assembly.GetCustomAttribute(Of AssemblyProductAttribute)().Product
        Dim nomi = {"User", "Password", "Porta", "Server"}
        ' A setting not yet stored reads as "", so the values handed back can always be saved
        ' again.
        Dim prima = nomi.Select(Function(n) GetSetting(app, "PEC", n, "")).ToArray()
        ' Expects exactly four values, in the order of nomi.
        For i = 0 To 3
            SaveSetting(app, "PEC", nomi(i), valori(i))
        Next
        Return prima
    End Function

    <Fact>
    Public Sub EmailDelPreventivoRiaperto()
        Dim dir = Path.Combine(Application.StartupPath, "report")
        Directory.CreateDirectory(dir)
        File.Copy(Path.Combine(Path.GetDirectoryName(New Uri(GetType(PreventiviTests).Assembly.CodeBase).LocalPath), "../../../../../MelneNix/src/report/Preventivo.frx"), Path.Combine(dir, "Preventivo.frx"), True)
        ' Both the client and the agent get an address, so the sent mail must carry both.
        Sql("update clienti set email='cliente.preventivi@example.it' where codcli=@p0", codcli)
        Sql("update agenti set email='agente.preventivi@example.it' where codage=@p0", codage)
        Dim f = Apri()
        Dim id = NuovoPreventivo(f)
        'back to the list, then the quote reopened by double-click
        f.Button23.PerformClick()
        Assert.False(f.Ordine.Visible)
        f.chkDate.Checked = True
        f.Button4.PerformClick()
        f.GridListaOrdini.CurrentCell = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(9).Value) = id).Cells(1)
        Evento(f.GridListaOrdini, "DoubleClick")
        Dim msg As List(Of String) = Nothing
        ' The send runs inside PostaInviata, which gives back the mail as text; it is searched for
        ' both addresses and the subject.
        Dim ricevuto = PostaInviata(Sub() msg = Messaggi(Sub() Clic(f.cmdInvia), DialogResult.Yes))
        Assert.Contains("OK !!! - Il messaggio è stato inviato correttamente", msg)
        Assert.Contains("<cliente.preventivi@example.it>", ricevuto)
        Assert.Contains("<agente.preventivi@example.it>", ricevuto)
        ' The subject is built from the quote's number for its principal and the full principal
        ' and client names.
        Assert.Contains("Subject: Preventivo n." & f.txtNumOrdMand.Text & " - Mandante Preventivi - Cliente Preventivi", ricevuto)
        'Chiudi back to the list, then the list's Chiudi closes the window
        f.Button23.PerformClick()
        f.Button3.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

End Class

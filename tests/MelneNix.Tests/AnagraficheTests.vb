Imports System.Reflection

''' <summary>Master data: clients (frmClienti), principals (frmMandanti), principal-client cards (frmMandCli), agents (FrmAgenti),
''' stepped budget (frmListaS), article list (frmArticoli).</summary>
Public Class AnagraficheTests
    Implements IDisposable

    ''' <summary>
    ''' Key of the principal 'Mandante Anagrafiche', read in the constructor; tests attach orders,
    ''' invoices, targets, cards and listino rows to it.
    ''' </summary>
    Private codman As Integer
    ''' <summary>
    ''' Main window from ApriProgramma; Apri clicks its menu items and takes the new MDI child from
    ''' it.
    ''' </summary>
    Private main As MelneNix.frmMain

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts here by deleting the rows
    ''' earlier runs left and seeding the lookups the forms need.
    ''' </summary>
    Public Sub New()
        ' Child rows go before clienti because each subquery finds its clients by name; once those
        ' clients are deleted the subqueries match nothing and the child rows stay behind.
        Sql("delete from mand_cli where codcli in (select codcli from clienti where RagSoc like '% Anagrafiche')")
        Sql("delete from targets where codcli in (select codcli from clienti where RagSoc like '% Anagrafiche')")
        Sql("delete from target where codcli in (select codcli from clienti where RagSoc like '% Anagrafiche')")
        Sql("delete from ordini where codcli in (select codcli from clienti where RagSoc like '% Anagrafiche')")
        Sql("delete from clienti where RagSoc like '% Anagrafiche'")
        ' 'RON-1' is removed so that Articolo_scelto_con_F9_torna_al_documento can insert it
        ' again.
        Sql("delete from listino where codicearticolo like 'ANA-%' or codicearticolo = 'RON-1'")
        Sql("delete from mand_cli where codcli in (select codcli from clienti where RagSoc like 'Cliente %')")
        Sql("delete from ordini where codcli in (select codcli from clienti where RagSoc like 'Cliente %')")
        ' The invoice number FT-1 is fixed, so it is deleted by number before
        ' Cliente_ordini_e_fatture_dalla_scheda inserts it again.
        Sql("delete from fatture where F_NumFat = 'FT-1'")
        Sql("delete from clienti where RagSoc like 'Cliente %'")
        Sql("delete from mandanti where RagSoc like 'Mandante Nuova%'")
        Sql("delete from agenti where RagSoc = 'Agente Nuovo'")
        ' The 'where not exists' seeds make the constructor repeatable: the category, bank,
        ' payment code 9061 and principal are created once and reused, and Scegli and DoppioClic
        ' look them up by exact text.
        Sql("insert into categoriaclienti (categoria) select 'Dettaglio' from dual where not exists (select 1 from categoriaclienti where categoria='Dettaglio')")
        Sql("insert into tabbanche (desban, abiban, cabban) select 'Banca Prova', '01005', '03200' from dual where not exists (select 1 from tabbanche where desban='Banca Prova')")
        Sql("insert into tabpagamenti (codpag, despag) select 9061, 'Rimessa Prova' from dual where not exists (select 1 from tabpagamenti where codpag=9061)")
        Sql("insert into mandanti (RagSoc, nazione) select 'Mandante Anagrafiche', 'IT' from dual where not exists (select 1 from mandanti where RagSoc='Mandante Anagrafiche')")
        ' Read after the insert, so codman is the key of the principal whether it already existed
        ' or was just created.
        codman = CInt(Valore("select codman from mandanti where RagSoc='Mandante Anagrafiche'"))
        ' Operator type "A"; ApriProgramma waits up to 20 s for frmAvvio to hand over before
        ' returning frmMain.
        main = ApriProgramma("A")
    End Sub

    ''' <summary>
    ''' Called by xUnit after each test; closing every window lets the next constructor open fresh
    ''' forms and reset FormAttivo.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    ''' <summary>Raises a control's event as the user would (OnClick, OnDoubleClick, OnValidated...).</summary>
    Private Shared Sub Alza(c As Control, metodo As String)
        ' OnClick, OnValidated and the other On… methods are protected, hence reflection; the
        ' parameter-type array picks the overload taking EventArgs, and Invoke dispatches on the
        ' control's runtime type, so overrides run too.
        c.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(c, {EventArgs.Empty})
        ' Lets any messages the handler posted run before the test reads the form.
        Application.DoEvents()
    End Sub

    'From its entry in the main window's menu.
    Private Function Apri(Of T As Form)(voce As ToolStripMenuItem) As T
        ' The menu handler opens the form as a child of main. Last takes the last child of type T
        ' in MdiChildren and throws if none opened.
        voce.PerformClick()
        Application.DoEvents()
        Return main.MdiChildren.OfType(Of T)().Last()
    End Function

    ''' <summary>New client through Nuovo and Salva; answers the offer of a principal card (No unless told).</summary>
    Private Function NuovoCliente(f As MelneNix.frmClienti, nome As String, Optional scheda As DialogResult = DialogResult.No) As List(Of String)
        ' Button11 starts a new card and Button10 saves it. The scheda answer goes to every box
        ' the save opens, including the "Cliente Salvato" one, not only to the principal-card
        ' offer.
        f.Button11.PerformClick()
        f.txtRagSoc.Text = nome
        Scegli(f.cbCategoria, "Dettaglio")
        f.txtCitta.Text = "Roma"
        f.CheckBox2.Checked = True
        Return Messaggi(Sub() f.Button10.PerformClick(), scheda)
    End Function

    ''' <summary>Picks an item of a combo box as the user does (the list's choice, then the commit).</summary>
    Private Shared Sub Scegli(cb As ComboBox, testo As String)
        ' FindStringExact returns -1 when the text is missing, which clears the selection; the
        ' commit is raised regardless.
        cb.SelectedIndex = cb.FindStringExact(testo)
        ' Setting SelectedIndex raises SelectedIndexChanged but not SelectionChangeCommitted,
        ' which otherwise fires only on a user pick, so it is raised by reflection.
        cb.GetType().GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cb, {EventArgs.Empty})
    End Sub

    ''' <summary>A double-click on the grid row whose cell in column col holds the text.</summary>
    Private Shared Sub DoppioClic(g As DataGridView, col As Integer, testo As String)
        ' First throws if no row's cell matches, failing the test at the lookup rather than at a
        ' later assertion.
        Dim r = g.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(col).Value) = testo)
        g.CurrentCell = r.Cells(col)
        ' Clears other selections so that handlers reading either CurrentCell or the selected rows
        ' find the same row.
        g.ClearSelection()
        r.Selected = True
        Alza(g, "OnDoubleClick")
    End Sub

    Private Sub Cerca(f As MelneNix.frmClienti, testo As String)
        ' Button12 runs the search on the text typed into txtCerca.
        f.txtCerca.Text = testo
        f.Button12.PerformClick()
    End Sub

    <Fact>
    Public Sub Cliente_nuovo_salvato_e_trovato()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        Dim m = NuovoCliente(f, "Cliente Anagrafiche")
        ' Contains instead of Equal: the save also opens the principal-card offer, answered No
        ' here.
        Assert.Contains("OK - Cliente Salvato.", m)
        ' The key MySQL gave the row must be the one the form shows in txtIDCliente.
        Dim id = CInt(Valore("select codcli from clienti where RagSoc='Cliente Anagrafiche'"))
        Assert.Equal(id.ToString, f.txtIDCliente.Text)
        ' Consenso comes from its own box (CheckBox2), Informativa from CheckBox1.
        Assert.Equal("S", Valore("select Consenso from clienti where codcli=@p0", id))
        Assert.Equal("N", Valore("select Informativa from clienti where codcli=@p0", id))
        Cerca(f, "Cliente Anagrafiche")
        ' Exactly one row, because the constructor deleted every client named '% Anagrafiche'
        ' before this one was created.
        Assert.Equal(1, f.GridOperatori.Rows.Count)
        Assert.Equal(id.ToString, f.GridOperatori.Rows(0).Cells(0).Value)
        Assert.Equal("Roma", f.GridOperatori.Rows(0).Cells(4).Value)
        Assert.Equal("Numero Clienti: 1", f.NB.Text)
    End Sub

    <Fact>
    Public Sub Cliente_senza_ragione_sociale_non_salvato()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        Dim m = NuovoCliente(f, "")
        ' Comparing the whole array checks that the warning is the only box: no save message and
        ' no card offer.
        Assert.Equal({"Inserire almeno la ragione sociale !"}, m.ToArray)
    End Sub

    <Fact>
    Public Sub Cliente_con_fido_non_numerico_segnalato_poi_salvato()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        f.Button11.PerformClick()
        f.txtRagSoc.Text = "Fido Anagrafiche"
        Scegli(f.cbCategoria, "Dettaglio")
        ' Text that is not a number, with no other change to the card.
        f.txtMaxFido.Text = "1000 euro"
        ' A fido that is not a number is reported: nothing is written and the card stays open for a retry.
        Assert.Single(Messaggi(Sub() f.Button10.PerformClick()))
        ' count(*) comes back as a 64-bit integer, so the expected value is written 0L; a boxed
        ' Integer 0 would not equal it.
        Assert.Equal(0L, Valore("select count(*) from clienti where RagSoc='Fido Anagrafiche'"))
        Assert.True(f.Cliente.Visible)
        f.txtMaxFido.Text = "1000"
        ' Same card, now with a numeric fido; No declines the principal-card offer.
        Assert.Contains("OK - Cliente Salvato.", Messaggi(Sub() f.Button10.PerformClick(), DialogResult.No))
        Assert.Equal(1000.0, CDbl(Valore("select maxfid from clienti where RagSoc='Fido Anagrafiche'")))
    End Sub

    <Fact>
    Public Sub Cliente_aperto_modificato_ed_eliminato()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        NuovoCliente(f, "Cliente Uno")
        ' The client row stores the category's idcat, not its name; both sides go through ToString
        ' because the column types can differ.
        Dim idcat = Valore("select idcat from categoriaclienti where categoria='Dettaglio'")
        Assert.Equal(idcat.ToString, Valore("select CatCli from clienti where RagSoc='Cliente Uno'").ToString)
        f.Button14.PerformClick()
        Cerca(f, "Cliente Uno")
        ' Column 1 of the grid holds the business name.
        DoppioClic(f.GridOperatori, 1, "Cliente Uno")
        Assert.True(f.Cliente.Visible)
        Assert.Equal("Dettaglio", f.cbCategoria.Text)
        ' The reopened client keeps his category: Salva needs no retyping.
        f.Button8.PerformClick()
        f.txtTelefono1.Text = "06123456"
        ' Telephone is changed and saved, then checked in the row together with the category kept.
        Assert.Contains("OK - Cliente Salvato.", Messaggi(Sub() f.Button10.PerformClick(), DialogResult.No))
        Assert.Equal("06123456", Valore("select telef1 from clienti where RagSoc='Cliente Uno'"))
        Assert.Equal(idcat.ToString, Valore("select CatCli from clienti where RagSoc='Cliente Uno'").ToString)
        ' After the new client, the opened one's delete button deletes.
        Assert.Equal("Elimina", f.Button4.Text)
        ' Yes confirms the delete and also answers the confirmation box that follows.
        Dim m = Messaggi(Sub() f.Button4.PerformClick(), DialogResult.Yes)
        Assert.Contains("OK - Cliente Cancellato.", m)
        Assert.Equal(0L, Valore("select count(*) from clienti where RagSoc='Cliente Uno'"))
    End Sub

    <Fact>
    Public Sub Cliente_salvato_dopo_gli_articoli_inevasi_ed_eliminato()
        'a window of the orders (Articoli inevasi) opened and closed: the client saved later is a plain client
        Messaggi(Sub() Apri(Of MelneNix.frmInevaso)(main.ArticoliInevasiToolStripMenuItem).Close())
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        Assert.Contains("OK - Cliente Salvato.", NuovoCliente(f, "Cliente Due"))
        ' NuovoCliente's default No declined the card offer, so no mand_cli row exists for this
        ' client.
        Assert.Equal(0L, CLng(Valore("select count(*) from mand_cli where codcli in (select codcli from clienti where RagSoc='Cliente Due')")))
        Assert.True(f.Visible)
        'Elimina on the client just saved asks about it by the card's name
        Dim m = Messaggi(Sub() f.Button4.PerformClick(), DialogResult.Yes)
        ' m(0) is the first box opened, the confirmation, named after the card.
        Assert.Equal("Sei Sicuro di cancellare il cliente Cliente Due ?", m(0))
        Assert.Contains("OK - Cliente Cancellato.", m)
        Assert.Equal(0L, CLng(Valore("select count(*) from clienti where RagSoc='Cliente Due'")))
    End Sub

    <Fact>
    Public Sub Cliente_ordini_e_fatture_dalla_scheda()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        NuovoCliente(f, "Cliente Ordini")
        Dim id = CInt(f.txtIDCliente.Text)
        ' Before any order exists the button opens only this warning.
        Assert.Equal({"ATTENZIONE! - Non esistono ORDINI del cliente selezionato."}, Messaggi(Sub() f.ButtonOrdini.PerformClick()).ToArray)
        ' Order number 7 for 150 and invoice FT-1 for 90, both dated today, for this client and
        ' codman.
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, Imponibile) values (7, curdate(), @p0, @p1, 150)", codman, id)
        Sql("insert into fatture (F_TipoDoc, F_NumFat, F_DataFat, F_CodMan, F_CodCli, F_Imponibile) values ('FT', 'FT-1', curdate(), @p0, @p1, 90)", codman, id)
        f.ButtonOrdini.PerformClick()
        ' frmLista is the My.Forms default instance, so the orders button and the invoices button
        ' both fill this same window; Label1 tells which list it is showing.
        Dim l = MelneNix.My.MyProject.Forms.frmLista
        Assert.True(l.Visible)
        Assert.Equal("Lista ORDINI", l.Label1.Text)
        ' Column 1 of the list holds the order number.
        Assert.Equal("7", l.GridListaOrdini.Rows(0).Cells(1).Value)
        f.ButtonFatture.PerformClick()
        Assert.Equal("Lista DOCUMENTI", l.Label1.Text)
        Assert.Equal("FT-1", l.GridListaOrdini.Rows(0).Cells(1).Value)
        ' Only FT-1 belongs to this new client.
        Assert.Equal(1, l.GridListaOrdini.Rows.Count)
    End Sub

    <Fact>
    Public Sub Cliente_credenziali_web_generate_e_cancellate()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        NuovoCliente(f, "Web Anagrafiche")
        Alza(f.PictureBox1, "OnClick")
        ' The generated username starts with "WebA" for 'Web Anagrafiche', and the password is six
        ' characters long.
        Assert.StartsWith("WebA", f.txtUsername.Text)
        Assert.Equal(6, f.txtPassword.Text.Length)
        Alza(f.PictureBox2, "OnClick")
        ' PictureBox2 empties both fields; the joined text is empty only when both are.
        Assert.Equal("", f.txtUsername.Text & f.txtPassword.Text)
    End Sub

    <Fact>
    Public Sub Cliente_nazione_filtro_maiuscola()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        f.txtNazioneR.Text = "it"
        ' The uppercasing runs on Validated, so setting Text alone does not change it.
        Alza(f.txtNazioneR, "OnValidated")
        Assert.Equal("IT", f.txtNazioneR.Text)
    End Sub

    <Fact>
    Public Sub Scheda_mandante_cliente_salvata_dalla_scheda_cliente()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        ' Saving a client without principal cards offers one: Yes opens it for this client.
        Assert.Contains("Nessuna scheda MandCli associata al cliente selezionato. Vuoi Caricarla ora ?", NuovoCliente(f, "Cliente Scheda", DialogResult.Yes))
        Dim id = CInt(f.txtIDCliente.Text)
        Dim s = MelneNix.Module1.FormMandCli
        Assert.True(s.Visible)
        Assert.Equal("Cliente Scheda", s.txtRagSocC.Text)
        ' Without a principal the card is refused with this single warning.
        Assert.Equal({"Inserire almeno cliente e mandante !"}, Messaggi(Sub() s.cmdSalva.PerformClick()).ToArray)
        Scegli(s.cbMandante, "Mandante Anagrafiche")
        s.txtSc1.Text = "10"
        s.txtListino.Text = "2"
        Assert.Contains("OK - Scheda Mandante-Cliente salvata.", Messaggi(Sub() s.cmdSalva.PerformClick()))
        Assert.Equal(10.0, Valore("select SC_1_01 from mand_cli where codcli=@p0 and codman=@p1", id, codman))
        ' A second save with a new discount must update the same row: the count below stays 1.
        s.txtSc1.Text = "12"
        Messaggi(Sub() s.cmdSalva.PerformClick())
        Assert.Equal(1L, Valore("select count(*) from mand_cli where codcli=@p0", id))
        s.Close()
        ' The client's Schede Mand_Cli lists the card; a double-click opens it.
        f.SchedeMandCli.PerformClick()
        Dim l = MelneNix.My.MyProject.Forms.frmLista
        Assert.Equal(1, l.GridListaMandCli.Rows.Count)
        DoppioClic(l.GridListaMandCli, 1, "Mandante Anagrafiche")
        Assert.True(MelneNix.Module1.FormMandCli.Visible)
        Assert.Equal("12", MelneNix.Module1.FormMandCli.txtSc1.Text)
        Assert.Equal("Cliente Scheda", MelneNix.Module1.FormMandCli.txtRagSocC.Text)
    End Sub

    <Fact>
    Public Sub Banca_e_pagamento_scelti_vanno_alla_scheda_aperta()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        ' Yes opens the principal card; the bank and payment chosen below go to it.
        NuovoCliente(f, "Cliente Banca", DialogResult.Yes)
        Dim s = MelneNix.Module1.FormMandCli
        Scegli(s.cbMandante, "Mandante Anagrafiche")
        Dim b = Apri(Of MelneNix.frmBanche)(main.BancheToolStripMenuItem)
        ' Column 2 holds the bank name; cmdApplica copies the chosen bank into the open card.
        DoppioClic(b.GridBanche, 2, "Banca Prova")
        b.cmdApplica.PerformClick()
        Assert.Equal("Banca Prova", s.txtNomeBanca.Text)
        Assert.Equal("01005", s.txtAbi.Text)
        Dim p = Apri(Of MelneNix.frmTabellaPagamenti)(main.TipiDiPagamentiToolStripMenuItem)
        ' In the payment table the double-click alone fills the card's payment type, with no apply
        ' button.
        DoppioClic(p.GridTrasporti, 2, "Rimessa Prova")
        Assert.Equal("Rimessa Prova", s.cbTipoPagamento.Text)
        Messaggi(Sub() s.cmdSalva.PerformClick())
        ' Both the payment code 9061 and the ABI 01005 reach mand_cli, joined with a space by the
        ' query.
        Assert.Equal("9061 01005", Valore("select concat(pagam, ' ', abiban) from mand_cli where codcli=@p0", CInt(f.txtIDCliente.Text)))
    End Sub

    <Fact>
    Public Sub Budget_a_step_del_cliente()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        NuovoCliente(f, "Step Anagrafiche")
        Dim id = CInt(f.txtIDCliente.Text)
        ' Step targets of 1000 and 2000 for the first two steps and 0 for the others; one order of
        ' 1500 today.
        Sql("insert into targets (codman, codcli, data, periodo, Imp01O, Imp02O, Imp03O, Imp04O) values (@p0, @p1, curdate(), year(curdate()), 1000, 2000, 0, 0)", codman, id)
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, Imponibile) values (1, curdate(), @p0, @p1, 1500)", codman, id)
        f.cmdBudgetStep.PerformClick()
        Dim l = MelneNix.My.MyProject.Forms.frmListaS
        Assert.True(l.Visible)
        Assert.Equal(4, l.GridListaOrdini.Rows.Count)
        ' The asserted figures match (1500 − 1000) / 1000 = 50% for step one and (1500 − 2000) /
        ' 2000 = −25% for step two.
        Assert.Equal("50%", l.GridListaOrdini.Rows(0).Cells(4).Value)
        Assert.Equal("-25%", l.GridListaOrdini.Rows(1).Cells(4).Value)
        ' A step with a target of 0 shows "0", not a percentage.
        Assert.Equal("0", l.GridListaOrdini.Rows(2).Cells(4).Value)
    End Sub

    <Fact>
    Public Sub Budget_del_cliente_senza_il_primo_trimestre()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        NuovoCliente(f, "Budget Anagrafiche")
        Dim id = CInt(f.txtIDCliente.Text)
        ' The budget table 'target' (not 'targets') with 1000 for each quarter; one order of 500
        ' this year.
        Sql("insert into target (codman, codcli, data, competenza, tar1, tar2, tar3, tar4) values (@p0, @p1, curdate(), year(curdate()), 1000, 1000, 1000, 1000)", codman, id)
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, Imponibile) values (1, curdate(), @p0, @p1, 500)", codman, id)
        f.cbCompetenza.Text = CStr(Date.Today.Year)
        ' Messaggi answers any box the budget search opens.
        Messaggi(Sub() f.cmdBudget.PerformClick())
        Dim l = MelneNix.My.MyProject.Forms.frmLista
        Assert.Equal(1, l.DataGridBudgetO.Rows.Count)
        ' Target I unticked (quarters II-IV only): Cerca lists no row and does not fail.
        l.CheckBox1.Checked = False
        Messaggi(Sub() l.cmdCerca.PerformClick())
        Assert.Equal(0, l.DataGridBudgetO.Rows.Count)
    End Sub

    <Fact>
    Public Sub Budget_a_step_assente_messaggio()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        NuovoCliente(f, "Senza Step Anagrafiche")
        ' With no targets row for the client, the only result is this warning.
        Assert.Equal({"ATTENZIONE! - Non esistono BUDGET con STEP per il cliente selezionato."}, Messaggi(Sub() f.cmdBudgetStep.PerformClick()).ToArray)
    End Sub

    <Fact>
    Public Sub Mandanti_ricerca_per_nome()
        ' This menu item, named as it stands, opens frmMandanti.
        Dim f = Apri(Of MelneNix.frmMandanti)(main.GiudiciToolStripMenuItem)
        f.txtCerca.Text = "Mandante Anagraf"
        ' No search button is pressed: the grid filters on the text change, and DoEvents lets it
        ' refresh.
        Application.DoEvents()
        ' The grid's new-row placeholder is excluded; only the seeded principal matches the
        ' partial name.
        Assert.Equal(1, f.GridOperatori.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        f.txtNazioneR.Text = "it"
        Alza(f.txtNazioneR, "OnValidated")
        Assert.Equal("IT", f.txtNazioneR.Text)
    End Sub

    <Fact>
    Public Sub Articoli_elenco_del_mandante_filtrato()
        ' Two articles of the test principal; only 'ANA-A1' has a discount (5).
        Sql("insert into listino (codicearticolo, descrizione, listinoass, idman, ScontoArticolo1) values ('ANA-A1', 'Vite', 1.5, @p0, 5), ('ANA-A2', 'Bullone', 2, @p0, 0)", codman)
        Dim f = Apri(Of MelneNix.frmArticoli)(main.ListiniToolStripMenuItem)
        ' Before filtering, the full list already includes the principal's articles.
        Assert.Contains(f.GridArticoli.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = "ANA-A2")
        Scegli(f.cbMan, "Mandante Anagrafiche")
        f.cmdCerca.PerformClick()
        Assert.Equal(2, f.GridArticoli.Rows.Count)
        ' Lowercase "vite" finds 'Vite', so this search ignores case.
        f.txtCerca2.Text = "vite"
        f.cmdCerca.PerformClick()
        Assert.Equal("ANA-A1", f.GridArticoli.Rows(0).Cells(1).Value)
        ' Column 11 shows the article's discount.
        Assert.Equal("5", f.GridArticoli.Rows(0).Cells(11).Value)
        Assert.Equal("Numero Articoli: 1", f.NB.Text)
    End Sub

    <Fact>
    Public Sub Articolo_scelto_con_F9_torna_al_documento()
        Sql("insert into listino (codicearticolo, descrizione, listinoass, unitadimisura, perciva, idman) values ('RON-1', 'Rondella', 0.5, 'PZ', 22, @p0)", codman)
        Dim d As MelneNix.frmFattureM = Nothing
        ' d is set inside the lambda, so it holds the document window once Messaggi returns.
        Messaggi(Sub() d = Apri(Of MelneNix.frmFattureM)(main.DocumentiToolStripMenuItem))   'an empty list says so
        d.Button6.PerformClick()
        Scegli(d.cbMandante, "Mandante Anagrafiche")
        ' The code box takes focus before F9 is raised on it.
        d.txtCodArticolo.Focus()
        ' OnKeyUp is protected, so F9 is raised by reflection; the document opens frmArticoli, the
        ' My.Forms default instance.
        d.txtCodArticolo.GetType().GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.txtCodArticolo, {New KeyEventArgs(Keys.F9)})
        Dim a = MelneNix.My.MyProject.Forms.frmArticoli
        Assert.True(a.Visible)
        ' The double-click on the article sends its code back into the document's code box.
        DoppioClic(a.GridArticoli, 1, "RON-1")
        Assert.Equal("RON-1", d.txtCodArticolo.Text)
        ' Enter in the document's code box takes the article.
        d.txtCodArticolo.GetType().GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.txtCodArticolo, {New KeyPressEventArgs(Chr(13))})
        Assert.Equal("Rondella", d.txtDesArticolo.Text)
    End Sub

    <Fact>
    Public Sub Mandante_nuova_salvata_aperta_modificata_eliminata()
        Dim f = Apri(Of MelneNix.frmMandanti)(main.GiudiciToolStripMenuItem)
        ' Nuovo, then Annulla (the delete button of a new card) drops it.
        f.Button6.PerformClick()
        Assert.Equal({"Annullare l'inserimento della mandante ?"}, Messaggi(Sub() f.Button7.PerformClick(), DialogResult.Yes).ToArray)
        Assert.False(f.Mandante.Visible)
        f.Button6.PerformClick()
        f.txtRagSoc.Text = "Mandante Nuova"
        f.txtCitta.Text = "Torino"
        ' Italian format: dot for thousands, comma for decimals; it is stored as 1250.5.
        f.txtMinOrd.Text = "1.250,50"
        Assert.Equal({"OK - Mandante Salvata."}, Messaggi(Sub() f.Button2.PerformClick()).ToArray)
        Dim id = CInt(Valore("select codman from mandanti where RagSoc='Mandante Nuova'"))
        Assert.Equal(1250.5, CDbl(Valore("select impminord from mandanti where codman=@p0", id)))
        f.txtCerca.Text = "Mandante Nuova"
        ' The grid already filters on the typed text, so the new principal can be double-clicked
        ' at once.
        DoppioClic(f.GridOperatori, 1, "Mandante Nuova")
        Assert.True(f.Mandante.Visible)
        Assert.Equal(id.ToString, f.txtIDMandante.Text)
        Assert.Equal("Torino", f.txtCitta.Text)
        f.Button13.PerformClick()
        f.txtTelefono1.Text = "011223344"
        Messaggi(Sub() f.Button2.PerformClick())
        ' The update keeps the city, and the count below shows no second row was inserted.
        Assert.Equal("011223344 Torino", Valore("select concat(telef1, ' ', ccitta) from mandanti where codman=@p0", id))
        Assert.Equal(1L, Valore("select count(*) from mandanti where RagSoc='Mandante Nuova'"))
        ' The search reloads the grid before the card is reopened for deletion.
        f.cmdCerca.PerformClick()
        DoppioClic(f.GridOperatori, 1, "Mandante Nuova")
        Assert.Contains("OK - Mandante Cancellata.", Messaggi(Sub() f.Button7.PerformClick(), DialogResult.Yes))
        Assert.Equal(0L, Valore("select count(*) from mandanti where codman=@p0", id))
    End Sub

    <Fact>
    Public Sub Mandante_allegati_sul_server_ftp()
        ' The attachments sit under allegati/<principal key>, so the folder is named after codman;
        ' any earlier tree is deleted first.
        Dim radice = IO.Path.Combine(IO.Path.GetTempPath(), "ftpmandanti")
        If IO.Directory.Exists(radice) Then IO.Directory.Delete(radice, True)
        IO.Directory.CreateDirectory(IO.Path.Combine(radice, "allegati", codman.ToString))
        IO.File.WriteAllText(IO.Path.Combine(radice, "allegati", codman.ToString, "contratto.pdf"), "x")
        ' A local FTP server from the Python pyftpdlib module, on port 2121 and writable, serving
        ' that folder.
        Dim srv = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p 2121 -w -d " & radice & " -u <FTP_USER> -P <FTP_PASSWORD>") With {.UseShellExecute = False})
        Try
            ' Polls a TCP connection until the server accepts one, for up to 10 s, pumping
            ' messages in between.
            Attendi(Function()
                        Try
                            Using c As New Net.Sockets.TcpClient("127.0.0.1", 2121)
                                Return True
                            End Using
                        Catch
                            Return False
                        End Try
                    End Function, 10000)
            ' The attachments path setting points at the local server.
            MelneNix.My.MySettings.Default("PathFtpAllegati") = "127.0.0.1:2121/allegati"   'as MelneNix.exe.config holds it
            ' The global path is emptied before frmMandanti opens; the listing asserted below
            ' shows the server at the setting's address is reached.
            MelneNix.Module1.PathFtpAllegati = ""
            Dim f = Apri(Of MelneNix.frmMandanti)(main.GiudiciToolStripMenuItem)
            f.txtCerca.Text = "Mandante Anagrafiche"
            DoppioClic(f.GridOperatori, 1, "Mandante Anagrafiche")
            ' Button4 on the opened card opens the attachments window for this principal.
            f.Button4.PerformClick()
            Dim a = MelneNix.My.MyProject.Forms.frmAllegatiClienti
            Assert.True(a.Visible)
            Assert.Equal("Mandante Anagrafiche", a.txtCliente.Text)
            Assert.Contains(a.DataGridView1.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(0).Value) = "contratto.pdf")
        Finally
            ' Kill sits in Finally so the server stops even when an assertion fails; the folder is
            ' rebuilt by the next run.
            srv.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Agente_salvato_offerto_dalle_schede()
        Dim f = Apri(Of MelneNix.FrmAgenti)(main.AgentiToolStripMenuItem1)
        f.cmdNuovo.PerformClick()
        f.txtRagSoc.Text = "Agente Nuovo"
        ' Messaggi answers the save's confirmation box.
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Dim c = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        NuovoCliente(c, "Cliente Agente", DialogResult.Yes)
        Dim s = MelneNix.Module1.FormMandCli
        ' The new agent is already offered in the card's agent list, and picking it fills txtIDAge
        ' with its codage.
        Scegli(s.cbAgente, "Agente Nuovo")
        Assert.Equal(Valore("select codage from agenti where RagSoc='Agente Nuovo'").ToString, s.txtIDAge.Text)
        ' The agents window is still open; the agent is reopened from its grid and deleted with
        ' Yes.
        DoppioClic(f.GridAgenti, 1, "Agente Nuovo")
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        ' After the delete, the shared TabellaAgenti in Module1 no longer lists the agent; column
        ' 1 holds the name.
        Assert.DoesNotContain(MelneNix.Module1.TabellaAgenti.Rows.Cast(Of DataRow), Function(r) CStr(r(1)) = "Agente Nuovo")
    End Sub

End Class

Imports System.Reflection
Imports Xunit

''' <summary>Documents and invoices: frmFatture (commission / sales invoices, DDT) and frmFattureM (documents).</summary>
Public Class FattureTests
    Implements IDisposable

    ''' <summary>
    ''' These hold the codes the database gave the test's principal and customer. They are read back
    ''' in the constructor and passed as query parameters.
    ''' </summary>
    Private CodMan As String, CodCli As String

    ''' <summary>
    ''' xUnit creates a new instance for every test, so this cleanup and seeding runs before each
    ''' one. Test rows are found by the ' Fatture' suffix on names and the 'FAT-' prefix on numbers
    ''' and codes. Detail rows are deleted before their headers, and rows pointing at principals are
    ''' deleted before the principals themselves.
    ''' </summary>
    Public Sub New()
        Sql("delete from dettfattprov where idfat in (select idfat from fattprov where codman in (select codman from mandanti where RagSoc like '% Fatture') or codcli in (select codcli from clienti where RagSoc like '% Fatture'))")
        ' numfat >= 9000 also removes the invoices numbered 9001–9003 that the tests create, even
        ' when they belong to none of the test parties.
        Sql("delete from fattprov where codman in (select codman from mandanti where RagSoc like '% Fatture') or codcli in (select codcli from clienti where RagSoc like '% Fatture') or numfat >= 9000")
        Sql("delete from dettfatture where idfat in (select idfat from fatture where F_NumFat like 'FAT-%')")
        Sql("delete from fatture where F_NumFat like 'FAT-%'")
        Sql("delete from partite where numfat like 'FAT-%'")
        Sql("delete from listino where codicearticolo like 'FAT-%'")
        Sql("delete from tabtrasporti where idman in (select codman from mandanti where RagSoc like '% Fatture')")
        Sql("delete from mandanti where RagSoc like '% Fatture'")
        Sql("delete from clienti where RagSoc like '% Fatture'")
        Sql("delete from tabpagamenti where codpag in (9091, 9092, 9093, 9094)")
        Sql("insert into mandanti (RagSoc, email) values ('Mandante Fatture', 'mandante.fatture@example.it')")
        Sql("insert into clienti (RagSoc) values ('Cliente Fatture')")
        ' There are four payment terms, 9091–9094, each picked by its description. Per the tests
        ' below: 9092 yields an instalment stored as paid, 9093 yields three instalments 45 days
        ' apart, and 9094 puts the VAT 30 days out and the rest at 60.
        Sql("insert into tabpagamenti (codpag, despag, numrat, int_rata, rata_1, paregg, mes_es, fine_m, ivapri, ggiva) values (9091, 'Rimessa 30 Fatture', 1, 30, 30, 0, 0, 'N', 'N', 0)")
        Sql("insert into tabpagamenti (codpag, despag, numrat, int_rata, rata_1, paregg, mes_es, fine_m, ivapri, ggiva) values (9092, 'Rimessa Diretta Fatture', 1, 0, 0, 1, 0, 'N', 'N', 0)")
        Sql("insert into tabpagamenti (codpag, despag, numrat, int_rata, rata_1, paregg, mes_es, fine_m, ivapri, ggiva) values (9093, 'Tre Rate 45 Fatture', 3, 45, 45, 0, 0, 'N', 'N', 0)")
        Sql("insert into tabpagamenti (codpag, despag, numrat, int_rata, rata_1, paregg, mes_es, fine_m, ivapri, ggiva) values (9094, 'Iva 30 Rata 60 Fatture', 2, 30, 60, 0, 0, 'N', 'S', 30)")
        ' The current year's configuration row is inserted only when none exists, so runs never
        ' duplicate it. Its rates are 22 VAT, 23 withholding on 50% of the amount, 8 Enasarco, and
        ' a 5000 Enasarco ceiling. @p0 appears twice and takes the same single value both times.
        Sql("insert into configurazione (AnnoRif, PercIva, PercRit, PercSuRit, PercEna, MaxEnasarco) select @p0, 22, 23, 50, 8, 5000 from dual where not exists (select 1 from configurazione where AnnoRif = @p0)", CStr(Now.Year))
        CodMan = CStr(Valore("select codman from mandanti where RagSoc = 'Mandante Fatture'"))
        CodCli = CStr(Valore("select codcli from clienti where RagSoc = 'Cliente Fatture'"))
        ' FAT-ART at 12.50 belongs to the test principal. NuovaTestata loads this article and
        ' Documenti_ArticoloCercatoPerDescrizione looks it up.
        Sql("insert into listino (codicearticolo, descrizione, listinoass, unitadimisura, perciva, quantita, idman) values ('FAT-ART', 'Articolo Fatture', 12.5, 'PZ', 22, 1, @p0)", CodMan)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' This runs after every test, because xUnit disposes each instance.
        ChiudiTutto()
    End Sub

    ' From frmMain's menu entries Fatture Provvigioni/Vendita and Documenti.
    Private Function ApriFatture() As MelneNix.frmFatture
        Dim main = ApriProgramma("A")
        main.FattureProvvigioniVenditaToolStripMenuItem.PerformClick()
        ' Single throws if the menu click opened no frmFatture, or more than one, among the MDI
        ' children.
        Return main.MdiChildren.OfType(Of MelneNix.frmFatture)().Single()
    End Function

    Private Function ApriDocumenti() As MelneNix.frmFattureM
        Dim main = ApriProgramma("A")
        Messaggi(Sub() main.DocumentiToolStripMenuItem.PerformClick())
        Return main.MdiChildren.OfType(Of MelneNix.frmFattureM)().Single()
    End Function

    Private Shared Sub Evento(c As Control, nome As String, e As EventArgs)
        ' On* methods are not public, so reflection looks up the instance method by name and by
        ' the exact runtime type of e. It then invokes it to raise the event as user input would.
        ' The argument type must match the handler's parameter; if no method matches, GetMethod
        ' returns Nothing and the Invoke call throws.
        c.GetType().GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Private Shared Sub Scegli(cb As ComboBox, testo As String)
        ' FindStringExact returns -1 when no item matches. Setting -1 clears the selection rather
        ' than throwing, so a wrong text shows up later as a form message or a failed check.
        cb.SelectedIndex = cb.FindStringExact(testo)
    End Sub

    ''' <summary>A commission invoice: new number, principal, one line, save.</summary>
    Private Function NuovaProvvigione(f As MelneNix.frmFatture, importo As String) As List(Of String)
        ' The invoice type is set before cmdNuovo because New depends on it: with OptTutte, New
        ' only answers "Selezionare il tipo di fattura".
        f.optProvvigioni.Checked = True
        f.cmdNuovo.PerformClick()
        f.txtNumero.Text = "9001"
        Scegli(f.cbMandante, "Mandante Fatture")
        f.txtDesArticolo.Text = "Provvigioni Fatture"
        f.txtImporto.Text = importo
        ' The insert and save messages are joined into one list.
        ' Fatture_ProvvigioneInseritaESalvata expects only the save message, so the insert must
        ' raise none.
        Dim m = Messaggi(Sub() f.cmdIns.PerformClick())
        m.AddRange(Messaggi(Sub() f.cmdSalva.PerformClick()))
        Return m
    End Function

    <Fact>
    Public Sub Fatture_ProvvigioneInseritaESalvata()
        Dim f = ApriFatture()
        Dim m = NuovaProvvigione(f, "1000")
        Assert.Equal({"OK ! FATTURA  Provvigioni salvata con successo"}, m)
        ' 1000 + 22% VAT - withholding 23% on half - Enasarco 8%: 1000 + 220 - 115 - 80.
        Assert.Equal("FA", Valore("select tipodoc from fattprov where codman=@p0", CodMan))
        Assert.Equal(1025D, CDec(Valore("select TotFat from fattprov where codman=@p0", CodMan)))
        ' The VAT is stored on the detail line as well: 22% of 1000 = 220.
        Assert.Equal(220D, CDec(Valore("select d.Iva from dettfattprov d join fattprov f on f.idfat=d.idfat where f.codman=@p0", CodMan)))
    End Sub

    <Theory>
    <InlineData(4950, 50)>
    <InlineData(5000, 0)>
    <InlineData(4920, 80)>
    Public Sub Fatture_EnasarcoFermoAlMassimale(giaAddebitato As Integer, atteso As Integer)
        ' This seeds an earlier commission invoice from this year carrying giaAddebitato of
        ' Enasarco. With 8% of 1000 = 80 due, 4950 leaves 50 under 5000, 5000 leaves 0, and 4920
        ' leaves exactly 80, so the ceiling does not bite.
        Sql("insert into fattprov (numfat, datacom, datafat, tipodoc, causale, codman, TotEna) values (9002, @p0, curdate(), 'FA', 'PROVVIG', @p1, @p2)", CStr(Now.Year), CodMan, giaAddebitato)
        Dim f = ApriFatture()
        NuovaProvvigione(f, "1000")
        ' Only what is left under the 5000 ceiling is charged, on the invoice and on its line.
        Assert.Equal(CDec(atteso), CDec(Valore("select TotEna from fattprov where numfat=9001 and codman=@p0", CodMan)))
        Assert.Equal(CDec(atteso), CDec(Valore("select d.Enasarco from dettfattprov d join fattprov f on f.idfat=d.idfat where f.numfat=9001 and f.codman=@p0", CodMan)))
    End Sub

    <Fact>
    Public Sub Fatture_ControlliDelProgramma()
        Dim f = ApriFatture()
        f.OptTutte.Checked = True
        Assert.Equal({"Selezionare il tipo di fattura"}, Messaggi(Sub() f.cmdNuovo.PerformClick()))
        f.optProvvigioni.Checked = True
        f.cmdNuovo.PerformClick()
        f.txtDesArticolo.Text = "x"
        ' With a type and a description but no principal chosen, the insert is refused.
        Assert.Equal({"Selezionare la mandante"}, Messaggi(Sub() f.cmdIns.PerformClick()))
    End Sub

    ''' <summary>F2 in the article code while the article grid is empty (no code, or no match): nothing to move to, no error.</summary>
    <Fact>
    Public Sub Fatture_F2SenzaArticoli()
        Dim f = ApriFatture()
        f.optProvvigioni.Checked = True
        f.cmdNuovo.PerformClick()
        Scegli(f.cbMandante, "Mandante Fatture")
        ' F2 is pressed twice: first with an empty code, then with a code that matches no article.
        ' Neither press may throw, and the grid stays empty.
        Evento(f.txtCodArticolo, "OnKeyUp", New KeyEventArgs(Keys.F2))
        f.txtCodArticolo.Text = "FAT-NESSUNO"
        Evento(f.txtCodArticolo, "OnKeyUp", New KeyEventArgs(Keys.F2))
        Assert.Equal(0, f.DataGridView1.Rows.Count)
    End Sub

    ''' <summary>Destinations asked for a customer that has none, answered Yes: the new destination is that customer's, by name,
    ''' and the document keeps its customer, though another comes first in the list.</summary>
    <Fact>
    Public Sub Fatture_NuovaDestinazioneDelCliente()
        ' "Altro Cliente Fatture" sorts before "Cliente Fatture", so the document's customer is
        ' not the first item in the list.
        Sql("insert into clienti (RagSoc) values ('Altro Cliente Fatture')")
        Dim f = ApriFatture()
        f.optDdt.Checked = True
        f.cmdNuovo.PerformClick()
        Scegli(f.cbCliente, "Cliente Fatture")
        ' Yes answers the question raised because the customer has no destinations.
        Messaggi(Sub() f.Destinazioni.PerformClick(), DialogResult.Yes)
        Dim d = f.MdiParent.MdiChildren.OfType(Of MelneNix.frmDestinazioni)().Single()
        ' frmDestinazioni opens as another child of the same MDI parent. Its id, name box and
        ' combo must all show the chosen customer.
        Assert.Equal({CodCli, "Cliente Fatture", "Cliente Fatture"}, {d.txtIDCli.Text, d.txtRagSocC.Text, d.cbCliente.Text})
        Assert.Equal({CodCli, "Cliente Fatture"}, {f.txtIDClienteV.Text, f.cbCliente.Text})
    End Sub

    ''' <summary>Double-clicks the invoice of the principal in the list.</summary>
    Private Shared Sub ApriDallElenco(f As MelneNix.frmFatture)
        ' Column 9 of the list holds the principal's name. Cell 1 of that row becomes current so
        ' the double-click opens that invoice. First throws if the invoice is not listed.
        f.GridElencoFatture.CurrentCell = f.GridElencoFatture.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(9).Value.ToString = "Mandante Fatture").Cells(1)
        Evento(f.GridElencoFatture, "OnDoubleClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub Fatture_CercaApriPagataEdElimina()
        Dim f = ApriFatture()
        NuovaProvvigione(f, "500")
        Messaggi(Sub() f.cmdCerca.PerformClick())
        ApriDallElenco(f)
        Assert.Equal("9001", f.txtNumero.Text)
        Assert.Equal(CodMan, f.txtIDMan.Text)
        Assert.Equal(1, f.DettFatt.Rows.Count)
        ' Withholding 23% on half of 500: the cents come back and are saved again as they were.
        Assert.Equal("57,50", f.txtTotRit.Text)
        ' The invoice is switched to edit mode before saving so it is saved again as it stands.
        f.cmdModifica.PerformClick()
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal(57.5D, CDec(Valore("select TotRit from fattprov where codman=@p0", CodMan)))
        ' The line changed to 1000: the same row, and the header follows (1000 + 220 - 115 - 80).
        ApriDallElenco(f)
        f.cmdModifica.PerformClick()
        ' Double-clicking the current line loads it for editing, so the insert that follows
        ' replaces it.
        f.DettFatt.CurrentCell = f.DettFatt.Rows(0).Cells(1)
        Evento(f.DettFatt, "OnDoubleClick", EventArgs.Empty)
        f.txtImporto.Text = "1000"
        Assert.Empty(Messaggi(Sub() f.cmdIns.PerformClick()))
        Assert.Equal(1, f.DettFatt.Rows.Count)
        ' Cell 2 shows the amount in Italian format, with a dot for thousands and a comma for
        ' cents.
        Assert.Equal("1.000,00", f.DettFatt.Rows(0).Cells(2).Value)
        ' The header total is checked in the database right after the insert, without pressing
        ' Salva.
        Assert.Equal(1025D, CDec(Valore("select TotFat from fattprov where codman=@p0", CodMan)))
        ' Back to the list, mark it paid.
        Messaggi(Sub() f.cmdCerca.PerformClick())
        f.GridElencoFatture.CurrentCell = f.GridElencoFatture.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(9).Value.ToString = "Mandante Fatture").Cells(1)
        ' A content click on column 16 of row 0, answered Yes, marks the invoice paid. The effect
        ' is seen as banca = 'S'.
        Messaggi(Sub() Evento(f.GridElencoFatture, "OnCellContentClick", New DataGridViewCellEventArgs(16, 0)), DialogResult.Yes)
        Assert.Equal("S", Valore("select banca from fattprov where codman=@p0", CodMan))
        ' Open again and delete.
        ApriDallElenco(f)
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, CLng(Valore("select count(*) from fattprov where codman=@p0", CodMan)))
    End Sub

    <Fact>
    Public Sub Fatture_VenditaNotaCredito()
        Dim f = ApriFatture()
        f.optVendite.Checked = True
        f.cmdNuovo.PerformClick()
        f.txtNumeroV.Text = "9003"
        Scegli(f.cbCliente, "Cliente Fatture")
        ' RadioButton2 is what makes this document a credit note, as the 'NC' check below shows.
        f.RadioButton2.Checked = True
        f.txtDesArtV.Text = "Merce Fatture"
        f.txtPrz.Text = "10"
        f.txtQntV.Text = "3"
        f.txtImportoV.Text = "30"
        f.txtPercIvaV.Text = "22"
        Messaggi(Sub() f.cmdInsV.PerformClick())
        Assert.Equal({"OK ! Fattura Vendita salvata con successo"}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Assert.Equal("NC", Valore("select tipodoc from fattprov where codcli=@p0", CodCli))
        ' 30 plus 22% VAT = 36.60.
        Assert.Equal(36.6D, CDec(Valore("select TotFat from fattprov where codcli=@p0", CodCli)))
    End Sub

    <Fact>
    Public Sub Fatture_PdfFatturaElettronicaEMail()
        Dim dir = IO.Path.Combine(Application.StartupPath, "report")
        IO.Directory.CreateDirectory(dir)
        ' The report template is copied from the source tree, five folders up from the test
        ' assembly, into report\ under StartupPath, where PDF generation reads it. The copy
        ' overwrites any earlier one. CodeBase is a URI, and LocalPath turns it into a file path.
        IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(FattureTests).Assembly.CodeBase).LocalPath), "../../../../../MelneNix/src/report/Fattura.frx"), IO.Path.Combine(dir, "Fattura.frx"), True)
        Dim f = ApriFatture()
        NuovaProvvigione(f, "1000")
        Messaggi(Sub() f.cmdCerca.PerformClick())
        ApriDallElenco(f)
        Assert.Equal({"PDF Generato"}, Messaggi(Sub() f.cmdPDF.PerformClick()))
        ' The PDF goes into a folder named after the year. Its name carries the number 9001 and
        ' "Mandante F".
        Dim pdf = IO.Path.Combine(Application.StartupPath, "Fatture-" & Now.Year, "Fattura-9001-Mandante F.pdf")
        Assert.True(IO.File.Exists(pdf))
        Messaggi(Sub() f.cmdFattEl.PerformClick())
        Dim xml = IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "FattureElettroniche", "Fattura-9001-" & Now.Year & ".xml"))
        Assert.Contains("<Numero>9001</Numero>", xml)
        ' The electronic invoice total is 1000 plus 220 VAT. It uses a dot decimal, and the
        ' withholding and Enasarco are not subtracted.
        Assert.Contains("<ImportoTotaleDocumento>1220.00</ImportoTotaleDocumento>", xml)
        Assert.Contains("<Denominazione>Mandante Fatture</Denominazione>", xml)
        ' Mail to the principal through the SMTP sink.
        Dim m As List(Of String) = Nothing
        Dim ricevuto = PostaInviata(Sub() m = Messaggi(Sub() f.cmdInvia.PerformClick()))
        Assert.Equal({"OK !!! - Il messaggio è stato inviato correttamente"}, m)
        ' The recipient is the principal's e-mail inserted by the constructor.
        Assert.Contains("RCPT TO:<mandante.fatture@example.it>", ricevuto)
    End Sub

    ' ---- frmFattureM ----

    ''' <summary>A new document FAT-1 for the test's principal and client, with the article FAT-ART called up.</summary>
    Private Shared Sub NuovaTestata(f As MelneNix.frmFattureM, Optional data As Date? = Nothing)
        f.Button6.PerformClick()
        f.txtNumOrdMan.Text = "FAT-1"
        If data.HasValue Then f.txtDataOrd.Value = data.Value
        Scegli(f.cbMandante, "Mandante Fatture")
        Scegli(f.cbCliente, "Cliente Fatture")
        f.txtCodArticolo.Text = "FAT-ART"
        ' Chr(13) is Enter in the code box, which loads the typed article.
        Evento(f.txtCodArticolo, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
    End Sub

    ''' <summary>A new document: header, one line of 3 x 12.50 less 10%, payment, save.</summary>
    Private Function NuovoDocumento(f As MelneNix.frmFattureM, Optional pagamento As String = "Rimessa 30 Fatture", Optional data As Date? = Nothing) As List(Of String)
        NuovaTestata(f, data)
        f.txtQnt.Text = "3"
        f.txtSc1.Text = "10"
        ' No real focus change happens in the test, so LostFocus is raised by hand to let the form
        ' process the discount before the insert.
        Evento(f.txtSc1, "OnLostFocus", EventArgs.Empty)
        Dim m = Messaggi(Sub() f.cmdIns.PerformClick())
        Scegli(f.cbPagamento, pagamento)
        f.Button14.PerformClick()
        ' Documenti_NuovoConRigaScadenzeESalva reads m(0) as the save message, so the insert must
        ' add no message ahead of it.
        m.AddRange(Messaggi(Sub() f.cmdSalvaOrdine.PerformClick()))
        Return m
    End Function

    <Fact>
    Public Sub Documenti_NuovoConRigaScadenzeESalva()
        Dim f = ApriDocumenti()
        Dim m = NuovoDocumento(f)
        Assert.Equal("OK ! Documento salvato con successo", m(0))
        Dim idfat = Valore("select idfat from fatture where F_NumFat='FAT-1'")
        Assert.Equal("Articolo Fatture", Valore("select df_Descrizione from dettfatture where idfat=@p0", idfat))
        ' 3 x 12.50 = 37.50 less 10% = 33.75, VAT 22% 7.43 (the discount applied once).
        Assert.Equal(33.75, CDbl(Valore("select DF_Totale from dettfatture where idfat=@p0", idfat)))
        Assert.Equal(41.18D, CDec(Valore("select F_Totalefat from fatture where idfat=@p0", idfat)))
        ' The instalments written to partite add up to the invoice total, 41.18.
        Assert.Equal(41.18D, CDec(Valore("select sum(importo) from partite where numfat='FAT-1'")))
        Assert.True(f.GroupBox2.Visible)
    End Sub

    <Fact>
    Public Sub Documenti_CercaApriCancellaRigaEdElimina()
        Dim f = ApriDocumenti()
        NuovoDocumento(f)
        ' Choosing the principal in the search combo fills txtIDMan1 with its code.
        Scegli(f.cbMan, "Mandante Fatture")
        Assert.Equal(CodMan, f.txtIDMan1.Text)
        f.chkDate.Checked = True
        Messaggi(Sub() f.Button4.PerformClick())
        Assert.Equal(1, f.GridListaOrdini.Rows.Count)
        f.GridListaOrdini.CurrentCell = f.GridListaOrdini.Rows(0).Cells(1)
        Evento(f.GridListaOrdini, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("FAT-1", f.txtNumOrdMan.Text)
        Assert.Equal(CodCli, f.txtIDCli.Text)
        Assert.Equal(1, f.DettOrdine.Rows.Count)
        ' The new-row placeholder is excluded, so exactly one instalment is listed.
        Assert.Equal(1, f.Lista.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        ' The figures come back with their cents.
        Assert.Equal("33,75", f.DettOrdine.Rows(0).Cells(10).Value)
        Assert.Equal("41,18", f.txtTotTotale.Text)
        ' The line deleted: gone from the grid and the database, the totals computed again.
        f.DettOrdine.CurrentCell = f.DettOrdine.Rows(0).Cells(2)
        Evento(f.DettOrdine, "OnDoubleClick", EventArgs.Empty)
        ' Two messages appear in order: the confirmation, answered Yes, and then the notice that
        ' the line was deleted.
        Assert.Equal({"Sei sicuro di cancellare la riga selezionata ?  ", "OK - Riga Cancellata."}, Messaggi(Sub() f.cmdCan.PerformClick(), DialogResult.Yes))
        Assert.Equal(0, f.DettOrdine.Rows.Count)
        Assert.Equal(0L, CLng(Valore("select count(*) from dettfatture d join fatture f on f.idfat=d.idfat where F_NumFat='FAT-1'")))
        Assert.Equal("0,00", f.txtTotTotale.Text)
        Messaggi(Sub() f.cmdEliminaOrdine.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, CLng(Valore("select count(*) from fatture where F_NumFat='FAT-1'")))
        Assert.Equal(0L, CLng(Valore("select count(*) from partite where numfat='FAT-1'")))
    End Sub

    <Fact>
    Public Sub Documenti_RiapertoERisalvatoTieneLePartite()
        Dim f = ApriDocumenti()
        NuovoDocumento(f, "Rimessa Diretta Fatture")
        ' Each instalment is rendered as amount:paid, sorted, and joined into one string, so two
        ' snapshots can be compared directly.
        Dim partite = "select group_concat(concat_ws(':', 0+importo, pagato) order by importo, pagato) from partite where numfat='FAT-1'"
        Dim primo = CStr(Valore(partite))
        Scegli(f.cbMan, "Mandante Fatture")
        f.chkDate.Checked = True
        Messaggi(Sub() f.Button4.PerformClick())
        f.GridListaOrdini.CurrentCell = f.GridListaOrdini.Rows(0).Cells(1)
        Evento(f.GridListaOrdini, "OnDoubleClick", EventArgs.Empty)
        f.cmdModificaOrdine.PerformClick()
        Assert.Contains("OK ! Documento salvato con successo", Messaggi(Sub() f.cmdSalvaOrdine.PerformClick()))
        'paid on the spot: the re-saved document keeps its paid instalment
        Assert.Contains(":S", primo)
        ' After the re-save the instalments are identical, paid flag included, to those saved the
        ' first time.
        Assert.Equal(primo, CStr(Valore(partite)))
    End Sub

    <Fact>
    Public Sub Documenti_QuantitaSvuotataContaUno()
        Dim f = ApriDocumenti()
        NuovaTestata(f)
        ' The quantity emptied: the box shows 1 again and the line is worth 1 x 12.50.
        f.txtQnt.Text = ""
        ' The check right after setting Text shows that the form refills the box during the
        ' assignment itself.
        Assert.Equal("1", f.txtQnt.Text)
        Messaggi(Sub() f.cmdIns.PerformClick())
        Assert.Equal(12.5, CDbl(Valore("select DF_Totale from dettfatture d join fatture f on f.idfat=d.idfat where F_NumFat='FAT-1'")))
    End Sub

    <Fact>
    Public Sub Documenti_ScontoApplicatoDueVolteNonSiSomma()
        Dim f = ApriDocumenti()
        NuovaTestata(f)
        f.txtQnt.Text = "3"
        f.txtSc1.Text = "10"
        Evento(f.txtSc1, "OnLostFocus", EventArgs.Empty)
        Messaggi(Sub() f.cmdIns.PerformClick())
        ' 20% off 33.75 is 27.00, however many times Applica is pressed.
        f.RadioButton5.Checked = True
        f.txtSconto.Text = "20"
        f.cmdApplicaSconto.PerformClick()
        ' A second press must not compound the discount: 27.00 less another 20% would give 21.60,
        ' which the check below rules out.
        f.cmdApplicaSconto.PerformClick()
        Scegli(f.cbPagamento, "Rimessa 30 Fatture")
        f.Button14.PerformClick()
        Assert.Contains("OK ! Documento salvato con successo", Messaggi(Sub() f.cmdSalvaOrdine.PerformClick()))
        Assert.Equal(27D, CDec(Valore("select F_imponibile from fatture where F_NumFat='FAT-1'")))
    End Sub

    <Fact>
    Public Sub Documenti_RateOgni45Giorni()
        Assert.Contains("OK ! Documento salvato con successo", NuovoDocumento(ApriDocumenti(), "Tre Rate 45 Fatture", New Date(Now.Year, 1, 15)))
        ' 45, 90 and 135 days from 15 January: 1, 3 and 4 whole months of 30 days.
        Assert.Equal("15/02,15/04,15/05", CStr(Valore("select group_concat(date_format(datasca, '%d/%m') order by datasca) from partite where numfat='FAT-1'")))
    End Sub

    <Fact>
    Public Sub Documenti_RateIvaPrimaAFineAnno()
        ' A December date pushes both due dates into the next year.
        Assert.Contains("OK ! Documento salvato con successo", NuovoDocumento(ApriDocumenti(), "Iva 30 Rata 60 Fatture", New Date(Now.Year, 12, 15)))
        ' The VAT 30 days and the rest 60 days from 15 December: both in the next year, once.
        Dim y = CStr(Now.Year + 1)
        Assert.Equal("15/01/" & y & ",15/02/" & y, CStr(Valore("select group_concat(date_format(datasca, '%d/%m/%Y') order by datasca) from partite where numfat='FAT-1'")))
    End Sub

    ''' <summary>Only a description typed and Enter in the empty code: the article of that description is loaded, not the principal's last one.</summary>
    <Fact>
    Public Sub Documenti_ArticoloCercatoPerDescrizione()
        ' FAT-BUL is added after FAT-ART, so the article found must come from the typed
        ' description and not from being the principal's latest.
        Sql("insert into listino (codicearticolo, descrizione, listinoass, unitadimisura, perciva, quantita, idman) values ('FAT-BUL', 'Bullone Fatture', 7, 'PZ', 22, 1, @p0)", CodMan)
        Dim f = ApriDocumenti()
        f.Button6.PerformClick()
        Scegli(f.cbMandante, "Mandante Fatture")
        Scegli(f.cbCliente, "Cliente Fatture")
        f.txtDesArticolo.Text = "Articolo Fatture"
        Messaggi(Sub() Evento(f.txtCodArticolo, "OnKeyPress", New KeyPressEventArgs(Chr(13))))
        ' The price comes back in Italian format, with a comma before the cents.
        Assert.Equal({"FAT-ART", "Articolo Fatture", "12,50"}, {f.txtCodArticolo.Text, f.txtDesArticolo.Text, f.txtPrezzo.Text})
    End Sub

    ''' <summary>F2 in the article code while the article grid is empty: nothing to move to, no error.</summary>
    <Fact>
    Public Sub Documenti_F2SenzaArticoli()
        Dim f = ApriDocumenti()
        f.Button6.PerformClick()
        Scegli(f.cbMandante, "Mandante Fatture")
        Evento(f.txtCodArticolo, "OnKeyUp", New KeyEventArgs(Keys.F2))
        Assert.Equal(0, f.DataGridView1.Rows.Count)
    End Sub

    ''' <summary>A carrier of 20 at 22% applied and expenses of 50 at 22%, then a line of 12.50: the VAT of both is charged.</summary>
    <Fact>
    Public Sub Documenti_TrasportoESpeseConLaLoroIva()
        ' This inserts a carrier for the test principal with an amount of 20 at 22% VAT. The
        ' constructor removes it through idman.
        Sql("insert into tabtrasporti (idman, vettore, tipo, importo, perciva, soglia) values (@p0, 'Corriere Fatture', 'I', 20, 22, 0)", CodMan)
        Dim f = ApriDocumenti()
        NuovaTestata(f)
        Messaggi(Sub() f.Trasporti.PerformClick())
        ApplicaPrimoVettore()
        ' The expenses and their VAT are typed directly into the total boxes before the line is
        ' inserted.
        f.txtTotSpese.Text = "50"
        f.txtIvaSpese.Text = "22"
        f.txtQnt.Text = "1"
        Messaggi(Sub() f.cmdIns.PerformClick())
        ' 12.50 + 20 + 50 = 82.50; VAT 2.75 + 4.40 + 11.00 = 18.15.
        Assert.Equal({"82,50", "18,15", "100,65"}, {f.txtTotImponibile.Text, f.txtTotIva.Text, f.txtTotTotale.Text})
    End Sub

    <Fact>
    Public Sub Documenti_SalvaSenzaCliente()
        Dim f = ApriDocumenti()
        f.Button6.PerformClick()
        f.txtNumOrdMan.Text = "FAT-2"
        Scegli(f.cbMandante, "Mandante Fatture")
        ' Only the first message is checked; further messages may follow it.
        Assert.Equal({"Selezionare il cliente"}, Messaggi(Sub() f.cmdSalvaOrdine.PerformClick()).Take(1))
    End Sub

End Class

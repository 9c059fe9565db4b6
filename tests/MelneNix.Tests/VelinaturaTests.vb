''' <summary>The commission statements: frmVelinatura (yearly) and frmVelinatura1 (monthly split).</summary>
Public Class VelinaturaTests
    Implements IDisposable

    ''' <summary>
    ''' Keys of the principal and client rows the constructor guarantees. Every fixture row and
    ''' every search in the tests uses them, so all VEL- documents fall under the same principal and
    ''' client.
    ''' </summary>
    Private codman, codcli As Integer
    ''' <summary>
    ''' Today's date as text, compared with the date column of the grid and of the print preview,
    ''' since fixture rows are dated with curdate().
    ''' </summary>
    Private ReadOnly oggi As String = Format(Date.Today, "dd/MM/yyyy")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. It first removes
    ''' all VEL- rows left by earlier runs, so a document number is never found twice.
    ''' </summary>
    Public Sub New()
        For Each t In {"fattprovpag", "fattprovpag1"}
            Sql("delete from " & t & " where numfat like 'VEL-%'")
        Next
        ' The invoice details are deleted before the invoices because their idfat values are found
        ' through the invoices. Deleting the invoices first would leave these details unmatched.
        Sql("delete from dettfatture where idfat in (select idfat from fatture where F_NumFat like 'VEL-%')")
        Sql("delete from fatture where F_NumFat like 'VEL-%'")
        ' Inserts the principal only when no row has that name, so repeated runs reuse one row and
        ' the lookup below returns a single key.
        Sql("insert into mandanti (RagSoc) select 'Mandante Velinatura' from dual where not exists (select 1 from mandanti where RagSoc='Mandante Velinatura')")
        Sql("insert into clienti (RagSoc) select 'Cliente Velinatura' from dual where not exists (select 1 from clienti where RagSoc='Cliente Velinatura')")
        codman = CInt(Valore("select codman from mandanti where RagSoc='Mandante Velinatura'"))
        codcli = CInt(Valore("select codcli from clienti where RagSoc='Cliente Velinatura'"))
    End Sub

    ''' <summary>
    ''' Runs after each test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    ''' <summary>An invoice of today: 1000 of goods, 5% agency, 3% agent, 1% sub-agent.</summary>
    Private Sub Fattura(num As String)
        ' Agent 7 and payment 3 are the same values Riga writes, so statement rows made from
        ' invoices and from Riga match. The two detail lines add up to 600 + 400 = 1000 of goods.
        ' At 5, 3 and 1 percent that gives the 50, 30 and 10 the tests expect.
        Sql("insert into fatture (F_TipoDoc, F_NumFat, F_DataFat, F_CodMan, F_CodCli, F_CodAge, F_CodPag) values ('FA', @p0, curdate(), @p1, @p2, 7, 3)", num, codman, codcli)
        ' The invoice is found again by its number, which is unique only because the constructor
        ' removed earlier VEL- invoices.
        Dim id = Valore("select idfat from fatture where F_NumFat=@p0", num)
        Sql("insert into dettfatture (idfat, DF_Totale, df_PercAz, df_PercAg, df_PercAg1) values (@p0, 600, 5, 3, 1), (@p0, 400, 5, 3, 1)", id)
    End Sub

    ''' <summary>A statement row of today, not yet computed (nothing settled, as Sposta writes it).</summary>
    Private Sub Riga(num As String)
        ' Amounts are already worked out on 1000: 5% gives 50, 3% gives 30, 1% gives 10. The
        ' matured columns (impazl, impagl, impag1l) are 0, and computata and competenza are left
        ' null, as on a row nothing has been settled on.
        Sql("insert into fattprovpag (tipo, numfat, datafat, codman, codcli, codage, idpagam, totimp, mediaaz, impaz, impazl, mediaag, impag, impagl, mediaag1, impag1, impag1l) " &
            "values ('FA', @p0, curdate(), @p1, @p2, 7, 3, 1000, 5, 50, 0, 3, 30, 0, 1, 10, 0)", num, codman, codcli)
    End Sub

    'From its entry in the main window's menu.
    Private Function Apri(Of T As Form)(voce As Func(Of MelneNix.frmMain, ToolStripMenuItem)) As T
        ' The click opens the form as an MDI child. DoEvents lets it appear before the lookup.
        ' Single fails if no form of type T is open, or if more than one is.
        Dim main = ApriProgramma("A")
        voce(main).PerformClick()
        Application.DoEvents()
        Return main.MdiChildren.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' An empty numdoc leaves the number filter blank, so the search lists every document the
    ''' form's other filters allow.
    ''' </summary>
    Private Sub Cerca(f As MelneNix.frmVelinatura, Optional numdoc As String = "")
        Mandante(f.cbMandante)
        f.txtNumDocRic.Text = numdoc
        f.cmdCerca.PerformClick()
    End Sub

    ''' <summary>
    ''' Same steps as the overload above. The two forms are separate types that use the same control
    ''' names.
    ''' </summary>
    Private Sub Cerca(f As MelneNix.frmVelinatura1, Optional numdoc As String = "")
        Mandante(f.cbMandante)
        f.txtNumDocRic.Text = numdoc
        f.cmdCerca.PerformClick()
    End Sub

    Private Sub Mandante(cb As ComboBox)
        ' Takes the key from the program's in-memory table of principals, not from the database.
        ' (0) throws if that table has no row with this name.
        cb.SelectedValue = MelneNix.Module1.TabellaMandanti.Select("RagSoc='Mandante Velinatura'")(0)("codman")
    End Sub

    Private Sub Cliente(cb As ComboBox)
        ' The clients table exposes its key as "ID", unlike the principals table, which uses
        ' "codman".
        cb.SelectedValue = MelneNix.Module1.TabellaClienti.Select("RagSoc='Cliente Velinatura'")(0)("ID")
    End Sub

    ''' <summary>Raises a control's event as the user's action does (the protected On... method).</summary>
    Private Sub Alza(c As Control, metodo As String, e As EventArgs)
        ' GetMethod matches the non-public instance method whose only parameter has e's runtime
        ' type. EventArgs.Empty therefore finds OnClick(EventArgs) or OnDoubleClick(EventArgs). If
        ' no method matches, GetMethod returns Nothing and Invoke throws.
        c.GetType().GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>Types a figure into a cell of the grid as the user does: edit, text, end of the edit.</summary>
    Private Sub Scrivi(grid As DataGridView, riga As Integer, col As Integer, testo As String)
        ' The cell must be current before BeginEdit, because the edit opens on the current cell.
        ' EndEdit commits the text, which raises the grid's end-of-edit handling the forms react
        ' to.
        grid.CurrentCell = grid.Rows(riga).Cells(col)
        grid.BeginEdit(True)
        grid.EditingControl.Text = testo
        grid.EndEdit()
    End Sub

    Private Function RigaDoc(grid As DataGridView, num As String) As DataGridViewRow
        ' Column 3 holds the document number. Adding "" turns an empty cell into an empty string,
        ' so the comparison does not fail on total rows. First throws if the number is not listed.
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(3).Value & "" = num)
    End Function

    <Fact>
    Public Sub AnnualeCercaFattureESpostaTutte()
        ' Two invoices of 1000 each, so the Az total is 2 × 50 = 100.
        Fattura("VEL-1")
        Fattura("VEL-2")
        Dim f = Apri(Of MelneNix.frmVelinatura)(Function(m) m.VelinaturaSaldoProvvigioniToolStripMenuItem)
        ' The search reads the invoices instead of existing statement rows.
        f.DaFatture.Checked = True
        Cerca(f)
        Dim r = RigaDoc(f.GridOrdini, "VEL-1")
        ' Grid columns checked: 1 type, 2 date, 6 imponibile, 7 %Az, 8 Az amount, 10 %Ag, 11 Ag
        ' amount, 13 %Ag1, 14 Ag1 amount. The grid shows figures in Italian format, with a dot for
        ' thousands and a comma for decimals.
        Assert.Equal({"FA", oggi, "1.000,00", "5,00", "50,00", "3,00", "30,00", "1,00", "10,00"}, {1, 2, 6, 7, 8, 10, 11, 13, 14}.Select(Function(i) r.Cells(i).Value.ToString))
        Assert.Equal("Numero documenti: 2", f.NB.Text)
        Assert.Equal("Totale Importo Az: 100,00", f.lblTot2.Text)
        ' And, not AndAlso, evaluates both sides. Column 8 is compared as a value against
        ' "100,00".
        Assert.Contains(f.GridOrdini.Rows.Cast(Of DataGridViewRow), Function(x) x.Cells(4).Value & "" = "TOTALE Mandante" And x.Cells(8).Value = "100,00")
        'a %Ag typed on an invoice of the list: its amount, the TOTALE rows and the label follow (50 + 30)
        Scrivi(f.GridOrdini, r.Index, 10, "5")
        ' 5% of 1000 = 50 replaces the 30 from 3%.
        Assert.Equal("50,00", r.Cells(11).Value)
        Assert.Equal("Totale Importo Ag: 80,00", f.lblTot3.Text)
        ' Like "TOTAL*" matches both the TOTALE and TOTALI rows. Both must show the new sum.
        Assert.Equal({"80,00", "80,00"}, f.GridOrdini.Rows.Cast(Of DataGridViewRow).Where(Function(x) x.Cells(4).Value & "" Like "TOTAL*").Select(Function(x) CStr(x.Cells(11).Value)))
        ' Saving moves every listed invoice into the statement table.
        Assert.Equal({"Ok ! Operazione eseguita con successo."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        ' Both invoices become statement rows with the amounts from their details.
        Assert.Equal(2L, CLng(Valore("select count(*) from fattprovpag where numfat like 'VEL-%' and impaz=50 and impag1=10 and totimp=1000 and datafat=curdate()")))
        ' 50 + 30 = 80, so the typed percentage reaches the stored amount and is not lost on
        ' saving.
        Assert.Equal(80.0, CDbl(Valore("select sum(impag) from fattprovpag where numfat like 'VEL-%'")))
    End Sub

    <Fact>
    Public Sub AnnualeSpostaSelezionataSoloDaFatture()
        Fattura("VEL-3")
        Dim f = Apri(Of MelneNix.frmVelinatura)(Function(m) m.VelinaturaSaldoProvvigioniToolStripMenuItem)
        f.DaFatture.Checked = True
        Cerca(f, "VEL-3")
        ' Selects the one listed invoice, the row Button14 moves on its own.
        f.GridOrdini.CurrentCell = f.GridOrdini.Rows(0).Cells(1)
        Assert.Equal({"Ok ! Operazione eseguita con successo."}, Messaggi(Sub() f.Button14.PerformClick()))
        Assert.Equal(1L, CLng(Valore("select count(*) from fattprovpag where numfat='VEL-3' and mediaag=3")))
        ' With only not-computed statement rows listed, moving is refused, since there are no
        ' invoices to move.
        f.NonComputate.Checked = True
        Assert.Contains("Non puoi spostare", Messaggi(Sub() f.Button14.PerformClick())(0))
    End Sub

    <Fact>
    Public Sub AnnualeStatoElimaDuplicaEModifica()
        ' VEL-4 is marked as computed ('T'). VEL-5 stays not computed.
        Riga("VEL-4")
        Sql("update fattprovpag set computata='T' where numfat='VEL-4'")
        Riga("VEL-5")
        Dim f = Apri(Of MelneNix.frmVelinatura)(Function(m) m.VelinaturaSaldoProvvigioniToolStripMenuItem)
        ' The default filter does not list the computed VEL-4, so the search reports no document.
        Assert.Equal({"ATTENZIONE ! - Nessun documento trovato."}, Messaggi(Sub() Cerca(f, "VEL-4")))
        f.ComputateT.Checked = True
        Cerca(f, "VEL-4")
        ' Column 22 holds the computata flag.
        Assert.Equal("T", RigaDoc(f.GridOrdini, "VEL-4").Cells(22).Value)
        f.NonComputate.Checked = True
        Cerca(f, "VEL-5")
        f.GridOrdini.CurrentCell = f.GridOrdini.Rows(0).Cells(1)
        ' Double-clicking picks the current row for editing, which enables the buttons that work
        ' on one row.
        Alza(f.GridOrdini, "OnDoubleClick", EventArgs.Empty)
        Assert.True(f.cmdDuplica.Enabled)
        Messaggi(Sub() f.cmdDuplica.PerformClick())
        ' The copy keeps the same document number, so two VEL-5 rows now exist.
        Assert.Equal(2L, CLng(Valore("select count(*) from fattprovpag where numfat='VEL-5' and impaz=50")))
        'The list is searched again, and its totals count the copy.
        Assert.Equal({"Numero documenti: 2", "Totale Imponibile: 2.000,00"}, {f.NB.Text, f.lblTot1.Text})
        'A new agent % gives the agent's amount on the imponibile and is stored; a figure that is no number is
        'refused and the cell and the database keep the amount.
        Scrivi(f.GridOrdini, 0, 10, "4")
        ' 4% of the 1000 imponibile = 40.
        Assert.Equal("40,00", f.GridOrdini.Rows(0).Cells(11).Value)
        'the TOTALE rows and the labels follow the stored figure (30 + 40)
        Attendi(Function() f.lblTot3.Text = "Totale Importo Ag: 70,00")
        Assert.Equal("Totale Importo Ag: 70,00", f.lblTot3.Text)
        Assert.Equal({"70,00", "70,00"}, f.GridOrdini.Rows.Cast(Of DataGridViewRow).Where(Function(x) x.Cells(4).Value & "" Like "TOTAL*").Select(Function(x) CStr(x.Cells(11).Value)))
        ' The row is looked up again by number and amount, because searching again can change the
        ' order of the two VEL-5 rows.
        Dim r4 = f.GridOrdini.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(11).Value & "" = "40,00" And x.Cells(3).Value & "" = "VEL-5").Index
        Assert.Equal({"Valore non numerico"}, Messaggi(Sub() Scrivi(f.GridOrdini, r4, 11, "x")))
        Assert.Equal("40,00", f.GridOrdini.Rows(r4).Cells(11).Value)
        ' Only the row edited to 4% has it stored, and the refused "x" did not change it.
        Assert.Equal(1L, CLng(Valore("select count(*) from fattprovpag where numfat='VEL-5' and mediaag=4 and impag=40")))
        ' The current cell is still on row r4 from the edit, so the 40 row is the one selected for
        ' deletion.
        Alza(f.GridOrdini, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"Sei Sicuro di cancellare la riga selezionata ?", "OK - Riga Cancellata."}, Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        ' The 4% row is gone, and the original row with 30 remains.
        Assert.Equal(0L, CLng(Valore("select count(*) from fattprovpag where numfat='VEL-5' and mediaag=4")))
        Assert.Equal(1L, CLng(Valore("select count(*) from fattprovpag where numfat='VEL-5'")))
        Assert.Equal({"Numero documenti: 1", "Totale Imponibile: 1.000,00"}, {f.NB.Text, f.lblTot1.Text})
    End Sub

    <Fact>
    Public Sub AnnualeStampaEdExcel()
        Riga("VEL-6")
        Dim f = Apri(Of MelneNix.frmVelinatura)(Function(m) m.VelinaturaSaldoProvvigioniToolStripMenuItem)
        ' Copies the report templates from the source tree into a report folder beside the
        ' program, overwriting older copies. The path climbs five levels from the test assembly's
        ' folder.
        Dim dir = IO.Path.Combine(Application.StartupPath, "report")
        IO.Directory.CreateDirectory(dir)
        For Each n In {"velinatura.frx", "velinaturaAg.frx"}
            IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(VelinaturaTests).Assembly.CodeBase).LocalPath), "../../../../../MelneNix/src/report", n), IO.Path.Combine(dir, n), True)
        Next
        Cerca(f, "VEL-6")
        f.cmdStampa.PerformClick()
        ' The preview is found by its title. Its first control holds the report text, with fields
        ' separated by " | ".
        Dim anteprima = Application.OpenForms.Cast(Of Form).First(Function(x) x.Text = "Anteprima - velinatura")
        Dim testo = anteprima.Controls(0).Text
        Assert.Contains("FA | VEL-6 | " & oggi & " | Mandante Velinatura | Cliente Velinatura | 1.000,00 | 5,00 | 50,00", testo)
        Assert.Contains("Totale Importo Az: 50,00", testo)
        ' The export is written as .xlsx into this temp folder.
        Dim cartella = IO.Path.Combine(IO.Path.GetTempPath(), "MelneNix-Excel")
        ' Going back one second allows for coarse file timestamps. Single then needs exactly one
        ' workbook written since the click.
        Dim prima = Date.Now.AddSeconds(-1)
        f.Button5.PerformClick()
        Dim file = IO.Directory.GetFiles(cartella, "*.xlsx").Where(Function(x) IO.File.GetLastWriteTime(x) >= prima).Single()
        ' Excel is late-bound through COM from its interop assembly, so Excel must be installed
        ' for this test.
        Dim xl As Object = Activator.CreateInstance(Type.GetType("Microsoft.Office.Interop.Excel.Application, Microsoft.Office.Interop.Excel"))
        Dim foglio = xl.Workbooks.Open(file).ActiveSheet
        ' Row 1 of the sheet holds the headers and row 2 the first document. Column 3 is the
        ' number.
        Assert.Equal("Num", foglio.Cells(1, 3).Value)
        Assert.Equal("VEL-6", foglio.Cells(2, 3).Value)
    End Sub

    <Fact>
    Public Sub MensileSalvaLaRipartizione()
        Riga("VEL-7")
        Dim f = Apri(Of MelneNix.frmVelinatura1)(Function(m) m.VelinaturaSaldoProvvigioniMensileToolStripMenuItem)
        Cerca(f, "VEL-7")
        ' A found document enables the group of controls below the list.
        Assert.True(f.GroupBox6.Enabled)
        f.GridOrdini.CurrentCell = f.GridOrdini.Rows(0).Cells(1)
        ' Double-clicking opens the tab where the document's amounts are split by month. The Az
        ' amount of 50 is copied into it.
        Alza(f.GridOrdini, "OnDoubleClick", EventArgs.Empty)
        Assert.True(f.TabControl1.Visible)
        Assert.Equal("50,00", f.txtImportoAz.Text)
        ' Saving needs a year of competence.
        Assert.Equal({"ATTENZIONE !!! - Devi specificare l'anno di competenza."}, Messaggi(Sub() Alza(f.PictureBox2, "OnClick", EventArgs.Empty)))
        ' The figures entered add up to 20 + 30 = 50 for Az. The stored rows show 30 matured for
        ' Ag and 4 for Ag1.
        f.cbComp1.Text = "2024"
        f.TextBox1.Text = "20"
        f.TextBox2.Text = "30"
        f.TextBox13.Text = "30"
        f.TextBox25.Text = "4"
        'the icon beside the year saves as well
        Assert.Equal({"Salvataggio avvenuto con successo."}, Messaggi(Sub() Alza(f.PictureBox8, "OnClick", EventArgs.Empty)))
        ' The split row keeps the monthly figures, the matured totals and the year, next to the
        ' percentage and amount of Ag1 (1% and 10).
        Assert.Equal(1L, CLng(Valore("select count(*) from fattprovpag1 where numfat='VEL-7' and `01Az`=20 and `02Az`=30 and maturatoAz=50 and maturatoAg1=4 and provvag1=1 and impag1=10 and computata='T' and competenza='2024'")))
        ' The matured totals are also written back onto the statement row.
        Assert.Equal(1L, CLng(Valore("select count(*) from fattprovpag where numfat='VEL-7' and impazl=50 and impagl=30 and impag1l=4 and computata='T'")))
        'Opened again, the split shows what was saved.
        Alza(f.GridOrdini, "OnDoubleClick", EventArgs.Empty)
        ' Opening the split again reloads the saved month figures.
        Assert.Equal("30,00", f.TextBox2.Text)
        ' Az: 50 matured − 50 amount = 0.
        Assert.Equal("0,00", f.txtResiduo.Text)
        ' Ag1: 4 matured − 10 amount = −6.
        Assert.Equal("-6,00", f.txtResiduoAg1.Text)
        'an extra year (10 in January), saved again after correcting it to 15: the total is the first year plus 15, once
        f.TextBox1.Text = "10"
        f.TextBox2.Text = ""
        ' Answering Yes saves January's 10 as an extra year.
        Messaggi(Sub() Alza(f.PictureBox2, "OnClick", EventArgs.Empty), DialogResult.Yes)
        f.TextBox1.Text = "15"
        ' Saving the extra year again with 15 replaces the 10, so the total is 50 + 15 = 65 and
        ' not 50 + 10 + 15.
        Assert.Equal({"E' Competenza EXTRA?", "Salvataggio avvenuto con successo."}, Messaggi(Sub() Alza(f.PictureBox2, "OnClick", EventArgs.Empty), DialogResult.Yes))
        ' The extra January goes to 01Az2, beside the first year's 20, and the flag becomes 'P'.
        Assert.Equal(1L, CLng(Valore("select count(*) from fattprovpag1 where numfat='VEL-7' and `01Az`=20 and `01Az2`=15 and maturatoAz=65 and computata='P'")))
        Assert.Equal(1L, CLng(Valore("select count(*) from fattprovpag where numfat='VEL-7' and impazl=65 and impagl=30 and competenza2='2024'")))
        'a normal save afterwards (20 and 30, not extra) keeps the extra year's 15 in the totals
        f.TextBox1.Text = "20"
        f.TextBox2.Text = "30"
        ' Answering No saves the first year only, so the extra 15 stays in the 65.
        Assert.Equal({"E' Competenza EXTRA?", "Salvataggio avvenuto con successo."}, Messaggi(Sub() Alza(f.PictureBox2, "OnClick", EventArgs.Empty), DialogResult.No))
        Assert.Equal(1L, CLng(Valore("select count(*) from fattprovpag1 where numfat='VEL-7' and `01Az`=20 and `01Az2`=15 and maturatoAz=65 and computata='P'")))
        Assert.Equal(1L, CLng(Valore("select count(*) from fattprovpag where numfat='VEL-7' and impazl=65")))
        Assert.Equal({"Sei Sicuro di cancellare la riga selezionata ?", "OK - Riga Cancellata."}, Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        Assert.Equal(0L, CLng(Valore("select count(*) from fattprovpag1 where numfat='VEL-7'")))
        'and the document's statement row is back as before the save
        Assert.Equal(1L, CLng(Valore("select count(*) from fattprovpag where numfat='VEL-7' and impazl=0 and impagl=0 and impag1l=0 and computata is null and competenza is null")))
        'a %Ag typed on the list: its amount, the TOTALE rows and the label follow (30 to 40)
        Scrivi(f.GridOrdini, 0, 10, "4")
        ' 4% of 1000 = 40.
        Assert.Equal("40,00", f.GridOrdini.Rows(0).Cells(11).Value)
        Assert.Equal({"40,00", "40,00"}, f.GridOrdini.Rows.Cast(Of DataGridViewRow).Where(Function(x) x.Cells(4).Value & "" Like "TOTAL*").Select(Function(x) CStr(x.Cells(11).Value)))
        Assert.Equal("Totale Importo Ag: 40,00", f.lblTot3.Text)
    End Sub

    <Fact>
    Public Sub MensileCalendarioEscludiChiuseEdExcel()
        Riga("VEL-8")
        Riga("VEL-9")
        ' VEL-8 has fully matured: 50 of 50 Az and 30 of 30 Ag. VEL-9 has only 20 of 50 Az
        ' matured. The split row of VEL-9 has 15 in January and 5 in February, with 2024 and 2023
        ' as its two years.
        Sql("update fattprovpag set computata='T', impazl=50, impagl=30 where numfat='VEL-8'")
        Sql("update fattprovpag set computata='P', impazl=20, impagl=30 where numfat='VEL-9'")
        Sql("insert into fattprovpag1 (tipo, numfat, datafat, codman, codcli, codage, idpagam, totimpdoc, provvaz, impaz, maturatoAz, provvag, impag, maturatoAg, `01Az`, `02Az`, computata, competenza, competenza2) " &
            "values ('FA', 'VEL-9', curdate(), @p0, @p1, 7, 3, 1000, 5, 50, 20, 3, 30, 30, 15, 5, 'P', '2024', '2023')", codman, codcli)
        Dim f = Apri(Of MelneNix.frmVelinatura1)(Function(m) m.VelinaturaSaldoProvvigioniMensileToolStripMenuItem)
        f.ComputateAll.Checked = True
        ' The button that leaves out closed documents is visible only with all computed states
        ' shown.
        Assert.True(f.Button1.Visible)
        'by client, with no principal chosen: the calendar ends with the TOTALI row
        Cliente(f.cbCliente)
        ' Searching by client with no principal chosen leaves out the closed VEL-8.
        f.Button1.PerformClick()
        ' Document rows have a type in column 1, while total rows leave it empty.
        Assert.Equal({"VEL-9"}, f.GridOrdini.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells(1).Value & "" <> "").Select(Function(r) r.Cells(3).Value.ToString))
        ' Switches the list to the calendar layout, where columns 12 and 13 are January and
        ' February.
        f.cmdMesi.PerformClick()
        Dim r9 = RigaDoc(f.GridOrdini, "VEL-9")
        Assert.True(f.Label64.Visible)
        Assert.Equal({"Gennaio", "15,00", "5,00"}, {f.GridOrdini.Columns(12).HeaderText, r9.Cells(12).Value.ToString, r9.Cells(13).Value.ToString})
        'the TOTALI row has its amounts under the same headers as the document's row
        Dim tot = f.GridOrdini.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(4).Value & "" = "TOTALI")
        ' With one document, the TOTALI row repeats its amounts in these columns.
        Dim colonne = {6, 9, 10, 26, 27}
        Assert.Equal(colonne.Select(Function(i) r9.Cells(i).Value), colonne.Select(Function(i) tot.Cells(i).Value))
        ' Column 8 is left empty on the TOTALI row.
        Assert.Equal("", tot.Cells(8).Value)
        Dim cartella = IO.Path.Combine(IO.Path.GetTempPath(), "MelneNix-Excel")
        Dim prima = Date.Now.AddSeconds(-1)
        'only the sub-agent's headers chosen: sheet column 34 is headed as the grid column 34 it holds
        f.CheckBox1.Checked = False
        f.Button3.PerformClick()
        Dim file = IO.Directory.GetFiles(cartella, "*.xlsx").Where(Function(x) IO.File.GetLastWriteTime(x) >= prima).Single()
        Dim xl As Object = Activator.CreateInstance(Type.GetType("Microsoft.Office.Interop.Excel.Application, Microsoft.Office.Interop.Excel"))
        Dim foglio = xl.Workbooks.Open(file).ActiveSheet
        ' The TOTALI row is at sheet row 3 + its grid index. Its column-9 value equals the
        ' document's (see the check above).
        Assert.Equal(r9.Cells(9).Value, foglio.Cells(3 + tot.Index, 9).Value)
        Assert.Equal(f.GridOrdini.Columns(34).HeaderText, foglio.Cells(2, 34).Value)
        'choosing the second year shows the calendar of that year
        Assert.Equal({"ATTENZIONE ! - Nessun documento trovato."}, Messaggi(Sub() f.cbComp2.SelectedItem = "2022"))
        f.cbComp2.SelectedItem = "2023"
        ' With 2023 chosen, February shows 5.
        Assert.Equal("5,00", RigaDoc(f.GridOrdini, "VEL-9").Cells(13).Value)
    End Sub

    <Fact>
    Public Sub MensileCalendarioEscludiChiuseDelleParziali()
        Riga("VEL-13")
        Riga("VEL-14")
        Sql("update fattprovpag set computata='P' where numfat in ('VEL-13', 'VEL-14')")
        ' VEL-13 has 20 of 50 Az matured. VEL-14 has 50 of 50, and both have 30 of 30 for Ag.
        Dim nuova = "insert into fattprovpag1 (tipo, numfat, datafat, codman, codcli, codage, idpagam, totimpdoc, provvaz, impaz, maturatoAz, provvag, impag, maturatoAg, `01Az`, computata) values ('FA', @p0, curdate(), @p1, @p2, 7, 3, 1000, 5, 50, @p3, 3, 30, 30, @p3, 'P')"
        Sql(nuova, "VEL-13", codman, codcli, 20)
        Sql(nuova, "VEL-14", codman, codcli, 50)
        Dim f = Apri(Of MelneNix.frmVelinatura1)(Function(m) m.VelinaturaSaldoProvvigioniMensileToolStripMenuItem)
        f.ComputateP.Checked = True
        Cliente(f.cbCliente)
        f.cmdCerca.PerformClick()
        f.cmdMesi.PerformClick()
        ' The exclude button appears in the calendar of partly computed documents.
        Assert.True(f.Button2.Visible)
        'the calendar of the partly computed ones without those whose amounts are all matured
        f.Button2.PerformClick()
        ' VEL-14 is left out because all its amounts have matured.
        Assert.Equal({"VEL-13"}, f.GridOrdini.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells(1).Value & "" <> "").Select(Function(r) r.Cells(3).Value.ToString))
    End Sub

    <Fact>
    Public Sub MensileCalendarioSubtotaliPerMandante()
        Sql("insert into mandanti (RagSoc) select 'Mandante Velinatura Z' from dual where not exists (select 1 from mandanti where RagSoc='Mandante Velinatura Z')")
        Dim codman2 = CInt(Valore("select codman from mandanti where RagSoc='Mandante Velinatura Z'"))
        ' VEL-11 has 70 matured (30 + 40) on an amount of 50. VEL-12 has 10 (10 + 0) and goes to
        ' the second principal.
        Dim nuova = "insert into fattprovpag1 (tipo, numfat, datafat, codman, codcli, codage, idpagam, totimpdoc, provvaz, impaz, maturatoAz, `01Az`, `02Az`, computata) values ('FA', @p0, curdate(), @p1, @p2, 7, 3, 1000, 5, 50, @p3, @p4, @p5, 'T')"
        Sql(nuova, "VEL-11", codman, codcli, 70, 30, 40)
        Sql(nuova, "VEL-12", codman2, codcli, 10, 10, 0)
        'and their statement rows, which the list shows before the calendar
        Riga("VEL-11")
        Riga("VEL-12")
        ' Riga writes the first principal, so only VEL-12's statement row is moved to the second
        ' one.
        Sql("update fattprovpag set computata='T', codman=if(numfat='VEL-12', @p0, codman) where numfat in ('VEL-11', 'VEL-12')", codman2)
        Dim f = Apri(Of MelneNix.frmVelinatura1)(Function(m) m.VelinaturaSaldoProvvigioniMensileToolStripMenuItem)
        f.ComputateAll.Checked = True
        Cliente(f.cbCliente)
        f.Button1.PerformClick()
        f.cmdMesi.PerformClick()
        'each principal's subtotal in the calendar layout: label, amounts and its own months (Gennaio, Febbraio)
        Dim subtotali = Function() f.GridOrdini.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells(4).Value & "" = "TOTALE Mandante").
            Select(Function(r) String.Join("|", {3, 8, 10, 12, 13}.Select(Function(i) r.Cells(i).Value & ""))).ToList()
        Assert.Equal({"||70,00|30,00|40,00", "||10,00|10,00|0,00"}, subtotali())
        'and so after Escludi le computate chiuse (both still open: matured differs from the amount)
        f.Button2.PerformClick()
        Assert.Equal({"||70,00|30,00|40,00", "||10,00|10,00|0,00"}, subtotali())
    End Sub

    <Fact>
    Public Sub MensileCalendarioImponibileVuoto()
        Riga("VEL-15")
        Riga("VEL-16")
        ' Both documents are already computed. VEL-15 gets a null imponibile, VEL-16 gets 1000.
        Sql("update fattprovpag set computata='T' where numfat in ('VEL-15', 'VEL-16')")
        Dim nuova = "insert into fattprovpag1 (tipo, numfat, datafat, codman, codcli, codage, idpagam, totimpdoc, provvaz, impaz, maturatoAz, `01Az`, computata) values ('FA', @p0, curdate(), @p1, @p2, 7, 3, @p3, 5, 50, 20, 20, 'T')"
        Sql(nuova, "VEL-15", codman, codcli, DBNull.Value)
        Sql(nuova, "VEL-16", codman, codcli, 1000)
        Dim f = Apri(Of MelneNix.frmVelinatura1)(Function(m) m.VelinaturaSaldoProvvigioniMensileToolStripMenuItem)
        f.ComputateAll.Checked = True
        Cliente(f.cbCliente)
        f.cmdCerca.PerformClick()
        'a document with no imponibile is listed with 0, as in the list, and the totals count the other one
        Dim imponibile = Function() f.GridOrdini.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(4).Value & "" = "TOTALE Mandante").Cells(6).Value
        f.cmdMesi.PerformClick()
        ' The null is shown as 0,00, so the label and the subtotal only count VEL-16's 1000.
        Assert.Equal({"0,00", "Totale Imponibile: 1.000,00", "1.000,00"}, {RigaDoc(f.GridOrdini, "VEL-15").Cells(6).Value, f.lblTot1.Text, imponibile()})
        f.Button2.PerformClick()
        ' The same figures stay after closed documents are left out.
        Assert.Equal({"0,00", "1.000,00"}, {RigaDoc(f.GridOrdini, "VEL-15").Cells(6).Value, imponibile()})
    End Sub

    <Fact>
    Public Sub MensileSpostaTutteEStampa()
        Fattura("VEL-10")
        Dim f = Apri(Of MelneNix.frmVelinatura1)(Function(m) m.VelinaturaSaldoProvvigioniMensileToolStripMenuItem)
        ' The monthly form also moves invoices into statement rows.
        f.DaFatture.Checked = True
        Cerca(f, "VEL-10")
        Assert.Equal({"Ok ! Operazione eseguita con successo."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        ' The stored Ag amount is 3% of 1000 = 30.
        Assert.Equal(1L, CLng(Valore("select count(*) from fattprovpag where numfat='VEL-10' and impag=30")))
        Dim dir = IO.Path.Combine(Application.StartupPath, "report")
        IO.Directory.CreateDirectory(dir)
        ' Only the principal's template is copied, because only that print is opened.
        IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(VelinaturaTests).Assembly.CodeBase).LocalPath), "../../../../../MelneNix/src/report/velinatura.frx"), IO.Path.Combine(dir, "velinatura.frx"), True)
        f.cmdStampa.PerformClick()
        Dim testo = Application.OpenForms.Cast(Of Form).First(Function(x) x.Text = "Anteprima - velinatura").Controls(0).Text
        ' In this print the date comes before the number, unlike the yearly one.
        Assert.Contains("FA | " & oggi & " | VEL-10 | Mandante Velinatura | Cliente Velinatura | 1.000,00 | 5,00 | 50,00", testo)
    End Sub

End Class

''' <summary>Stampe › Statistiche, Confronti, Grafici, Giornale Agenzia and Utility › Dashboard.</summary>
Public Class StatisticheTests
    Implements IDisposable

    Private ReadOnly anno As Integer = Now.Year
    ''' <summary>
    ''' Keys of the fixture's principal, first client and agent, set in the constructor and used by
    ''' Ordine, Fattura and the assertions.
    ''' </summary>
    Private codman, codcli, codage As Integer

    ''' <summary>A principal, a client and an agent of their own (and a client of theirs with nothing invoiced); orders and invoices in March of this year and of last year.</summary>
    Public Sub New()
        ' xUnit builds a new instance for each test, so this cleanup and the inserts below run
        ' before every test. Rows left by an earlier run are found by the STAT- codes, the 913xx
        ' order numbers and the ' Statistiche' suffix. Detail rows and links go before the rows
        ' they point to.
        Sql("delete from dettordini where CodArt like 'STAT-%'")
        Sql("delete from ordini where numOrd between 91300 and 91399")
        Sql("delete from dettfatture where DF_CodArt like 'STAT-%'")
        Sql("delete from fatture where F_NumFat like 'STAT-%'")
        Sql("delete from mand_cli where codman in (select codman from mandanti where RagSoc like '% Statistiche')")
        Sql("delete from mandanti where RagSoc like '% Statistiche'")
        Sql("delete from clienti where RagSoc like '% Statistiche'")
        Sql("delete from agenti where RagSoc like '% Statistiche'")
        ' Each new key is read back as the column's maximum, which takes the row just inserted as
        ' the newest one in the table.
        Sql("insert into mandanti (RagSoc) values ('Mandante Statistiche')")
        codman = CInt(Valore("select max(codman) from mandanti"))
        Sql("insert into clienti (RagSoc, provin, ccitta) values ('Cliente Statistiche', 'PD', 'Padova')")
        codcli = CInt(Valore("select max(codcli) from clienti"))
        Sql("insert into agenti (RagSoc) values ('Agente Statistiche')")
        codage = CInt(Valore("select max(codage) from agenti"))
        Sql("insert into mand_cli (codman, codcli, CodAge) values (@p0, @p1, @p2)", codman, codcli, codage)
        ' The second client is linked to the same principal and agent but gets no invoice and no
        ' order here. This makes it the one row of the zero-invoiced and zero-ordered lists.
        Sql("insert into clienti (RagSoc) values ('Altro Cliente Statistiche')")
        Sql("insert into mand_cli (codman, codcli, CodAge) values (@p0, @p1, @p2)", codman, CInt(Valore("select max(codcli) from clienti")), codage)
        ' Order 91301 falls in this year's default range and order 91302 only appears when the
        ' dates are widened or excluded, for example through chkDate or the last-year period of
        ' Confronti.
        Ordine(91301, New Date(anno, 3, 10), 9000000)
        Ordine(91302, New Date(anno - 1, 3, 10), 6000000)
        Dim id = CInt(Valore("select idordine from ordini where numOrd = 91301"))
        ' The three lines of 91301 compute totale in SQL as Qnt × PrzNetto: 2 × 1.000.000 + 3 ×
        ' 1.000.000 + 1 × 4.000.000 = 9.000.000, the same as the order header's Imponibile.
        For Each r In {({"STAT-A", "2", "1000000"}), ({"STAT-A", "3", "1000000"}), ({"STAT-B", "1", "4000000"})}
            Sql("insert into dettordini (IDOrdine, NumOrd, CodArt, Descrizione, um, Qnt, PrzNetto, totale, codman, codcli) values (@p0, 91301, @p1, 'Articolo Statistiche', 'PZ', @p2, @p3, @p2 * @p3, @p4, @p5)", id, r(0), CDbl(r(1)), CDbl(r(2)), codman, codcli)
        Next
        ' STAT-1 is dated 20 March of this year and STAT-2 is dated 20 April of last year. The
        ' monthly columns of the Giornale put them in March and April.
        Fattura("STAT-1", New Date(anno, 3, 20), 6000000)
        Fattura("STAT-2", New Date(anno - 1, 4, 20), 4000000)
        Dim idfat = CInt(Valore("select idfat from fatture where F_NumFat = 'STAT-1'"))
        ' Only STAT-1 gets lines, 3.500.000 + 2.500.000 = 6.000.000 matching its Imponibile.
        ' Quantity and price are left unset, so they show as 0,00 in the invoiced articles list.
        For Each r In {({"STAT-A", "3500000"}), ({"STAT-B", "2500000"})}
            Sql("insert into dettfatture (idfat, DF_CodArt, DF_Descrizione, DF_Totale, DF_CodMan) values (@p0, @p1, 'Articolo Statistiche', @p2, @p3)", idfat, r(0), CDbl(r(1)), codman)
        Next
    End Sub

    ''' <summary>
    ''' Writes only an order header for the fixture's principal, client and agent. Orders that need
    ''' lines add them separately.
    ''' </summary>
    Private Sub Ordine(num As Integer, data As Date, imp As Double)
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, CodAge, Imponibile) values (@p0, @p1, @p2, @p3, @p4, @p5)", num, data, codman, codcli, codage, imp)
    End Sub

    ''' <summary>
    ''' Every invoice written here has document type 'FA' and belongs to the fixture's principal,
    ''' client and agent.
    ''' </summary>
    Private Sub Fattura(num As String, data As Date, imp As Double)
        Sql("insert into fatture (F_TipoDoc, F_NumFat, F_DataFat, F_CodMan, F_CodCli, F_CodAge, F_Imponibile) values ('FA', @p0, @p1, @p2, @p3, @p4, @p5)", num, data, codman, codcli, codage, imp)
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test. ChiudiTutto runs before the next test's constructor
    ''' recreates the data.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    ' From the entry in frmMain's menu, behind the licence check for this operator.
    Private Function Apri(Of T As Form)(voce As Func(Of MelneNix.frmMain, ToolStripMenuItem), Optional tipo As String = "A", Optional idAge As Integer = 0) As T
        ' Opens the program as an operator of type tipo (default "A"; "Ag" with an agent key in
        ' StatisticheAgenteBloccato) and clicks the chosen menu entry.
        Dim main = ApriProgramma(tipo, idAge)
        voce(main).PerformClick()
        ' Single throws unless the click left exactly one MDI child of type T, so a second copy of
        ' the form fails the test.
        Return main.MdiChildren.OfType(Of T)().Single()
    End Function

    Private Function ApriStatistiche(Optional tipo As String = "A", Optional idAge As Integer = 0) As MelneNix.frmStatistiche
        Return Apri(Of MelneNix.frmStatistiche)(Function(m) m.StatisticheToolStripMenuItem, tipo, idAge)
    End Function

    Private Function ApriConfronti() As MelneNix.frmConfronti
        Return Apri(Of MelneNix.frmConfronti)(Function(m) m.ConfrontiToolStripMenuItem)
    End Function

    ''' <summary>
    ''' Period 1 is the whole of last year and period 2 the whole of this year, so each holds one of
    ''' the fixture's March orders (6.000.000 then 9.000.000).
    ''' </summary>
    Private Sub Periodi(f As MelneNix.frmConfronti)
        f.txtData1.Value = New Date(anno - 1, 1, 1) : f.txtData2.Value = New Date(anno - 1, 12, 31)
        f.txtData3.Value = New Date(anno, 1, 1) : f.txtData4.Value = New Date(anno, 12, 31)
    End Sub

    Private Function ApriGiornale() As MelneNix.frmGiornaleAgenzia
        Return Apri(Of MelneNix.frmGiornaleAgenzia)(Function(m) m.GiornaleAgenziaToolStripMenuItem)
    End Function

    ''' <summary>
    ''' The export writes its workbook into the temp folder MelneNix-Excel. The file is found by its
    ''' write time and opened through Excel's COM interop by late binding, returning the active
    ''' sheet as Object.
    ''' </summary>
    Private Shared Function UltimoExcel(prima As Date) As Object
        Dim cartella = IO.Path.Combine(IO.Path.GetTempPath(), "MelneNix-Excel")
        ' Single requires exactly one workbook written since prima. The callers set prima one
        ' second before the click so timestamp rounding cannot hide the new file.
        Dim file = IO.Directory.GetFiles(cartella, "*.xlsx").Where(Function(x) IO.File.GetLastWriteTime(x) >= prima).Single()
        Dim xl As Object = Activator.CreateInstance(Type.GetType("Microsoft.Office.Interop.Excel.Application, Microsoft.Office.Interop.Excel"))
        Return xl.Workbooks.Open(file).ActiveSheet
    End Function

    ''' <summary>Clicks the print button and returns the text of the preview of the report file (copied beside the program).</summary>
    Private Shared Function Anteprima(stampa As Button, report As String) As String
        ' The report definition is copied from the source tree, five folders above the test
        ' assembly, into the report folder under the program's startup path, overwriting any older
        ' copy.
        Dim dir = IO.Path.Combine(Application.StartupPath, "report")
        IO.Directory.CreateDirectory(dir)
        IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(StatisticheTests).Assembly.CodeBase).LocalPath), "../../../../../MelneNix/src/report/" & report & ".frx"), IO.Path.Combine(dir, report & ".frx"), True)
        stampa.PerformClick()
        ' The preview is found by its title "Anteprima - " plus the report name, and its first
        ' control holds the rendered text. First throws if no such window opened.
        Return Application.OpenForms.Cast(Of Form).First(Function(x) x.Text = "Anteprima - " & report).Controls(0).Text
    End Function

    ''' <summary>
    ''' The form's defaults: the whole current year, no principal chosen, and report types that
    ''' change with the orders or invoices option.
    ''' </summary>
    <Fact>
    Public Sub StatisticheLoadDateCombosETipi()
        Dim f = ApriStatistiche()
        Assert.Equal(New Date(anno, 1, 1), f.txtData1.Value.Date)
        Assert.Equal(New Date(anno, 12, 31), f.txtData2.Value.Date)
        Assert.Equal(-1, f.cbMandante.SelectedIndex)
        ' Typing the name selects the item, so SelectedValue becomes the principal's key.
        f.cbMandante.Text = "Mandante Statistiche"
        Assert.Equal(codman.ToString, f.cbMandante.SelectedValue.ToString)
        f.optFatture.Checked = True
        Assert.Equal("FATTURATO", f.cbTipoStat.Text)
        Assert.Contains("ELENCO CLIENTI CON FATTURATO ZERO", f.cbTipoStat.Items.Cast(Of String))
        ' The zero-invoiced clients report is chosen by agent only, so it disables the principal
        ' combo. Switching back to orders re-enables it.
        f.cbTipoStat.SelectedItem = "ELENCO CLIENTI CON FATTURATO ZERO"
        Assert.False(f.cbMandante.Enabled)
        Assert.True(f.cbAgente.Enabled)
        f.optOrdini.Checked = True
        Assert.Equal("ORDINATO", f.cbTipoStat.Text)
        Assert.Contains("ELENCO ARTICOLI ORDINATI", f.cbTipoStat.Items.Cast(Of String))
        Assert.True(f.cbMandante.Enabled)
    End Sub

    <Fact>
    Public Sub StatisticheAgenteBloccato()
        ' An operator of type "Ag" tied to an agent cannot choose another agent.
        Dim f = ApriStatistiche("Ag", codage)
        Assert.False(f.cbAgente.Enabled)
    End Sub

    <Fact>
    Public Sub StatisticheCercaArticoliOrdinatiExcelEStampa()
        Dim f = ApriStatistiche()
        f.cbTipoStat.SelectedItem = "ELENCO ARTICOLI ORDINATI"
        f.cbMandante.Text = "Mandante Statistiche"
        ' Excel and print stay off until a search fills the grid.
        Assert.False(f.Button1.Enabled)
        f.cmdCerca.PerformClick()
        ' One row per order line, so STAT-A appears twice, once for each of its lines.
        Assert.Equal({"STAT-A", "STAT-A", "STAT-B"}, f.GridOrdini.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells(1).Value)).ToArray())
        ' Quantities are shown in Italian format, which gives "3,00"; this selects the second
        ' STAT-A line.
        Dim r = f.GridOrdini.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(4).Value) = "3,00")
        ' The line total is 3,00 × 1.000.000,00 = 3.000.000,00, dated with the order 91301.
        Assert.Equal({"STAT-A", "Articolo Statistiche", "PZ", "3,00", "1.000.000,00", "3.000.000,00", "10/03/" & anno, "Mandante Statistiche", "Cliente Statistiche"}, Enumerable.Range(1, 9).Select(Function(c) CStr(r.Cells(c).Value)).ToArray())
        ' The total sums the three lines: 2 + 3 + 4 million = 9.000.000,00.
        Assert.Equal("Totale Imponibile: 9.000.000,00", f.lblTot1.Text)
        Assert.True(f.Button1.Enabled)
        Assert.True(f.Button10.Enabled)

        Dim prima = Date.Now.AddSeconds(-1)
        f.Button1.PerformClick()
        Dim foglio = UltimoExcel(prima)
        Assert.Equal("Codice Art.", foglio.Cells(2, 1).Value)
        ' The header text sits in row 2 and data starts at row 4, so row 6 is the third grid row.
        ' That is STAT-B, whose total is 1 × 4.000.000,00.
        Assert.Equal("4.000.000,00", foglio.Cells(6, 6).Value)

        Dim testo = Anteprima(f.Button10, "statistiche")
        ' The preview joins the fields of a line with " | "; the order of quantity and unit
        ' differs from the grid's.
        Assert.Contains("STAT-A | Articolo Statistiche | 3,00 | PZ | 1.000.000,00 | 3.000.000,00", testo)
        Assert.Contains(" - Mandante: Mandante Statistiche", testo)
    End Sub

    <Fact>
    Public Sub StatisticheCercaSenzaRigheLasciaSpentiExcelEStampa()
        Dim f = ApriStatistiche()
        f.cbTipoStat.SelectedItem = "ELENCO ARTICOLI ORDINATI"
        ' No article code matches, so the search must leave the grid empty.
        f.txtCerca1.Text = "STAT-NESSUNO"
        Assert.Equal({"ATTENZIONE - Nessun documento trovato!"}, Messaggi(Sub() f.cmdCerca.PerformClick()))
        Assert.Equal(0, f.GridOrdini.Rows.Count)
        ' After an empty search, both Excel and print stay disabled.
        Assert.False(f.Button1.Enabled)
        Assert.False(f.Button10.Enabled)
    End Sub

    <Fact>
    Public Sub StatisticheCercaAgentiConFatturatoEClientiConFatturatoZero()
        Dim f = ApriStatistiche()
        f.optFatture.PerformClick()
        f.cbTipoStat.SelectedItem = "ELENCO AGENTI CON FATTURATO"
        f.cbAgente.Text = "Agente Statistiche"
        f.cmdCerca.PerformClick()
        ' Only STAT-1 falls in this year's range; last year's STAT-2 is outside. This gives one
        ' document of 6.000.000,00.
        Assert.Equal({"Agente Statistiche", "6.000.000,00", "1", "Mandante Statistiche"}, Enumerable.Range(1, 4).Select(Function(c) CStr(f.GridOrdini.Rows(0).Cells(c).Value)).ToArray())
        Assert.Equal(1, f.GridOrdini.Rows.Count)
        Assert.True(f.Button1.Enabled)

        ' Of the agent's two linked clients, only the one without invoices is listed.
        f.cbTipoStat.SelectedItem = "ELENCO CLIENTI CON FATTURATO ZERO"
        f.cmdCerca.PerformClick()
        Assert.Equal({"Altro Cliente Statistiche"}, f.GridOrdini.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells(1).Value)).ToArray())
        Assert.True(f.Button10.Enabled)
        'every client of the agent invoiced: the message alone, and an empty list
        Sql("insert into fatture (F_TipoDoc, F_NumFat, F_DataFat, F_CodMan, F_CodCli, F_CodAge, F_Imponibile) select 'FA', 'STAT-3', @p0, @p1, codcli, @p2, 100 from clienti where RagSoc='Altro Cliente Statistiche'", New Date(anno, 3, 20), codman, codage)
        ' The 100 invoice just added to the second client leaves no zero-invoiced client. The
        ' search gives only the warning, clears the grid and turns print off again.
        Assert.Equal({"ATTENZIONE - Nessun documento trovato!"}, Messaggi(Sub() f.cmdCerca.PerformClick()))
        Assert.Equal(0, f.GridOrdini.Rows.Count)
        Assert.False(f.Button10.Enabled)
        'the agents again: their total shows again
        Assert.Equal({"Agente Statistiche | 6.000.100,00 | 2 | Mandante Statistiche", "Numero documenti: 2", "Totale Imponibile: 6.000.100,00"}, Cerca(f, "ELENCO AGENTI CON FATTURATO"))
        'a second principal: sorting compares the amounts as numbers (6.000.100,00 after 950,00); the principal's name is left to the grid
        Sql("insert into mandanti (RagSoc) values ('Altra Mandante Statistiche')")
        ' The newest principal is the one just inserted. Its 950 invoice makes a second agent row,
        ' grouped by principal.
        Sql("insert into fatture (F_TipoDoc, F_NumFat, F_DataFat, F_CodMan, F_CodCli, F_CodAge, F_Imponibile) values ('FA', 'STAT-5', @p0, @p1, @p2, @p3, 950)", New Date(anno, 3, 20), CInt(Valore("select max(codman) from mandanti")), codcli, codage)
        Assert.Equal({"Agente Statistiche | 6.000.100,00 | 2 | Mandante Statistiche", "Agente Statistiche | 950,00 | 1 | Altra Mandante Statistiche"}, Cerca(f, "ELENCO AGENTI CON FATTURATO").Take(2))
        ' Compared as text, "6.000.100,00" would come before "950,00"; the positive sign shows the
        ' form compares them as numbers. The principal column is not handled, so the grid sorts
        ' it.
        Assert.Equal("1", Confronta(f.GridOrdini, 2))
        Assert.Equal("", Confronta(f.GridOrdini, 4))
    End Sub

    ''' <summary>
    ''' Raises the grid's SortCompare for the first and the last row of the column, as a click on its header does under .NET (Mono's
    ''' grid sorts without it): the sign of the form's result, or "" when the form leaves the two cells to the grid.
    ''' </summary>
    Private Shared Function Confronta(g As DataGridView, col As Integer) As String
        ' The event compares row 0 with the last row. With a single-row grid the row is compared
        ' with itself, so a handled column gives "0".
        Dim e As New DataGridViewSortCompareEventArgs(g.Columns(col), g.Rows(0).Cells(col).Value, g.Rows(g.Rows.Count - 1).Cells(col).Value, 0, g.Rows.Count - 1)
        ' OnSortCompare is protected, so it is invoked by reflection to raise SortCompare the way
        ' a header click would.
        GetType(DataGridView).GetMethod("OnSortCompare", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {e})
        ' e.Handled tells whether the form's handler set SortResult. Otherwise the comparison is
        ' left to the grid and "" is returned.
        Return If(e.Handled, Math.Sign(e.SortResult).ToString, "")
    End Function

    ''' <summary>Cerca as the user sees it: the visible cells of each row (cell 0 is the hidden id), then NB and lblTot1 (when shown).</summary>
    Private Shared Function Cerca(f As MelneNix.frmStatistiche, tipo As String) As String()
        ' Setting the report type and clicking search is the whole search. The filters already set
        ' on the form (principal, agent, dates, article text, chkDate) still apply.
        f.cbTipoStat.SelectedItem = tipo
        f.cmdCerca.PerformClick()
        ' Each row becomes its visible cells from column 1 on, joined by " | ", followed by NB and
        ' then lblTot1 or "" when that label is hidden.
        Return f.GridOrdini.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" | ", r.Cells.Cast(Of DataGridViewCell).Where(Function(c) c.ColumnIndex > 0 AndAlso c.OwningColumn.Visible).Select(Function(c) CStr(c.Value)))).Concat({f.NB.Text, If(f.lblTot1.Visible, f.lblTot1.Text, "")}).ToArray()
    End Function

    <Fact>
    Public Sub StatisticheCercaLeAltreUndiciVoci()
        ' The two discounts and the free-port flag on the principal's links appear in the client
        ' lists as "10+5" and "S".
        Sql("update mand_cli set SC_1_01 = 10, SC_1_02 = 5, portofranco = 'S' where codman = @p0", codman)
        Dim f = ApriStatistiche()
        f.cbMandante.Text = "Mandante Statistiche"
        ' gg is the number of days from this year's order date, 10 March, to today, which the
        ' last-order report shows in its final column.
        Dim a = anno.ToString, gg = (Today - New Date(anno, 3, 10)).Days.ToString
        ' Only this year's order 91301 is in the default range, with its header amount of
        ' 9.000.000,00.
        Assert.Equal({"10/03/" & a & " |  | 91301 | Mandante Statistiche | Cliente Statistiche | 9.000.000,00 |  | ", "Numero documenti: 1", "Totale Imponibile: 9.000.000,00"}, Cerca(f, "ORDINATO"))
        'sorting compares only the amounts, counts and numbers as numbers; dates and names are left to the grid
        Assert.Equal({"", "0", "0"}, {2, 3, 6}.Select(Function(c) Confronta(f.GridOrdini, c)))
        Assert.Equal({"Agente Statistiche | 9.000.000,00 | 1 | Mandante Statistiche", "Numero documenti: 1", "Totale Imponibile: 9.000.000,00"}, Cerca(f, "ELENCO AGENTI CON ORDINATO"))
        ' Of the principal's two clients, only the one with an order in range is listed; city,
        ' discounts and free port come from the client and its link.
        Assert.Equal({"Cliente Statistiche | Mandante Statistiche | 9.000.000,00 | 1 | Padova |  | S | 10+5", "Numero documenti: 1", "Totale Imponibile: 9.000.000,00"}, Cerca(f, "ELENCO CLIENTI CON ORDINATO"))
        ' Only the amount column (3) is handled; the city column and the other text columns are
        ' left to the grid.
        Assert.Equal({"0", "", "", ""}, {3, 5, 6, 7}.Select(Function(c) Confronta(f.GridOrdini, c)))
        Assert.Equal({"Mandante Statistiche | 9.000.000,00 | 1 |  | ", "Numero documenti: 1", "Totale Imponibile: 9.000.000,00"}, Cerca(f, "ELENCO DITTE CON ORDINATO"))
        f.cbAgente.Text = "Agente Statistiche"
        ' With an agent chosen, the client without orders is listed with blank cells. NB counts
        ' the clients and lblTot1 is hidden, which gives the final "".
        Assert.Equal({"Altro Cliente Statistiche |  |  |  |  |  |  | ", "Numero Clienti con Ordinato ZERO: 1", ""}, Cerca(f, "ELENCO CLIENTI CON ORDINATO ZERO"))
        Assert.Equal("", Confronta(f.GridOrdini, 4))
        ' With dates excluded, both fixture orders are listed, last year's first: 6 + 9 million =
        ' 15.000.000,00.
        f.chkDate.Checked = True   ' Escludi Date: last year's order too
        Assert.Equal({"Cliente Statistiche | Mandante Statistiche | 6.000.000,00 | 91302 | 10/03/" & (anno - 1) & " | Padova |  | S | 10+5 | ",
                      "Cliente Statistiche | Mandante Statistiche | 9.000.000,00 | 91301 | 10/03/" & a & " | Padova |  | S | 10+5 | ", "Numero documenti: 2", "Totale Imponibile: 15.000.000,00"}, Cerca(f, "ELENCO CLIENTI CON ORDINATO DETTAGLIATO"))
        ' One row per client: 2 orders, the latest on 10 March of this year, a total of
        ' 15.000.000,00 and gg days since.
        Assert.Equal({"2 | Cliente Statistiche | Mandante Statistiche | 10/03/" & a & " | 15.000.000,00 | " & gg, "Numero documenti: 2", "Totale Imponibile: 15.000.000,00"}, Cerca(f, "ELENCO CLIENTI CON DATA ULTIMO ORDINE"))

        ' chkDate is still checked, so both invoices count: 6 + 4 million = 10.000.000,00 over 2
        ' documents.
        f.optFatture.PerformClick()
        Assert.Equal({"Mandante Statistiche | 10.000.000,00 | 2 |  | ", "Numero documenti: 2", "Totale Imponibile: 10.000.000,00"}, Cerca(f, "ELENCO DITTE CON FATTURATO"))
        ' With the dates back in force, only this year's STAT-1 remains.
        f.chkDate.Checked = False
        Assert.Equal({"20/03/" & a & " | FA | STAT-1 | Mandante Statistiche | Cliente Statistiche | 6.000.000,00 | 0,00 | 0,00 |  | ", "Numero documenti: 1", "Totale Imponibile: 6.000.000,00"}, Cerca(f, "FATTURATO"))
        Assert.Equal({"Cliente Statistiche | Mandante Statistiche | 6.000.000,00 | 1 | Padova | PD |  | S", "Numero documenti: 1", "Totale Imponibile: 6.000.000,00"}, Cerca(f, "ELENCO CLIENTI CON FATTURATO"))
        ' Again only the amount column (3) is handled in the client list.
        Assert.Equal({"0", "", "", ""}, {3, 5, 7, 8}.Select(Function(c) Confronta(f.GridOrdini, c)))
        ' The invoice lines have no quantity or price, hence 0,00; their totals 3.500.000 +
        ' 2.500.000 give 6.000.000,00 over 2 articles.
        Assert.Equal({"STAT-A | Articolo Statistiche |  | 0,00 | 0,00 | 3.500.000,00 | 20/03/" & a & " | Mandante Statistiche | Cliente Statistiche",
                      "STAT-B | Articolo Statistiche |  | 0,00 | 0,00 | 2.500.000,00 | 20/03/" & a & " | Mandante Statistiche | Cliente Statistiche", "Numero articoli: 2", "Totale Imponibile: 6.000.000,00"}, Cerca(f, "ELENCO ARTICOLI FATTURATI"))
        ' A range with no documents gives only the warning and turns Excel off.
        f.txtData1.Value = New Date(1990, 1, 1) : f.txtData2.Value = New Date(1990, 12, 31)
        Assert.Equal({"ATTENZIONE - Nessun documento trovato!"}, Messaggi(Sub() Cerca(f, "ELENCO CLIENTI CON FATTURATO")))
        Assert.Equal(0, f.GridOrdini.Rows.Count)
        Assert.False(f.Button1.Enabled)
    End Sub

    ''' <summary>A line of each order (91301 of three lines, 91303 of another client), after ORDINATO, and the cells Excel takes.</summary>
    <Fact>
    Public Sub StatisticheCercaArticoliOrdinatiConClienti()
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, CodAge, Imponibile) select 91303, @p0, @p1, codcli, @p2, 250.5 from clienti where RagSoc = 'Altro Cliente Statistiche'", New Date(anno, 3, 12), codman, codage)
        Sql("insert into dettordini (IDOrdine, NumOrd, CodArt, Descrizione, um, Qnt, PrzNetto, totale, codman, codcli) select idordine, 91303, 'STAT-C', 'Altro Articolo', 'KG', 2.5, 100.2, 250.5, CodMan, CodCli from ordini where numOrd = 91303")
        Dim f = ApriStatistiche()
        f.cbMandante.Text = "Mandante Statistiche"
        ' Searching ORDINATO first means the report type changes before the articles-with-clients
        ' search.
        Cerca(f, "ORDINATO")
        Dim d = " | 91301 | 10/03/" & anno & " | Mandante Statistiche | Cliente Statistiche"
        ' Each line shows its order number, date, principal and client. The total adds 9.000.000 +
        ' 250,50 = 9.000.250,50 over 4 lines.
        Assert.Equal({"STAT-A | Articolo Statistiche | PZ | 2,00 | 1.000.000,00" & d, "STAT-A | Articolo Statistiche | PZ | 3,00 | 1.000.000,00" & d, "STAT-B | Articolo Statistiche | PZ | 1,00 | 4.000.000,00" & d,
                      "STAT-C | Altro Articolo | KG | 2,50 | 100,20 | 91303 | 12/03/" & anno & " | Mandante Statistiche | Altro Cliente Statistiche", "Numero articoli: 4", "Totale Imponibile: 9.000.250,50"}, Cerca(f, "ELENCO ARTICOLI ORDINATI CON CLIENTI"))
        Dim prima = Date.Now.AddSeconds(-1)
        f.Button1.PerformClick()
        Dim foglio = UltimoExcel(prima)
        ' With data from row 4, row 7 is the fourth grid row, order 91303. Its client is in column
        ' 9 and the order number in column 6, under the "NumOrd" header.
        Assert.Equal({"NumOrd", "91303", "Altro Cliente Statistiche"}, {CStr(foglio.Cells(2, 6).Value), CStr(foglio.Cells(7, 6).Value), CStr(foglio.Cells(7, 9).Value)})
    End Sub

    ''' <summary>The article code or description picks the documents that hold it; their sums stay whole (an invoice of two lines, an order of three).</summary>
    <Fact>
    Public Sub StatisticheAgentiFiltroArticolo()
        Dim f = ApriStatistiche()
        f.cbMandante.Text = "Mandante Statistiche"
        f.optFatture.PerformClick()
        ' "STAT-" matches both lines of STAT-1, yet the invoice is counted once at its full
        ' 6.000.000,00.
        f.txtCerca1.Text = "STAT-"
        Assert.Equal({"Agente Statistiche | 6.000.000,00 | 1 | Mandante Statistiche", "Numero documenti: 1", "Totale Imponibile: 6.000.000,00"}, Cerca(f, "ELENCO AGENTI CON FATTURATO"))
        ' No invoice line matches "STAT-X". The warning speaks of orders even though invoices are
        ' being searched.
        f.txtCerca1.Text = "STAT-X"
        Assert.Equal({"ATTENZIONE - Nessun ordine trovato!"}, Messaggi(Sub() Cerca(f, "ELENCO AGENTI CON FATTURATO")))
        Assert.Equal(0, f.GridOrdini.Rows.Count)
        f.optOrdini.PerformClick()
        f.txtCerca1.Text = ""
        ' The description matches all three lines of 91301, and the order still counts once with
        ' its 9.000.000,00.
        f.txtCerca2.Text = "Articolo Statistiche"
        Assert.Equal({"Agente Statistiche | 9.000.000,00 | 1 | Mandante Statistiche", "Numero documenti: 1", "Totale Imponibile: 9.000.000,00"}, Cerca(f, "ELENCO AGENTI CON ORDINATO"))
    End Sub

    <Fact>
    Public Sub ConfrontiPerClienteOrdiniEFattureEdExcel()
        Dim f = ApriConfronti()
        ' Choosing a year in each period combo fills the matching dates: 1 January of the first
        ' year and 31 December of the second.
        f.cbPeriodo1.SelectedItem = "2022"
        f.cbPeriodo2.SelectedItem = "2023"
        Assert.Equal(New Date(2022, 1, 1), f.txtData1.Value.Date)
        Assert.Equal(New Date(2023, 12, 31), f.txtData4.Value.Date)
        Periodi(f)
        f.cbMandante.Text = "Mandante Statistiche"
        f.cbAgente.Text = "Agente Statistiche"
        ' A search with both periods holding orders raises no message.
        Assert.Empty(Messaggi(Sub() f.Button2.PerformClick()))
        Assert.Equal({"Cliente Statistiche"}, f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells(1).Value)).ToArray())
        Dim r = f.GridListaOrdini.Rows(0)
        ' The cells are period 1 amount and count, then period 2 amount and count, then the
        ' change: (9 − 6) / 6 million = 50%.
        Assert.Equal({"6.000.000,00", "1", "9.000.000,00", "1", "50%"}, Enumerable.Range(2, 5).Select(Function(c) CStr(r.Cells(c).Value)).ToArray())
        f.optFatture.Checked = True
        f.Button2.PerformClick()
        r = f.GridListaOrdini.Rows(0)
        ' The invoices give 4.000.000 last year and 6.000.000 this year, again (6 − 4) / 4 = 50%.
        Assert.Equal({"4.000.000,00", "1", "6.000.000,00", "1", "50%"}, Enumerable.Range(2, 5).Select(Function(c) CStr(r.Cells(c).Value)).ToArray())

        Dim prima = Date.Now.AddSeconds(-1)
        ' The Excel export's sheet opens with the title of the comparison and a "Cliente" header
        ' in row 2.
        f.Button6.PerformClick()
        Dim foglio = UltimoExcel(prima)
        Assert.StartsWith("CONFRONTO FATTURATO PER CLIENTE", CStr(foglio.Cells(1, 1).Value))
        Assert.Equal("Cliente", foglio.Cells(2, 1).Value)

        'a client whose orders of period 1 total zero still gets its row, and the totals are written
        Dim altro = CInt(Valore("select codcli from clienti where RagSoc='Altro Cliente Statistiche'"))
        ' Order 91303 of last year totals 0 and order 91304 of this year totals 1000, both for the
        ' second client.
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, CodAge, Imponibile) values (91303, @p0, @p1, @p2, @p3, 0)", New Date(anno - 1, 5, 10), codman, altro, codage)
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, CodAge, Imponibile) values (91304, @p0, @p1, @p2, @p3, 1000)", New Date(anno, 5, 10), codman, altro, codage)
        f.optOrdini.Checked = True
        Assert.Empty(Messaggi(Sub() f.Button2.PerformClick()))
        Assert.Equal({"Altro Cliente Statistiche", "Cliente Statistiche"}, f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells(1).Value)).ToArray())
        ' The period 1 total is 6.000.000 + 0 and the period 2 total is 9.000.000 + 1000 =
        ' 9.001.000,00.
        Assert.Equal("6.000.000,00", f.Label11.Text)
        Assert.Equal("9.001.000,00", f.Label18.Text)
        ' The close button closes the form and disposes it.
        f.cmdChiudi.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ConfrontiPerClienteConCategoriaEScontistica()
        ' The discounts set on the principal's links appear in the Scontistica column of the
        ' category report.
        Sql("update mand_cli set SC_1_01 = 10, SC_1_02 = 5, SC_1_03 = 0 where codman = @p0", codman)
        'another client: orders of period 1 totalling zero, invoices of zero in both periods
        Dim altro = CInt(Valore("select codcli from clienti where RagSoc='Altro Cliente Statistiche'"))
        ' The second client's orders go from 0 to 1000, and its invoices are 0 in both periods.
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, CodAge, Imponibile) values (91303, @p0, @p1, @p2, @p3, 0), (91304, @p4, @p1, @p2, @p3, 1000)", New Date(anno - 1, 5, 10), codman, altro, codage, New Date(anno, 5, 10))
        Sql("insert into fatture (F_TipoDoc, F_NumFat, F_DataFat, F_CodMan, F_CodCli, F_CodAge, F_Imponibile) values ('FA', 'STAT-3', @p0, @p1, @p2, @p3, 0), ('FA', 'STAT-4', @p4, @p1, @p2, @p3, 0)", New Date(anno - 1, 5, 10), codman, altro, codage, New Date(anno, 5, 10))
        Dim f = ApriConfronti()
        ' Reads the change cell of the second client's row. Single throws if that row is missing.
        Dim variazione = Function() CStr(f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(1).Value) = "Altro Cliente Statistiche").Cells(6).Value)
        Periodi(f)
        f.Button5.PerformClick()
        Dim r = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(1).Value) = "Cliente Statistiche")
        Assert.Equal("6.000.000,00", r.Cells(2).Value)
        Assert.Equal("9.000.000,00", r.Cells(4).Value)
        Assert.Contains("10", CStr(r.Cells("Scontistica").Value))
        ' With period 1 at zero, the change is shown as 0% rather than being computed from a zero
        ' base.
        Assert.Equal("0%", variazione())
        f.optFatture.Checked = True
        f.Button5.PerformClick()
        ' Invoices of zero in both periods also give 0%.
        Assert.Equal("0%", variazione())
    End Sub

    <Fact>
    Public Sub ConfrontiPerClienteDueClientiConLoStessoNome()
        'another client with the same name, and orders of its own in both periods
        Sql("insert into clienti (RagSoc) values ('Cliente Statistiche')")
        ' The new client has the same name but its own key, and it is linked to the same principal
        ' and agent.
        Dim omonimo = CInt(Valore("select max(codcli) from clienti"))
        Sql("insert into mand_cli (codman, codcli, CodAge) values (@p0, @p1, @p2)", codman, omonimo, codage)
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, CodAge, Imponibile) values (91305, @p0, @p1, @p2, @p3, 500), (91306, @p4, @p1, @p2, @p3, 1000)", New Date(anno - 1, 5, 10), codman, omonimo, codage, New Date(anno, 5, 10))
        Dim f = ApriConfronti()
        Periodi(f)
        f.cbMandante.Text = "Mandante Statistiche"
        ' Rows are turned into text and sorted, so the comparison does not depend on the order of
        ' rows with the same name.
        Dim righe = Function() f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).Select(Function(x) String.Join(" ", Enumerable.Range(1, 5).Select(Function(c) CStr(x.Cells(c).Value)))).OrderBy(Function(x) x).ToArray()
        Dim attese = {"Cliente Statistiche 500,00 1 1.000,00 1", "Cliente Statistiche 6.000.000,00 1 9.000.000,00 1"}
        'each client gets its own row, and the totals count each once
        For Each b In {f.Button2, f.Button5}
            ' Both comparison buttons must keep the two clients apart. The totals add each client
            ' once: 6.000.000 + 500 = 6.000.500,00 and 9.000.000 + 1000 = 9.001.000,00.
            b.PerformClick()
            Assert.Equal(attese, righe())
            Assert.Equal("6.000.500,00", f.Label11.Text)
            Assert.Equal("9.001.000,00", f.Label18.Text)
        Next
    End Sub

    <Fact>
    Public Sub DateDelleRicercheConIlMesePrimaDelGiorno()
        Dim main = ApriProgramma()
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' en-US writes dates month first. The asserts check that the dates the forms set do not
        ' rely on a day-first order, and the Finally restores the culture for the tests that
        ' follow.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            'the dashboard opens on the whole of this year
            Messaggi(Sub() main.DashboardToolStripMenuItem.PerformClick())
            Dim d = main.MdiChildren.OfType(Of MelneNix.frmDashboard)().Single()
            Assert.Equal(New Date(anno, 1, 1), d.txtData1.Value.Date)
            Assert.Equal(New Date(anno, 12, 31), d.txtData2.Value.Date)
            'a year chosen in the comparison gives its first and last day
            main.ConfrontiToolStripMenuItem.PerformClick()
            Dim f = main.MdiChildren.OfType(Of MelneNix.frmConfronti)().Single()
            f.cbPeriodo1.SelectedItem = "2022"
            f.cbPeriodo2.SelectedItem = "2023"
            ' Year 2022 ends period 1 on 31 December and year 2023 starts period 2 on 1 January.
            Assert.Equal(New Date(2022, 12, 31), f.txtData2.Value.Date)
            Assert.Equal(New Date(2023, 1, 1), f.txtData3.Value.Date)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    <Fact>
    Public Sub GraficiTortaDellaListaEAvvisoSenzaTorta()
        Dim f = Apri(Of MelneNix.frmGrafici)(Function(m) m.GraficiToolStripMenuItem1)
        Dim c2 As Object = f.Panel1.Controls("Chart2"), c3 As Object = f.Panel1.Controls("Chart3")
        ' With an empty list, the pie chart is refused with a warning. The option goes back to
        ' RadioButton2, leaving Chart2 visible and Chart3 hidden.
        Assert.Equal({"ATTENZIONE ! - Grafico a torta non disponibile"}, Messaggi(Sub() f.RadioButton1.Checked = True))
        Assert.True(f.RadioButton2.Checked)
        Assert.False(c3.Visible)
        Assert.True(c2.Visible)

        f.lblTipoStampa.Text = "ORDINATO PER CATEGORIA CLIENTE"
        ' Rows are added straight to the grid. The label in column 1 and the amount in Italian
        ' format in column 2 feed the chart.
        f.GridListaOrdini.Rows.Add("", "Bar", "600,00")
        f.GridListaOrdini.Rows.Add("", "Ristoranti", "300,00")
        f.GridListaOrdini.Rows.Add("", "Hotel", "100,00")
        ' With rows present the pie is accepted without messages, one point per row, titled with
        ' lblTipoStampa's text.
        Assert.Empty(Messaggi(Sub() f.RadioButton1.Checked = True))
        Assert.True(c3.Visible)
        Assert.Equal(3, CInt(c3.Series(0).Points.Count))
        Assert.Equal("ORDINATO PER CATEGORIA CLIENTE", CStr(c3.Titles(0).Name))
        f.RadioButton2.Checked = True
        Assert.False(c3.Visible)
        Assert.True(c2.Visible)
    End Sub

    <Fact>
    Public Sub DashboardOrdiniEFatture()
        Dim f = Apri(Of MelneNix.frmDashboard)(Function(m) m.DashboardToolStripMenuItem)
        ' The client count shown must match the clients table, including the fixture's two
        ' clients.
        Assert.Equal(Valore("select count(*) from clienti").ToString, f.Label3.Text)
        ' The dashboard covers this year only, so the top client has 9.000.000,00, from order
        ' 91301 alone.
        Assert.Equal({"1", "Cliente Statistiche", "9.000.000,00"}, f.GridTopCli.Rows(0).Cells.Cast(Of DataGridViewCell).Take(3).Select(Function(c) CStr(c.Value)).ToArray())
        Assert.Equal("Mandante Statistiche", f.GridTopMan.Rows(0).Cells(1).Value)
        ' Each article of the principal on a row of its own.
        Dim articoli = Function(g As DataGridView) g.Rows.Cast(Of DataGridViewRow).Where(Function(x) CStr(x.Cells(1).Value).StartsWith("STAT-")).Select(Function(x) x.Cells(1).Value & " " & x.Cells(2).Value).ToArray()
        ' The two STAT-A lines sum into one row: 2 + 3 million = 5.000.000,00.
        Assert.Equal({"STAT-A - Articolo Statistiche 5.000.000,00", "STAT-B - Articolo Statistiche 4.000.000,00"}, articoli(f.GridTopArt))
        ' The second tab switches the dashboard to invoices, with their own grids.
        f.TabControl1.SelectedIndex = 1
        Assert.Equal("FATTURE", f.lblTipo.Text)
        Assert.Equal({"1", "Cliente Statistiche", "6.000.000,00"}, f.GridTopCliF.Rows(0).Cells.Cast(Of DataGridViewCell).Take(3).Select(Function(c) CStr(c.Value)).ToArray())
        ' The invoice lines give 3.500.000,00 and 2.500.000,00.
        Assert.Equal({"STAT-A - Articolo Statistiche 3.500.000,00", "STAT-B - Articolo Statistiche 2.500.000,00"}, articoli(f.GridTopArtF))
    End Sub

    <Fact>
    Public Sub GiornaleAgenziaPerMandanteClienteAgenteStampaEdExcel()
        Dim f = ApriGiornale()
        ' The start date is moved back to 1 January of last year so both years' documents are
        ' included.
        f.txtData1.Value = New Date(anno - 1, 1, 1)
        f.cbMandante.Text = "Mandante Statistiche"
        f.cmdCerca.PerformClick()
        Assert.Equal("PER MANDANTE", f.lblTipoStampa.Text)
        Assert.Equal(2, f.GridOrdini.Rows.Count)
        Dim fatt = f.GridOrdini.Rows(0), ord = f.GridOrdini.Rows(1)
        ' For each principal the invoiced row comes first and the ordered row second.
        Assert.Equal("Mandante Statistiche - FATTURATO", fatt.Cells(1).Value)
        ' Month columns start at cell 2 for January. Cell 4 is March (STAT-1, 6.000.000) and cell
        ' 5 is April (STAT-2, 4.000.000), whatever the year. Cell 14 holds the total.
        Assert.Equal("6.000.000,00", fatt.Cells(4).Value)
        Assert.Equal("4.000.000,00", fatt.Cells(5).Value)
        Assert.Equal("10.000.000,00", fatt.Cells(14).Value)
        Assert.Equal("Mandante Statistiche - ORDINATO", ord.Cells(1).Value)
        ' Both orders fall on 10 March, so March holds 9 + 6 million = 15.000.000,00.
        Assert.Equal("15.000.000,00", ord.Cells(4).Value)
        Assert.Equal("Imponibile: 15.000.000,00", f.lblTot1.Text)
        ' The two totals count orders and invoices apart: 2 of each.
        Assert.Equal("N° Ordini: 2", f.lblTot2.Text)
        Assert.Equal("N° Documenti: 2", f.lbltot3.Text)
        Assert.True(f.cmdStampa.Enabled)

        ' Button1 regroups the rows by client and Button2 by agent. Each keeps the invoiced and
        ' ordered rows.
        f.Button1.PerformClick()
        Assert.Equal("Cliente", f.GridOrdini.Columns(1).HeaderText)
        Assert.Equal("Cliente Statistiche - ORDINATO", f.GridOrdini.Rows(1).Cells(1).Value)
        f.Button2.PerformClick()
        Assert.Equal("Agente Statistiche - FATTURATO", f.GridOrdini.Rows(0).Cells(1).Value)
        Dim testo = Anteprima(f.cmdStampa, "velinatura")
        ' The preview lists the name and then the months.
        Assert.Contains("Nome | Gennaio | Febbraio | Marzo | Aprile | Maggio", testo)
        Assert.Contains("Agente Statistiche - FATTURATO |  |  | 6.000.000,00 | 4.000.000,00 | ", testo)
        ' The row ends with the year's total 10.000.000,00 before the line break.
        Assert.Contains(" | 10.000.000,00" & vbCrLf, testo)

        Dim prima = Date.Now.AddSeconds(-1)
        f.Button3.PerformClick()
        Dim foglio = UltimoExcel(prima)
        Assert.Equal("Agente", foglio.Cells(2, 1).Value)
        Assert.Equal("Agente Statistiche - FATTURATO", foglio.Cells(4, 1).Value)
        ' With no hidden id column, the sheet puts March in column 4; the first data row is row 4,
        ' under the "Agente" header in row 2.
        Assert.Equal("6.000.000,00", foglio.Cells(4, 4).Value)
    End Sub

    <Fact>
    Public Sub GiornaleAgenziaSenzaDocumentiEdExcelVuoto()
        Dim f = ApriGiornale()
        f.txtData1.Value = New Date(1990, 1, 1)
        f.txtData2.Value = New Date(1990, 12, 31)
        ' A range with no documents leaves the grid empty.
        Assert.Equal({"ATTENZIONE - Nessun documento trovato!"}, Messaggi(Sub() f.cmdCerca.PerformClick()))
        Assert.Equal(0, f.GridOrdini.Rows.Count)
        ' Exporting an empty grid only shows this message.
        Assert.Equal({"L'elenco è vuoto"}, Messaggi(Sub() f.Button3.PerformClick()))
    End Sub

End Class

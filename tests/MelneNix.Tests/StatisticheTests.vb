''' <summary>Stampe › Statistiche, Confronti, Grafici, Giornale Agenzia and Utility › Dashboard.</summary>
Public Class StatisticheTests
    Implements IDisposable

    Private ReadOnly anno As Integer = Now.Year
    Private codman, codcli, codage As Integer

    ''' <summary>A principal, a client and an agent of their own; orders and invoices in March of this year and of last year.</summary>
    Public Sub New()
        Sql("delete from dettordini where CodArt like 'P13-%'")
        Sql("delete from ordini where numOrd between 91300 and 91399")
        Sql("delete from fatture where F_NumFat like 'P13-%'")
        Sql("delete from mand_cli where codman in (select codman from mandanti where RagSoc like 'p13 %')")
        Sql("delete from mandanti where RagSoc like 'p13 %'")
        Sql("delete from clienti where RagSoc like 'p13 %'")
        Sql("delete from agenti where RagSoc like 'p13 %'")
        Sql("insert into mandanti (RagSoc) values ('p13 Mandante')")
        codman = CInt(Valore("select max(codman) from mandanti"))
        Sql("insert into clienti (RagSoc, provin, ccitta) values ('p13 Cliente', 'PD', 'Padova')")
        codcli = CInt(Valore("select max(codcli) from clienti"))
        Sql("insert into agenti (RagSoc) values ('p13 Agente')")
        codage = CInt(Valore("select max(codage) from agenti"))
        Sql("insert into mand_cli (codman, codcli, CodAge) values (@p0, @p1, @p2)", codman, codcli, codage)
        Ordine(91301, New Date(anno, 3, 10), 9000000)
        Ordine(91302, New Date(anno - 1, 3, 10), 6000000)
        Dim id = CInt(Valore("select idordine from ordini where numOrd = 91301"))
        For Each r In {({"P13-A", "2", "100"}), ({"P13-A", "3", "100"}), ({"P13-B", "1", "400"})}
            Sql("insert into dettordini (IDOrdine, NumOrd, CodArt, Descrizione, um, Qnt, PrzNetto, totale, codman, codcli) values (@p0, 91301, @p1, 'Articolo p13', 'PZ', @p2, @p3, @p2 * @p3, @p4, @p5)", id, r(0), CDbl(r(1)), CDbl(r(2)), codman, codcli)
        Next
        Fattura("P13-1", New Date(anno, 3, 20), 6000000)
        Fattura("P13-2", New Date(anno - 1, 4, 20), 4000000)
    End Sub

    Private Sub Ordine(num As Integer, data As Date, imp As Double)
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, CodAge, Imponibile) values (@p0, @p1, @p2, @p3, @p4, @p5)", num, data, codman, codcli, codage, imp)
    End Sub

    Private Sub Fattura(num As String, data As Date, imp As Double)
        Sql("insert into fatture (F_TipoDoc, F_NumFat, F_DataFat, F_CodMan, F_CodCli, F_CodAge, F_Imponibile) values ('FA', @p0, @p1, @p2, @p3, @p4, @p5)", num, data, codman, codcli, codage, imp)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    ' From the entry in frmMain's menu, behind the licence check for this operator.
    Private Function Apri(Of T As Form)(voce As Func(Of MelneNix.frmMain, ToolStripMenuItem), Optional tipo As String = "A", Optional idAge As Integer = 0) As T
        Dim main = ApriProgramma(tipo, idAge)
        voce(main).PerformClick()
        Return main.MdiChildren.OfType(Of T)().Single()
    End Function

    Private Function ApriStatistiche(Optional tipo As String = "A", Optional idAge As Integer = 0) As MelneNix.frmStatistiche
        Return Apri(Of MelneNix.frmStatistiche)(Function(m) m.StatisticheToolStripMenuItem, tipo, idAge)
    End Function

    Private Function ApriConfronti() As MelneNix.frmConfronti
        Return Apri(Of MelneNix.frmConfronti)(Function(m) m.ConfrontiToolStripMenuItem)
    End Function

    Private Sub Periodi(f As MelneNix.frmConfronti)
        f.txtData1.Value = New Date(anno - 1, 1, 1) : f.txtData2.Value = New Date(anno - 1, 12, 31)
        f.txtData3.Value = New Date(anno, 1, 1) : f.txtData4.Value = New Date(anno, 12, 31)
    End Sub

    Private Function ApriGiornale() As MelneNix.frmGiornaleAgenzia
        Return Apri(Of MelneNix.frmGiornaleAgenzia)(Function(m) m.GiornaleAgenziaToolStripMenuItem)
    End Function

    Private Shared Function UltimoExcel(prima As Date) As Object
        Dim cartella = IO.Path.Combine(IO.Path.GetTempPath(), "MelneNix-Excel")
        Dim file = IO.Directory.GetFiles(cartella, "*.xlsx").Where(Function(x) IO.File.GetLastWriteTime(x) >= prima).Single()
        Dim xl As Object = Activator.CreateInstance(Type.GetType("Microsoft.Office.Interop.Excel.Application, Microsoft.Office.Interop.Excel"))
        Return xl.Workbooks.Open(file).ActiveSheet
    End Function

    <Fact>
    Public Sub StatisticheLoadDateCombosETipi()
        Dim f = ApriStatistiche()
        Assert.Equal(New Date(anno, 1, 1), f.txtData1.Value.Date)
        Assert.Equal(New Date(anno, 12, 31), f.txtData2.Value.Date)
        Assert.Equal(-1, f.cbMandante.SelectedIndex)
        f.cbMandante.Text = "p13 Mandante"
        Assert.Equal(codman.ToString, f.cbMandante.SelectedValue.ToString)
        f.optFatture.Checked = True
        Assert.Equal("FATTURATO", f.cbTipoStat.Text)
        Assert.Contains("ELENCO CLIENTI CON FATTURATO ZERO", f.cbTipoStat.Items.Cast(Of String))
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
        Dim f = ApriStatistiche("Ag", codage)
        Assert.False(f.cbAgente.Enabled)
    End Sub

    <Fact>
    Public Sub StatisticheArticoliOrdinatiRaggruppatiExcelEStampa()
        Dim f = ApriStatistiche()
        f.cbTipoStat.SelectedItem = "ELENCO ARTICOLI ORDINATI"
        f.cbMandante.Text = "p13 Mandante"
        f.chkCifre.Checked = True
        ' No handler of the program shows or enables these buttons (cmdCerca has none): the test does.
        f.Button9.Visible = True : f.Button9.Enabled = True
        f.Button9.PerformClick()
        Assert.Equal(2, f.GridOrdini.Rows.Count)
        Dim r = f.GridOrdini.Rows(0)
        Assert.Equal({"P13-A", "Articolo p13", "PZ", "5,00", "100,00", "500,00", "10/03/" & anno, "p13 Mandante"}, Enumerable.Range(1, 8).Select(Function(c) CStr(r.Cells(c).Value)).ToArray())
        Assert.Equal("P13-B", f.GridOrdini.Rows(1).Cells(1).Value)
        Assert.Equal("Totale Imponibile: 900,00", f.lblTot1.Text)
        Assert.False(f.Button9.Visible)

        Dim prima = Date.Now.AddSeconds(-1)
        f.Button1.Enabled = True
        f.Button1.PerformClick()
        Dim foglio = UltimoExcel(prima)
        Assert.Equal("Codice Art.", foglio.Cells(2, 1).Value)
        Assert.Equal("P13-A", foglio.Cells(4, 1).Value)
        Assert.Equal("500,00", foglio.Cells(4, 6).Value)

        Dim dir = IO.Path.Combine(Application.StartupPath, "report")
        IO.Directory.CreateDirectory(dir)
        IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(StatisticheTests).Assembly.CodeBase).LocalPath), "../../../../../002_MelneNix/src/report/statistiche.frx"), IO.Path.Combine(dir, "statistiche.frx"), True)
        f.Button10.Enabled = True
        f.Button10.PerformClick()
        Dim testo = Application.OpenForms.Cast(Of Form).First(Function(x) x.Text = "Anteprima - statistiche").Controls(0).Text
        Assert.Contains("P13-A | Articolo p13 | 5,00 | PZ | 100,00 | 500,00", testo)
        Assert.Contains(" - Mandante: p13 Mandante", testo)
    End Sub

    <Fact>
    Public Sub StatisticheArticoliSenzaRigheEStampaVuota()
        Dim f = ApriStatistiche()
        f.txtCerca1.Text = "P13-NESSUNO"
        f.Button9.Visible = True : f.Button9.Enabled = True
        Assert.Equal({"ATTENZIONE - Nessun ordine trovato!"}, Messaggi(Sub() f.Button9.PerformClick()))
        Assert.Equal(0, f.GridOrdini.Rows.Count)
        f.Button10.Enabled = True
        Assert.Equal({"L'elenco è vuoto"}, Messaggi(Sub() f.Button10.PerformClick()))
    End Sub

    <Fact>
    Public Sub ConfrontiPerClienteOrdiniEFattureEdExcel()
        Dim f = ApriConfronti()
        f.cbPeriodo1.SelectedItem = "2022"
        f.cbPeriodo2.SelectedItem = "2023"
        Assert.Equal(New Date(2022, 1, 1), f.txtData1.Value.Date)
        Assert.Equal(New Date(2023, 12, 31), f.txtData4.Value.Date)
        Periodi(f)
        f.Button2.PerformClick()
        Dim r = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(1).Value) = "p13 Cliente")
        Assert.Equal({"6.000.000,00", "1", "9.000.000,00", "1", "50%"}, Enumerable.Range(2, 5).Select(Function(c) CStr(r.Cells(c).Value)).ToArray())
        f.optFatture.Checked = True
        f.Button2.PerformClick()
        r = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(1).Value) = "p13 Cliente")
        Assert.Equal({"4.000.000,00", "1", "6.000.000,00", "1", "50%"}, Enumerable.Range(2, 5).Select(Function(c) CStr(r.Cells(c).Value)).ToArray())

        Dim prima = Date.Now.AddSeconds(-1)
        f.Button6.PerformClick()
        Dim foglio = UltimoExcel(prima)
        Assert.StartsWith("CONFRONTO FATTURATO PER CLIENTE", CStr(foglio.Cells(1, 1).Value))
        Assert.Equal("Cliente", foglio.Cells(2, 1).Value)
    End Sub

    <Fact>
    Public Sub ConfrontiPerClienteConCategoriaEScontistica()
        Sql("update mand_cli set SC_1_01 = 10, SC_1_02 = 5, SC_1_03 = 0 where codman = @p0", codman)
        Dim f = ApriConfronti()
        Periodi(f)
        f.Button5.PerformClick()
        Dim r = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(1).Value) = "p13 Cliente")
        Assert.Equal("6.000.000,00", r.Cells(2).Value)
        Assert.Equal("9.000.000,00", r.Cells(4).Value)
        Assert.Contains("10", CStr(r.Cells("Scontistica").Value))
    End Sub

    <Fact>
    Public Sub GraficiTortaDellaListaEAvvisoSenzaTorta()
        Dim f = Apri(Of MelneNix.frmGrafici)(Function(m) m.GraficiToolStripMenuItem1)
        Dim c2 As Object = f.Panel1.Controls("Chart2"), c3 As Object = f.Panel1.Controls("Chart3")
        Assert.Equal({"ATTENZIONE ! - Grafico a torta non disponibile"}, Messaggi(Sub() f.RadioButton1.Checked = True))
        Assert.True(f.RadioButton2.Checked)
        Assert.False(c3.Visible)
        Assert.True(c2.Visible)

        f.lblTipoStampa.Text = "ORDINATO PER CATEGORIA CLIENTE"
        f.GridListaOrdini.Rows.Add("", "Bar", "600,00")
        f.GridListaOrdini.Rows.Add("", "Ristoranti", "300,00")
        f.GridListaOrdini.Rows.Add("", "Hotel", "100,00")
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
        Assert.Equal(Valore("select count(*) from clienti").ToString, f.Label3.Text)
        Assert.Equal({"1", "p13 Cliente", "9.000.000,00"}, f.GridTopCli.Rows(0).Cells.Cast(Of DataGridViewCell).Take(3).Select(Function(c) CStr(c.Value)).ToArray())
        Assert.Equal("p13 Mandante", f.GridTopMan.Rows(0).Cells(1).Value)
        f.TabControl1.SelectedIndex = 1
        Assert.Equal("FATTURE", f.lblTipo.Text)
        Assert.Equal({"1", "p13 Cliente", "6.000.000,00"}, f.GridTopCliF.Rows(0).Cells.Cast(Of DataGridViewCell).Take(3).Select(Function(c) CStr(c.Value)).ToArray())
    End Sub

    <Fact>
    Public Sub GiornaleAgenziaPerMandanteClienteAgenteEdExcel()
        Dim f = ApriGiornale()
        f.txtData1.Value = New Date(anno - 1, 1, 1)
        f.cbMandante.Text = "p13 Mandante"
        f.cmdCerca.PerformClick()
        Assert.Equal("PER MANDANTE", f.lblTipoStampa.Text)
        Assert.Equal(2, f.GridOrdini.Rows.Count)
        Dim fatt = f.GridOrdini.Rows(0), ord = f.GridOrdini.Rows(1)
        Assert.Equal("p13 Mandante - FATTURATO", fatt.Cells(1).Value)
        Assert.Equal("6.000.000,00", fatt.Cells(4).Value)
        Assert.Equal("4.000.000,00", fatt.Cells(5).Value)
        Assert.Equal("10.000.000,00", fatt.Cells(14).Value)
        Assert.Equal("p13 Mandante - ORDINATO", ord.Cells(1).Value)
        Assert.Equal("15.000.000,00", ord.Cells(4).Value)
        Assert.Equal("Imponibile: 15.000.000,00", f.lblTot1.Text)
        Assert.Equal("N° Ordini: 2", f.lblTot2.Text)
        Assert.Equal("N° Documenti: 2", f.lbltot3.Text)
        Assert.True(f.cmdStampa.Enabled)

        f.Button1.PerformClick()
        Assert.Equal("Cliente", f.GridOrdini.Columns(1).HeaderText)
        Assert.Equal("p13 Cliente - ORDINATO", f.GridOrdini.Rows(1).Cells(1).Value)
        f.Button2.PerformClick()
        Assert.Equal("p13 Agente - FATTURATO", f.GridOrdini.Rows(0).Cells(1).Value)

        Dim prima = Date.Now.AddSeconds(-1)
        f.Button3.PerformClick()
        Dim foglio = UltimoExcel(prima)
        Assert.Equal("Agente", foglio.Cells(2, 1).Value)
        Assert.Equal("p13 Agente - FATTURATO", foglio.Cells(4, 1).Value)
        Assert.Equal("6.000.000,00", foglio.Cells(4, 4).Value)
    End Sub

    <Fact>
    Public Sub GiornaleAgenziaSenzaDocumentiEdExcelVuoto()
        Dim f = ApriGiornale()
        f.txtData1.Value = New Date(1990, 1, 1)
        f.txtData2.Value = New Date(1990, 12, 31)
        Assert.Equal({"ATTENZIONE - Nessun documento trovato!"}, Messaggi(Sub() f.cmdCerca.PerformClick()))
        Assert.Equal(0, f.GridOrdini.Rows.Count)
        Assert.Equal({"L'elenco è vuoto"}, Messaggi(Sub() f.Button3.PerformClick()))
    End Sub

End Class

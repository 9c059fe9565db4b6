Imports System.Reflection

''' <summary>The main menu: every entry opens its form; and the jobs of the forms written for it (prima nota,
''' bilancio, consuntivo su ordinato, ottimizzazione tabelle).</summary>
Public Class MenuTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    ''' <summary>
    ''' Calls the protected OnDoubleClick through reflection. This raises the control's DoubleClick
    ''' handlers without any mouse input.
    ''' </summary>
    Private Shared Sub DoppioClic(c As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Opens the form from its menu entry, behind the licence check.</summary>
    Private Shared Function Apri(Of T As Form)(voce As Func(Of MelneNix.frmMain, ToolStripMenuItem), Optional tipo As String = "A", Optional idAgente As Integer = 0) As T
        Dim main As MelneNix.frmMain = Nothing
        ' main is assigned inside the lambda. Opening the program runs under Messaggi, so the
        ' messages shown at start are gathered and then dropped.
        Messaggi(Sub() main = ApriProgramma(tipo, idAgente))
        voce(main).PerformClick()
        ' Single fails when the entry opened no MDI child of type T, or more than one.
        Return main.MdiChildren.OfType(Of T).Single()
    End Function

    Private Shared Function Riga(g As DataGridView, col As Integer, testo As String) As DataGridViewRow
        ' Compares the cell in column col, as a string, with testo and returns the first match. It
        ' returns Nothing when no row matches, which PrimaNotaInserisceModificaCancella uses to
        ' prove a deletion.
        Return g.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) CStr(r.Cells(col).Value) = testo)
    End Function

    ' Each menu entry that opens a form, and the form it opens.
    Private Shared ReadOnly Voci As String() = {
        "ClientiToolStripMenuItem=frmClienti", "GiudiciToolStripMenuItem=frmMandanti", "AgenziaToolStripMenuItem=frmAgenzia",
        "AgentiToolStripMenuItem1=FrmAgenti", "ListiniToolStripMenuItem=frmArticoli", "ListiniPrezziNettiToolStripMenuItem=frmPrezziN",
        "ListiniPrezziParticolariToolStripMenuItem=frmPrezziN", "ListiniPrezziNettiPerQuantitàToolStripMenuItem=frmPrezzi",
        "MotiviRinvioToolStripMenuItem=frmComuni", "TipiDiPagamentiToolStripMenuItem=frmTabellaPagamenti", "BancheToolStripMenuItem=frmBanche",
        "TrasportiToolStripMenuItem=frmTrasporti", "SpedizioniToolStripMenuItem=frmSpedizioni", "ZoneToolStripMenuItem=frmZone",
        "DestinazioniMerceToolStripMenuItem=frmDestinazioni", "CategorieClientiToolStripMenuItem=frmCategorieClienti",
        "CanaleDistributivoToolStripMenuItem=FrmCanaliDistributivi", "FamiglieScontisticheToolStripMenuItem=frmFamiglie",
        "StagioniLineeOrdiniToolStripMenuItem=frmStagioniLinee", "ProprietàToolStripMenuItem=frmProprieta", "VociBilancioToolStripMenuItem=frmProprieta",
        "FornitoriToolStripMenuItem=frmProprieta", "BudgetToolStripMenuItem=frmBudget", "BudgetMensileToolStripMenuItem=frmBudgetM",
        "BudgetClienteToolStripMenuItem=frmBudgetS", "DocumentiToolStripMenuItem=frmFattureM", "VelinaturaSaldoProvvigioniToolStripMenuItem=frmVelinatura",
        "VelinaturaSaldoProvvigioniMensileToolStripMenuItem=frmVelinatura1", "ConsuntivoSuOrdinatoToolStripMenuItem=frmConsuntivoO",
        "PartitarioToolStripMenuItem=frmPartite", "FattureProvvigioniVenditaToolStripMenuItem=frmFatture", "EvasioneOrdiniToolStripMenuItem=frmEvasionePiu",
        "ArticoliInevasiToolStripMenuItem=frmInevaso", "PrimaNotaToolStripMenuItem=frmPrimaNota", "BilancioToolStripMenuItem=FrmBilancio",
        "OrdiniToolStripMenuItem1=frmOrdine", "PreventiviToolStripMenuItem=frmPreventivo", "PromozioniToolStripMenuItem=frmPromozioni",
        "TicketToolStripMenuItem=frmTicket", "IncassiToolStripMenuItem=frmIncassi", "RimesseToolStripMenuItem=frmIncassi", "AssegniToolStripMenuItem=frmAssegni",
        "StatisticheToolStripMenuItem=frmStatistiche", "ConfrontiToolStripMenuItem=frmConfronti", "GraficiToolStripMenuItem1=frmGrafici",
        "GiornaleAgenziaToolStripMenuItem=frmGiornaleAgenzia", "OperatoriToolStripMenuItem=frmUtenti", "ListinoToolStripMenuItem=frmImport",
        "ListinoPrezziNettiToolStripMenuItem=frmImport", "ListinoPrezziNettiConQuantitàToolStripMenuItem=frmImport", "ClientiToolStripMenuItem1=frmImport",
        "MandanteToolStripMenuItem=frmImport", "AgentiToolStripMenuItem=frmImport", "TabellaPagamentiToolStripMenuItem=frmImport",
        "SchedeMandCliToolStripMenuItem=frmImport", "PartiteToolStripMenuItem=frmImport", "FattureToolStripMenuItem=frmImport",
        "OrdiniToolStripMenuItem=frmImport", "Ordini2ToolStripMenuItem=frmImport", "ImportFileMetelToolStripMenuItem=frmImport",
        "ImportListinoExcelToolStripMenuItem=frmImportExcel", "ConfigurazioneEmailToolStripMenuItem=frmSettingEmail",
        "AzzeraIndiciTabelleToolStripMenuItem=frmVariazioni", "LOGAccessiToolStripMenuItem=frmLog", "FileAllegatiToolStripMenuItem=frmAllegati",
        "DashboardToolStripMenuItem=frmDashboard", "OttimizzazioneTabelleToolStripMenuItem=frmOttimizza", "CsvToolStripMenuItem=frmForza",
        "ControlloAggiornamentiToolStripMenuItem1=frmInfoSw", "AggiornamentoForzatoToolStripMenuItem=frmLiveUpdate"}

    <Fact>
    Public Sub OgniVoceDelMenuApreLaSuaForm()
        Dim main = ApriProgramma()
        Dim errori As New List(Of String)
        For Each v In Voci
            ' The text before '=' names the frmMain property holding the item. Non-public
            ' properties are searched too.
            Dim voce = CType(main.GetType().GetProperty(v.Split("="c)(0), BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(main), ToolStripMenuItem)
            ' The text after '=' is matched case-insensitively: with a modal form's Name, or with
            ' a visible form's type name.
            Dim nome = v.Split("="c)(1)
            ' A modal form is closed by the timer before PerformClick returns, so it can't be
            ' found afterwards. This flag records that one was seen.
            Dim aperta = False
            ' File Allegati opens modally: this timer sees it and closes it, so that PerformClick returns.
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' ToList takes a copy first, because closing a form changes
                                   ' Application.OpenForms while it is being enumerated.
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso String.Equals(x.Name, nome, StringComparison.OrdinalIgnoreCase)).ToList()
                                       aperta = True
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            ' The texts of messages shown during the click are kept. Any of them that are not
            ' expected notices are reported as errors below.
            Dim testi = Messaggi(Sub() voce.PerformClick())
            t.Stop()
            ' Several entries share a form type, such as frmImport, frmProprieta and frmIncassi.
            ' Each form found is closed at the end of the iteration; otherwise the next entry's
            ' check could pass on the previous entry's window.
            Dim forms = Application.OpenForms.Cast(Of Form).Where(Function(f) String.Equals(f.GetType().Name, nome, StringComparison.OrdinalIgnoreCase) AndAlso f.Visible).ToList()
            If Not aperta AndAlso forms.Count = 0 Then errori.Add(v & ": non aperta")
            ' The program's own notices of an empty list ("ATTENZIONE ...", "Nessun ...") are no error.
            For Each m In testi.Where(Function(x) Not x.StartsWith("ATTENZIONE") AndAlso Not x.Contains("Nessun"))
                errori.Add(v & ": " & m)
            Next
            For Each f In forms
                f.Close()
            Next
        Next
        ' Failures are gathered and reported together, one per line, so a single run lists every
        ' entry that does not open.
        Assert.True(errori.Count = 0, String.Join(vbLf, errori))
    End Sub

    <Fact>
    Public Sub LogoutMostraIlLoginEIlProgrammaResta()
        Dim main = ApriProgramma()
        'Closed by the user, the Documenti window only hides; the logout closes it with the main window.
        Messaggi(Sub() main.DocumentiToolStripMenuItem.PerformClick())
        Dim documenti = main.MdiChildren.OfType(Of MelneNix.frmFattureM).Single()
        documenti.Close()
        ' Neither visible nor disposed: Close only hid the window.
        Assert.False(documenti.Visible Or documenti.IsDisposed)
        main.LogoutToolStripMenuItem1.PerformClick()
        ' The condition is never true, so Attendi simply waits out its whole 300 before the checks
        ' run.
        Attendi(Function() False, 300)
        Assert.True(main.IsDisposed)
        Dim login = MelneNix.My.MyProject.Forms.frmLogin
        Assert.True(login.Visible)
        ' Only the login window is left open. The hidden Documenti window went with the main
        ' window.
        Assert.Equal({"frmLogin"}, Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name))
        'The next login gets a new main window, and its order window opens.
        login.Close()
        main = ApriProgramma()
        Assert.Empty(Messaggi(Sub() main.OrdiniToolStripMenuItem1.PerformClick()))
        ' Module1.FormOrdine must point at a window whose MDI parent is the new main window, not
        ' the one the logout disposed.
        Assert.True(MelneNix.Module1.FormOrdine.Visible)
        Assert.Same(main, MelneNix.Module1.FormOrdine.MdiParent)
    End Sub

    <Fact>
    Public Sub PrimaNotaInserisceModificaCancella()
        ' Earlier runs' rows named 'Nota %' and 'Voce %' are cleared, so the counts below see only
        ' this test's movement. idvb is read back because the database assigns it.
        Sql("delete from primanota where descrizione like 'Nota %'")
        Sql("delete from tabvocibilancio where descrizione like 'Voce %'")
        Sql("insert into tabvocibilancio (descrizione) values ('Voce Affitti')")
        Dim idvb = Valore("select idvb from tabvocibilancio where descrizione='Voce Affitti'")
        Dim f = Apri(Of MelneNix.frmPrimaNota)(Function(m) m.PrimaNotaToolStripMenuItem)
        f.cmdNuovo.PerformClick()
        f.txtData.Value = New Date(Now.Year, 3, 15)
        f.txtDescrizione.Text = "Nota affitto marzo"
        f.cbVoce.SelectedValue = CStr(idvb)
        ' The amount is typed in the Italian format: dot for thousands, comma for decimals.
        ' "1.200,50" must be stored as 1200.5.
        f.txtUscite.Text = "1.200,50"
        Assert.Equal({"OK - Movimento di prima nota salvato."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        ' The query also filters on idvb and on the date, so the voice and the date taken from the
        ' form are checked as well.
        Assert.Equal(1200.5, CDbl(Valore("select uscite from primanota where descrizione='Nota affitto marzo' and idvb=@p0 and data=@p1", idvb, New Date(Now.Year, 3, 15))))

        Dim r = Riga(f.GridPrimaNota, 2, "Nota affitto marzo")
        ' Column 2 holds the movement's description, and column 3 holds the voice's description
        ' rather than its key.
        Assert.Equal("Voce Affitti", r.Cells(3).Value)
        f.GridPrimaNota.CurrentCell = r.Cells(0)
        ' The current cell picks the row; the double-click loads it into the edit fields, where
        ' the amount comes back formatted as typed.
        DoppioClic(f.GridPrimaNota)
        Assert.Equal("1.200,50", f.txtUscite.Text)
        f.cmdModifica.PerformClick()
        f.txtUscite.Text = "1.300"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal(1300.0, CDbl(Valore("select uscite from primanota where descrizione='Nota affitto marzo'")))
        ' Modifica followed by Salva rewrites the same row, so the count of 'Nota %' rows stays at
        ' 1.
        Assert.Equal(1L, CLng(Valore("select count(*) from primanota where descrizione like 'Nota %'")))

        f.GridPrimaNota.CurrentCell = Riga(f.GridPrimaNota, 2, "Nota affitto marzo").Cells(0)
        DoppioClic(f.GridPrimaNota)
        ' DialogResult.Yes is the answer given to the confirmation the deletion asks for.
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, CLng(Valore("select count(*) from primanota where descrizione like 'Nota %'")))
        ' Riga returns Nothing once the grid no longer holds the deleted row.
        Assert.Null(Riga(f.GridPrimaNota, 2, "Nota affitto marzo"))
    End Sub

    <Fact>
    Public Sub BilancioSommaLaPrimaNotaPerVoce()
        Sql("delete from primanota where descrizione like 'Nota %'")
        Sql("delete from tabvocibilancio where descrizione like 'Voce %'")
        Sql("insert into tabvocibilancio (descrizione) values ('Voce Provvigioni'), ('Voce Spese')")
        ' The years 1999 and 2000 keep these rows apart from other data. 'Nota fuori' falls after
        ' the period searched and must be left out of every total.
        Sql("insert into primanota (data, descrizione, idvb, entrate, uscite) select '1999-02-01', 'Nota p1', idvb, 1000, 0 from tabvocibilancio where descrizione='Voce Provvigioni'")
        Sql("insert into primanota (data, descrizione, idvb, entrate, uscite) select '1999-05-01', 'Nota p2', idvb, 500.5, 0 from tabvocibilancio where descrizione='Voce Provvigioni'")
        Sql("insert into primanota (data, descrizione, idvb, entrate, uscite) select '1999-06-01', 'Nota s1', idvb, 0, 300 from tabvocibilancio where descrizione='Voce Spese'")
        Sql("insert into primanota (data, descrizione, idvb, entrate, uscite) select '2000-01-01', 'Nota fuori', idvb, 0, 99 from tabvocibilancio where descrizione='Voce Spese'")
        Dim f = Apri(Of MelneNix.FrmBilancio)(Function(m) m.BilancioToolStripMenuItem)
        f.DateDal.Value = New Date(1999, 1, 1)
        f.DateAl.Value = New Date(1999, 12, 31)
        Assert.Empty(Messaggi(Sub() f.cmdCerca.PerformClick()))
        Dim r = Riga(f.GridBilancio, 0, "Voce Provvigioni")
        ' For Voce Provvigioni, 1000 + 500,50 gives entrate of 1.500,50; with uscite of 0,00 the
        ' saldo is 1.500,50.
        Assert.Equal({"1.500,50", "0,00", "1.500,50"}, {r.Cells(1).Value, r.Cells(2).Value, r.Cells(3).Value})
        r = Riga(f.GridBilancio, 0, "Voce Spese")
        ' For Voce Spese, only the 300 in 1999 counts, giving saldo -300,00. The 99 dated 2000 is
        ' excluded.
        Assert.Equal({"0,00", "300,00", "-300,00"}, {r.Cells(1).Value, r.Cells(2).Value, r.Cells(3).Value})
        ' The overall saldo is 1.500,50 - 300,00 = 1.200,50.
        Assert.Equal("Entrate: 1.500,50   Uscite: 300,00   Saldo: 1.200,50", f.lblTotale.Text)
    End Sub

    <Fact>
    Public Sub ConsuntivoSommaGliOrdiniPerMandanteEAgente()
        ' Orders are deleted first, while the subquery can still find their principal's code.
        Sql("delete from ordini where codman in (select codman from mandanti where RagSoc like '% Consuntivo')")
        Sql("delete from mandanti where RagSoc like '% Consuntivo'")
        Sql("delete from agenti where RagSoc like '% Consuntivo'")
        Sql("insert into mandanti (RagSoc) values ('Mandante Consuntivo')")
        Sql("insert into agenti (RagSoc) values ('Agente A Consuntivo'), ('Agente B Consuntivo')")
        Dim man = Valore("select codman from mandanti where RagSoc='Mandante Consuntivo'")
        Dim ageA = CInt(Valore("select codage from agenti where RagSoc='Agente A Consuntivo'"))
        Dim ageB = Valore("select codage from agenti where RagSoc='Agente B Consuntivo'")
        ' Orders 1, 2 and 4 belong to agent A, and order 3 to agent B. Order 4 is dated
        ' 1997-12-31, one day before the range searched.
        Sql("insert into ordini (numord, codman, codage, DataOrd, imponibile, totaleord) values " &
            "(1, @p0, @p1, '1998-03-01', 100, 122), (2, @p0, @p1, '1998-04-01', 50.25, 61.31), " &
            "(3, @p0, @p2, '1998-05-01', 1000, 1220), (4, @p0, @p1, '1997-12-31', 7, 7)", man, ageA, ageB)

        Dim f = Apri(Of MelneNix.frmConsuntivoO)(Function(m) m.ConsuntivoSuOrdinatoToolStripMenuItem)
        f.DateDal.Value = New Date(1998, 1, 1)
        f.DateAl.Value = New Date(1998, 12, 31)
        Assert.Empty(Messaggi(Sub() f.cmdCerca.PerformClick()))
        Dim r = Riga(f.GridConsuntivo, 0, "Mandante Consuntivo")
        ' Orders 1 to 3 fall in 1998: count 3, imponibile 100 + 50,25 + 1000 = 1.150,25, and
        ' totals 122 + 61,31 + 1220 = 1.403,31.
        Assert.Equal({"3", "1.150,25", "1.403,31"}, {r.Cells(1).Value, r.Cells(2).Value, r.Cells(3).Value})
        ' The first session is closed so the program can be opened again, as an agent.
        ChiudiTutto()

        'An agent sees only his own orders.
        f = Apri(Of MelneNix.frmConsuntivoO)(Function(m) m.ConsuntivoSuOrdinatoToolStripMenuItem, "Ag", ageA)
        f.DateDal.Value = New Date(1998, 1, 1)
        f.DateAl.Value = New Date(1998, 12, 31)
        Assert.Empty(Messaggi(Sub() f.cmdCerca.PerformClick()))
        Assert.False(f.cbAgente.Enabled)
        r = Riga(f.GridConsuntivo, 0, "Mandante Consuntivo")
        ' With type "Ag" and agent A's key, only orders 1 and 2 remain: count 2 and imponibile 100
        ' + 50,25 = 150,25. The agent box is locked.
        Assert.Equal({"2", "150,25"}, {r.Cells(1).Value, r.Cells(2).Value})
    End Sub

    <Fact>
    Public Sub OttimizzaLeTabelleScelte()
        Dim f = Apri(Of MelneNix.frmOttimizza)(Function(m) m.OttimizzazioneTabelleToolStripMenuItem)
        ' Names are compared in lower case, so qordinefast is absent whatever its case in the
        ' list.
        Assert.DoesNotContain("qordinefast", f.ListBox1.Items.Cast(Of String).Select(Function(t) t.ToLower()))
        f.ListBox1.SelectedItem = "primanota"
        Assert.Equal({"OK - Ottimizzazione tabelle terminata."}, Messaggi(Sub() f.cmdOttimizza.PerformClick()))
        ' A single table chosen gives a single result row, holding its name and "OK".
        Assert.Equal(1, f.GridEsito.Rows.Count)
        Assert.Equal({"primanota", "OK"}, {f.GridEsito.Rows(0).Cells(0).Value, f.GridEsito.Rows(0).Cells(1).Value})
    End Sub

End Class

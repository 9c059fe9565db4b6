' Runs the main window's menu: most entries create a new child form, make this window its MDI
' parent, show it and then adjust its controls, while a few reuse one shared instance (FormOrdine,
' FormPreventivo and the default instances frmPrezziN, frmPrezzi and frmPromozioni), so a second
' click returns to the same window. FrmImport serves many import kinds, and each entry picks one
' by enabling the mandante and cliente combos and their labels, toggling GroupBox3 and setting the
' title. These settings are made after Show, so the form's Load handler has already run and sees
' only the designer values. Some entries refuse an operator whose TipoOperatore is "Ag". The
' InChiusura flag lets logout close this window without ending the program, while any other close
' calls Application.Exit once.
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits Form


    ''' <summary>
    ''' The invoice import needs a mandante but no cliente, so only the mandante combo and its label
    ''' are enabled, and Button1 is hidden.
    ''' </summary>
    Private Sub FattureToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FattureToolStripMenuItem.Click
        Dim f As New FrmImport
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        ' Show has already raised Load, so these values override whatever Load set from the
        ' designer defaults.
        f.cbMandante.Enabled = True
        f.cbCliente.Enabled = False
        f.Label47.Enabled = True
        f.Label4.Enabled = False
        f.cbMandante.Focus()
        f.Text = "Import - Fatture"
        f.GroupBox3.Visible = True
        f.Button1.Visible = False
        ' Focus is asked for again after GroupBox3 and Button1 change, so the mandante combo keeps
        ' it.
        f.cbMandante.Focus()
    End Sub

    Private Sub VelinaturaSaldoProvvigioniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VelinaturaSaldoProvvigioniToolStripMenuItem.Click
        Dim f As New frmVelinatura
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub DocumentiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DocumentiToolStripMenuItem.Click
        Dim f As New frmFattureM
        f.MdiParent = Me
        f.Show()
    End Sub

    ''' <summary>
    ''' This import uses neither a mandante nor a cliente, so both combos and their labels are
    ''' disabled and focus goes to Button2.
    ''' </summary>
    Private Sub SchedeMandCliToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SchedeMandCliToolStripMenuItem.Click
        Dim f As New FrmImport
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.cbMandante.Enabled = False
        f.cbCliente.Enabled = False
        f.Label47.Enabled = False
        f.Label4.Enabled = False
        f.Text = "Import - Schede Mand_Cli"
        f.GroupBox3.Visible = True
        f.Button2.Focus()
    End Sub


    ''' <summary>
    ''' Same setup as the Schede Mand_Cli entry, with only the title changed.
    ''' </summary>
    Private Sub TabellaPagamentiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TabellaPagamentiToolStripMenuItem.Click
        Dim f As New FrmImport
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.cbMandante.Enabled = False
        f.cbCliente.Enabled = False
        f.Label47.Enabled = False
        f.Label4.Enabled = False
        f.Text = "Import - Tabella Pagamenti"
        f.GroupBox3.Visible = True
        f.Button2.Focus()
    End Sub


    Private Sub ZoneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZoneToolStripMenuItem.Click
        Dim f As New frmZone
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    ''' <summary>
    ''' Like the invoice import (mandante only), but GroupBoxElvirix is hidden and Button1 keeps its
    ''' designer visibility.
    ''' </summary>
    Private Sub OrdiniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrdiniToolStripMenuItem.Click
        Dim f As New FrmImport
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.cbMandante.Enabled = True
        f.cbCliente.Enabled = False
        f.Label47.Enabled = True
        f.Label4.Enabled = False
        f.cbMandante.Focus()
        f.Text = "Import - Ordini"
        f.GroupBox3.Visible = True
        f.GroupBoxElvirix.Visible = False
        f.cbMandante.Focus()
    End Sub

    Private Sub AgentiToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AgentiToolStripMenuItem1.Click
        Dim f As New FrmAgenti
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub GestioneIncassiToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim f As New frmIncassi
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub EmissioneRimesseToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim f As New frmRimesse
        f.MdiParent = Me
        f.Show()
    End Sub


    ''' <summary>
    ''' Same check the window runs from frmMain_Shown, but with the opposite flag, so
    ''' ControllaAggiornamenti can handle a request from the menu differently.
    ''' </summary>
    Private Sub VerificaAggiornamentiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerificaAggiornamentiToolStripMenuItem.Click
        ControllaAggiornamenti(True)
    End Sub

    Private Sub AzzeraIndiciTabelleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AzzeraIndiciTabelleToolStripMenuItem.Click
        Dim f As New frmVariazioni
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub ConsuntivoSuOrdinatoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsuntivoSuOrdinatoToolStripMenuItem.Click
        Dim f As New frmConsuntivoO
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub DestinazioniMerceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DestinazioniMerceToolStripMenuItem.Click
        Dim ff As New frmDestinazioni
        ff.MdiParent = Me
        ff.Show()
        ff.BringToFront()
    End Sub

    Private Sub CategorieClientiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CategorieClientiToolStripMenuItem.Click
        Dim ff As New frmCategorieClienti
        ff.MdiParent = Me
        ff.Show()
        ff.BringToFront()
    End Sub


    ''' <summary>
    ''' The Metel price list is FrmImport's fixed-width import (ImportaFile), which ChMetel selects; it needs the
    ''' mandante.
    ''' </summary>
    Private Sub ImportFileMetelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportFileMetelToolStripMenuItem.Click
        Dim ff As New FrmImport
        ff.MdiParent = Me
        ff.Show()
        ff.BringToFront()
        ' Ticking ChMetel selects the fixed-width import. Unlike the Fatture and Ordini entries,
        ' GroupBox3 stays hidden here.
        ff.ChMetel.Checked = True
        ff.cbMandante.Enabled = True
        ff.cbCliente.Enabled = False
        ff.Label47.Enabled = True
        ff.Label4.Enabled = False
        ff.GroupBox3.Visible = False
        ff.Text = "Import - Listino Metel"
        ff.cbMandante.Focus()
    End Sub

    Private Sub ImportListinoExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportListinoExcelToolStripMenuItem.Click
        Dim ff As New frmImportExcel
        ff.MdiParent = Me
        ff.Show()
        ff.BringToFront()
        ff.Text = "Import - Listino Excel"
    End Sub


    Private Sub FamiglieScontisticheToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FamiglieScontisticheToolStripMenuItem.Click
        Dim f As New frmFamiglie
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.Text = "Famiglie Scontistiche - SCEGLI"
    End Sub

    Private Sub LOGAccessiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LOGAccessiToolStripMenuItem.Click
        ' An "Ag" operator is refused with a message. The Operatori, Log Eventi and Controllo
        ' Aggiornamenti entries apply the same check.
        If TipoOperatore = "Ag" Then
            MsgBox("Operazione non consentita", vbExclamation)
            Exit Sub
        Else
            Dim f As New frmLog
            f.MdiParent = Me
            f.Show()
        End If

    End Sub

    ''' <summary>
    ''' Shown fires once, after the window first appears, so the automatic update check starts with
    ''' the main window already on screen.
    ''' </summary>
    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ControllaAggiornamenti(False)
    End Sub

    Private Sub OperatoriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OperatoriToolStripMenuItem.Click
        If TipoOperatore = "Ag" Then
            MsgBox("Operazione non consentita", vbExclamation)
            Exit Sub
        End If


        ' frmUtenti gets no MdiParent and is a separate top-level window. It still closes with the
        ' program because frmMain_Closing calls Application.Exit.
        Dim f As New frmUtenti
        f.Show()
        f.Focus()
    End Sub

    Private Sub LogEventiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogEventiToolStripMenuItem.Click
        If TipoOperatore = "Ag" Then
            MsgBox("Operazione non consentita", vbExclamation)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' A single order window is kept in FormOrdine. A click on an open one just shows it again, and
    ''' CaricaElencoOrdini reloads its list on every click, so new orders appear.
    ''' </summary>
    Private Sub OrdiniToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles OrdiniToolStripMenuItem1.Click
        If FormOrdine.IsDisposed Then FormOrdine = New frmOrdine 'a closed window is made anew
        FormOrdine.MdiParent = Me
        FormOrdine.Show()
        ' cbMan gets focus only after Show, because focus cannot move to a control on a form that
        ' is not yet visible.
        FormOrdine.cbMan.Focus()
        FormOrdine.CaricaElencoOrdini()
    End Sub

    Private Sub PartitarioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PartitarioToolStripMenuItem.Click
        Dim f As New frmPartite
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub PartitarioToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Dim f As New frmPartite
        f.MdiParent = Me
        f.Show()
    End Sub


    ''' <summary>
    ''' The live-update window is top-level rather than an MDI child, so minimising the main window
    ''' leaves it in view.
    ''' </summary>
    Private Sub AggiornamentoForzatoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AggiornamentoForzatoToolStripMenuItem.Click
        Dim f As New frmLiveUpdate
        f.Show()
        f.BringToFront()
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub CanaleDistributivoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CanaleDistributivoToolStripMenuItem.Click
        Dim f As New FrmCanaliDistributivi
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub BancheToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BancheToolStripMenuItem.Click
        Dim f As New frmBanche
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    ''' <summary>
    ''' Same pattern as the order window, using the shared FormPreventivo.
    ''' PreventiviToolStripMenuItem1_Click repeats these steps.
    ''' </summary>
    Private Sub PreventiviToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreventiviToolStripMenuItem.Click
        If FormPreventivo.IsDisposed Then FormPreventivo = New frmPreventivo 'a closed window is made anew
        FormPreventivo.MdiParent = Me
        FormPreventivo.Show()
        FormPreventivo.cbMan.Focus()
        FormPreventivo.CaricaElencoOrdini()
    End Sub

    Private Sub FattureProvvigioniVenditaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FattureProvvigioniVenditaToolStripMenuItem.Click
        Dim f As New frmFatture
        f.MdiParent = Me
        f.Show()
    End Sub

    ''' <summary>
    ''' Sets up frmConfronti like the Confronti entry but also relabels Label5, so the date range is
    ''' read as order dates.
    ''' </summary>
    Private Sub PerMeseToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim f As New frmConfronti
        f.MdiParent = Me
        f.Show()
        f.Label5.Text = "Intervallo Data ordine"
        f.optOrdini.Checked = True
        f.optFatture.Checked = False
    End Sub

    Private Sub AgenziaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AgenziaToolStripMenuItem.Click
        Dim f As New frmAgenzia
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub ConfrontiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfrontiToolStripMenuItem.Click
        Dim f As New frmConfronti
        f.MdiParent = Me
        f.Show()
        f.optOrdini.Checked = True
        f.optFatture.Checked = False
    End Sub

    ''' <summary>
    ''' The list is cleared before the nine report names are added, so it holds exactly these
    ''' whatever the form loaded. Setting Text picks "ORDINATO", the last one added.
    ''' </summary>
    Private Sub StatisticheToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StatisticheToolStripMenuItem.Click
        Dim f As New frmStatistiche
        f.MdiParent = Me
        f.Show()
        f.cbTipoStat.Items.Clear()
        f.cbTipoStat.Items.Add("ELENCO AGENTI CON ORDINATO")
        f.cbTipoStat.Items.Add("ELENCO CLIENTI CON ORDINATO")
        f.cbTipoStat.Items.Add("ELENCO CLIENTI CON ORDINATO DETTAGLIATO")
        f.cbTipoStat.Items.Add("ELENCO CLIENTI CON ORDINATO ZERO")
        f.cbTipoStat.Items.Add("ELENCO CLIENTI CON DATA ULTIMO ORDINE")
        f.cbTipoStat.Items.Add("ELENCO DITTE CON ORDINATO")
        f.cbTipoStat.Items.Add("ELENCO ARTICOLI ORDINATI")
        f.cbTipoStat.Items.Add("ELENCO ARTICOLI ORDINATI CON CLIENTI")
        f.cbTipoStat.Items.Add("ORDINATO")
        f.cbTipoStat.Text = "ORDINATO"
        f.optOrdini.Checked = True
        f.optFatture.Checked = False
    End Sub

    Private Sub EvasioneOrdiniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EvasioneOrdiniToolStripMenuItem.Click
        Dim f As New frmEvasionePiu
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub IncassiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IncassiToolStripMenuItem.Click
        Dim f As New frmIncassi
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub RimesseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RimesseToolStripMenuItem.Click
        Dim f As New frmIncassi
        f.MdiParent = Me
        f.Show()
    End Sub

    ''' <summary>
    ''' Both combos are enabled because a price list for quantities belongs to a mandante and a
    ''' cliente. Focus goes to cbMandante and then Button2, and the later call wins, so Button2 has
    ''' focus.
    ''' </summary>
    Private Sub ListinoPrezziNettiConQuantitàToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListinoPrezziNettiConQuantitàToolStripMenuItem.Click
        Dim f As New FrmImport
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.cbMandante.Enabled = True
        f.cbCliente.Enabled = True
        f.Label47.Enabled = True
        f.Label4.Enabled = True
        f.GroupBox3.Visible = False
        f.cbMandante.Focus()
        f.Text = "Import - Listino Prezzi per quantità"
        f.Button2.Focus()
    End Sub

    Private Sub PrimaNotaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrimaNotaToolStripMenuItem.Click
        Dim ff As New frmPrimaNota
        ff.MdiParent = Me
        ff.Show()
    End Sub

    Private Sub BilancioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BilancioToolStripMenuItem.Click
        Dim ff As New FrmBilancio
        ff.MdiParent = Me
        ff.Show()
    End Sub

    Private Sub AssegniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AssegniToolStripMenuItem.Click
        Dim f As New frmAssegni
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub StagioniLineeOrdiniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StagioniLineeOrdiniToolStripMenuItem.Click
        Dim f As New frmStagioniLinee
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub ArticoliInevasiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArticoliInevasiToolStripMenuItem.Click
        Dim f As New frmInevaso
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub VelinaturaSaldoProvvigioniMensileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VelinaturaSaldoProvvigioniMensileToolStripMenuItem.Click
        Dim f As New frmVelinatura1
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub GiornaleAgenziaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GiornaleAgenziaToolStripMenuItem.Click
        Dim f As New frmGiornaleAgenzia
        f.MdiParent = Me
        f.Show()
    End Sub

    ''' <summary>
    ''' frmPrezziN is used through its default instance, so this entry and
    ''' ListiniPrezziNettiToolStripMenuItem_Click share one window. Each sets the discount fields
    ''' and columns 10 to 15 its own way, and the last entry clicked decides what is shown.
    ''' </summary>
    Private Sub ListiniPrezziParticolariToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListiniPrezziParticolariToolStripMenuItem.Click
        frmPrezziN.MdiParent = Me
        frmPrezziN.Show()
        frmPrezziN.cmdNuovo.Enabled = True
        frmPrezziN.cmdSalva.Enabled = False
        frmPrezziN.cbMandante.Focus()
        ' These five labels and the txtSc1 to txtSc5 boxes are the discount fields shown only for
        ' special prices. ListiniPrezziNettiToolStripMenuItem_Click hides the same ten controls.
        frmPrezziN.Label10.Visible = True
        frmPrezziN.Label35.Visible = True
        frmPrezziN.Label34.Visible = True
        frmPrezziN.Label32.Visible = True
        frmPrezziN.Label15.Visible = True
        frmPrezziN.txtSc1.Visible = True
        frmPrezziN.txtSc2.Visible = True
        frmPrezziN.txtSc3.Visible = True
        frmPrezziN.txtSc4.Visible = True
        frmPrezziN.txtSc5.Visible = True

        ' The grid must have at least 16 columns, or these indexes throw. Column 10 stays hidden,
        ' and columns 11 to 15 are shown for this list only.
        frmPrezziN.DettStorico.Columns(10).Visible = False
        frmPrezziN.DettStorico.Columns(11).Visible = True
        frmPrezziN.DettStorico.Columns(12).Visible = True
        frmPrezziN.DettStorico.Columns(13).Visible = True
        frmPrezziN.DettStorico.Columns(14).Visible = True
        frmPrezziN.DettStorico.Columns(15).Visible = True

        frmPrezziN.Text = "Listino Prezzi Particolari - SCEGLI"

    End Sub

    ''' <summary>
    ''' frmPromozioni is also a default instance, so repeated clicks bring back the same window
    ''' instead of opening another.
    ''' </summary>
    Private Sub PromozioniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PromozioniToolStripMenuItem.Click
        frmPromozioni.MdiParent = Me
        frmPromozioni.Show()
        frmPromozioni.cbMan.Focus()
    End Sub


    Private Sub UtilityToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UtilityToolStripMenuItem.Click

    End Sub

    Private Sub FileAllegatiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileAllegatiToolStripMenuItem.Click
        Dim f As New frmAllegati
        ' ShowDialog opens the attachments window modally and outside the MDI area, and this
        ' handler waits until it closes.
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Centres frmSfondo on this window. For a width of 1200 and frmSfondo at 400, Left = 600 - 200
    ''' = 400. ResizeEnd follows only a user drag, not maximise or restore.
    ''' </summary>
    Private Sub frmMain_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        frmSfondo.Left = CInt((Me.Width / 2) - (frmSfondo.Width / 2))
        frmSfondo.Top = CInt((Me.Height / 2) - (frmSfondo.Height / 2))

    End Sub

    ''' <summary>
    ''' frmProprieta serves three tables, and FormAttivo tells it which one. It is set before Show,
    ''' so the form already sees "Proprieta" while loading.
    ''' </summary>
    Private Sub ProprietàToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProprietàToolStripMenuItem.Click
        Dim f As New frmProprieta
        FormAttivo = "Proprieta"
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.Text = "Proprietà - SCEGLI"
    End Sub

    Private Sub VociBilancioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VociBilancioToolStripMenuItem.Click
        Dim f As New frmProprieta
        ' Same form as the Proprietà entry, switched to the balance-sheet items by FormAttivo.
        FormAttivo = "VociBilancio"
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.Text = "Voci di Bilancio - SCEGLI"
    End Sub

    Private Sub FornitoriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FornitoriToolStripMenuItem.Click
        Dim f As New frmProprieta
        ' Same form again, switched to suppliers.
        FormAttivo = "Fornitori"
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.Text = "Fornitori - SCEGLI"
    End Sub

    Private Sub DashboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DashboardToolStripMenuItem.Click
        Dim f As New frmDashboard
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.Text = "Dashboard"
        ' Top and Left are set after Show, so the dashboard moves to the top-left corner of the
        ' MDI area.
        f.Top = 0
        f.Left = 0
        f.Panel19.Visible = True
    End Sub

    ''' <summary>
    ''' frmPrezzi is a default instance that stays alive while open. Each click adds 100 to the
    ''' form, grid and GroupBox1 widths, so two clicks on a form 800 wide make it 1000.
    ''' </summary>
    Private Sub ListiniPrezziNettiPerQuantitàToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListiniPrezziNettiPerQuantitàToolStripMenuItem.Click
        frmPrezzi.MdiParent = Me
        frmPrezzi.Show()
        frmPrezzi.cmdNuovo.Enabled = True
        frmPrezzi.cmdSalva.Enabled = False
        frmPrezzi.cbMandante.Focus()
        ' Column 12 is shown for this list, so the grid needs at least 13 columns.
        frmPrezzi.DettStorico.Columns(12).Visible = True
        frmPrezzi.Width = frmPrezzi.Width + 100
        frmPrezzi.DettStorico.Width = frmPrezzi.DettStorico.Width + 100
        frmPrezzi.GroupBox1.Width = frmPrezzi.GroupBox1.Width + 100
        frmPrezzi.Text = "Listino Prezzi Netti per Quantità - SCEGLI"
        ' FormAttivo is set after Show, so anything frmPrezzi read while loading saw the previous
        ' value.
        FormAttivo = "Menu"
    End Sub

    Private Sub ArticoliToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArticoliToolStripMenuItem.Click
    End Sub

    ' Set once the main window is going: by Logout, so that closing it does not end the program, or by
    ' frmMain_Closing before Application.Exit, which under Mono raises Closing on this window again.
    Private InChiusura As Boolean

    Private Sub LogoutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LogoutToolStripMenuItem1.Click
        ' The main window is hidden and the login shown first, so a window stays on screen while
        ' this one closes.
        Hide()
        frmLogin.Show()
        ' Must be set before Close: frmMain_Closing then returns early and skips Application.Exit,
        ' which would also close frmLogin.
        InChiusura = True
        Close()
        ' The order and quote windows closed with the main window: the next login gets new ones.
        FormOrdine = New frmOrdine
        FormPreventivo = New frmPreventivo
    End Sub

    ''' <summary>
    ''' The ledger import belongs to a mandante and a cliente but not to an agent, so cbAgente is
    ''' disabled and the labels are greyed out.
    ''' </summary>
    Private Sub PartiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PartiteToolStripMenuItem.Click
        Dim f As New FrmImport
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.cbMandante.Enabled = True
        f.cbCliente.Enabled = True
        f.cbAgente.Enabled = False
        f.Label47.Enabled = False
        f.Label4.Enabled = False
        f.Text = "Import - Partitario"
        f.GroupBox3.Visible = True
        f.Button2.Focus()
    End Sub

    ''' <summary>
    ''' Placed at the top-left of the MDI area after Show, as with the dashboard.
    ''' </summary>
    Private Sub OttimizzazioneTabelleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OttimizzazioneTabelleToolStripMenuItem.Click
        Dim f As New frmOttimizza
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.Top = 0
        f.Left = 0
    End Sub


    Private Sub CsvToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CsvToolStripMenuItem.Click
        Dim f As New frmForza
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub PreventiviToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        If FormPreventivo.IsDisposed Then FormPreventivo = New frmPreventivo 'a closed window is made anew
        FormPreventivo.MdiParent = Me
        FormPreventivo.Show()
        FormPreventivo.cbMan.Focus()
        FormPreventivo.CaricaElencoOrdini()
    End Sub


    Private Sub TicketToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TicketToolStripMenuItem.Click
        Dim f As New frmTicket
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub BudgetMensileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BudgetMensileToolStripMenuItem.Click
        Dim f As New frmBudgetM
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub BudgetClienteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BudgetClienteToolStripMenuItem.Click
        Dim f As New frmBudgetS
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub frmMain_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Application.Exit closes every open form, including the top-level windows opened from
        ' here without an MDI parent. A logout keeps the program (and its new login window) alive.
        If InChiusura Then Exit Sub
        ' The flag is set before Application.Exit, so a repeated Closing on this window returns at
        ' the first line.
        InChiusura = True
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Like the Ordini entry, but the cliente combo and its label are enabled too, so the order
    ''' import also asks for a cliente.
    ''' </summary>
    Private Sub Ordini2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Ordini2ToolStripMenuItem.Click
        Dim f As New FrmImport
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.cbMandante.Enabled = True
        f.cbCliente.Enabled = True
        f.Label47.Enabled = True
        f.Label4.Enabled = True
        f.cbMandante.Focus()
        f.Text = "Import - Ordini"
        f.GroupBox3.Visible = True
        f.GroupBoxElvirix.Visible = False
        f.cbMandante.Focus()
    End Sub

    Private Sub ControlloAggiornamentiToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ControlloAggiornamentiToolStripMenuItem1.Click
        If TipoOperatore = "Ag" Then
            MsgBox("Operazione non consentita", vbExclamation)
            Exit Sub
        End If

        ' frmInfoSw opens as a separate top-level window, like frmUtenti, and only after the "Ag"
        ' check.
        Dim f As New frmInfoSw
        f.Show()
        f.Focus()
    End Sub

    Private Sub OttieniAiutoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles OttieniAiutoToolStripMenuItem1.Click
    End Sub

    ''' <summary>
    ''' Launches a remote-assistance program from a fixed install path.
    ''' </summary>
    Private Sub CProgramFilesx86AnyDeskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CProgramFilesx86AnyDeskToolStripMenuItem.Click
        Dim psi As New ProcessStartInfo
        Dim prc As New Process

        With psi
            .UseShellExecute = True
            .FileName = "C:\Program Files (x86)\AnyDesk\AnyDesk.exe"
            .WindowStyle = ProcessWindowStyle.Normal
            ' With UseShellExecute set, the "runas" verb asks Windows to run the program with
            ' elevated rights.
            .Verb = "runas"
        End With

        Try
            ' The empty Catch ignores any failure to start, including a declined elevation prompt,
            ' so the click then has no visible effect.
            prc = Process.Start(psi)
        Catch
        End Try
    End Sub

    Private Sub CProgramFilesx86SupremoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CProgramFilesx86SupremoToolStripMenuItem.Click
        Cursor = Cursors.WaitCursor
        Dim psi As New ProcessStartInfo
        Dim prc As New Process
        With psi
            .UseShellExecute = True
            ' The executable is expected in the current Windows user's Downloads folder, with the
            ' path built from Environment.UserName.
            .FileName = "C:\Users\" & Environment.UserName & "\Downloads\Supremo.exe"
            .WindowStyle = ProcessWindowStyle.Normal
            .Verb = "runas"
        End With

        Try
            prc = Process.Start(psi)
        Catch
        End Try
        ' The wait cursor shown at the start is reset here, after Process.Start returns or fails.
        Cursor = Cursors.Default
    End Sub

    Private Sub TeamViewerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TeamViewerToolStripMenuItem.Click
        Cursor = Cursors.WaitCursor
        Dim psi As New ProcessStartInfo
        Dim prc As New Process
        With psi
            .UseShellExecute = True
            ' Same elevated launch as the entry above, for a different executable in the user's
            ' Downloads folder.
            .FileName = "C:\Users\" & Environment.UserName & "\\Downloads\TeamViewerQS.exe"
            .WindowStyle = ProcessWindowStyle.Normal
            .Verb = "runas"
        End With

        Try
            prc = Process.Start(psi)
        Catch
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub ScaricaSWPerAsssistenzaRemotaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScaricaSWPerAsssistenzaRemotaToolStripMenuItem.Click
        ' Hands the address to Process.Start, which opens it with the system's default handler for
        ' the address.
        System.Diagnostics.Process.Start("https://assistenza.example/supporto/")
    End Sub
    ' --- Menu entries that had no handler: each opens the form that fits, as its sibling entries do.

    Private Sub ClientiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientiToolStripMenuItem.Click
        Dim f As New frmClienti
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub GiudiciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GiudiciToolStripMenuItem.Click
        Dim f As New frmMandanti
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    ''' <summary>
    ''' CaricaElencoArticoli is called after Show, so the item list loads into a visible form.
    ''' </summary>
    Private Sub ListiniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListiniToolStripMenuItem.Click
        Dim f As New frmArticoli
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        f.CaricaElencoArticoli()
    End Sub

    Private Sub ListiniPrezziNettiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListiniPrezziNettiToolStripMenuItem.Click
        ' The same shared frmPrezziN as Listini Prezzi Particolari, with its discounts hidden again.
        frmPrezziN.MdiParent = Me
        frmPrezziN.Show()
        frmPrezziN.cmdNuovo.Enabled = True
        frmPrezziN.cmdSalva.Enabled = False
        frmPrezziN.cbMandante.Focus()
        ' Hides the same ten discount controls the special-price entry shows, so the shared window
        ' drops them.
        For Each c As Control In {frmPrezziN.Label10, frmPrezziN.Label15, frmPrezziN.Label32, frmPrezziN.Label34, frmPrezziN.Label35, frmPrezziN.txtSc1, frmPrezziN.txtSc2, frmPrezziN.txtSc3, frmPrezziN.txtSc4, frmPrezziN.txtSc5}
            c.Visible = False
        Next
        ' Hides columns 10 to 15, including 11 to 15, which
        ' ListiniPrezziParticolariToolStripMenuItem_Click shows.
        For i = 10 To 15
            frmPrezziN.DettStorico.Columns(i).Visible = False
        Next
        frmPrezziN.Text = "Listino Prezzi Netti - SCEGLI"
    End Sub

    ''' <summary>
    ''' Opens frmComuni as a new MDI child and brings it to the front.
    ''' </summary>
    Private Sub MotiviRinvioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MotiviRinvioToolStripMenuItem.Click
        Dim f As New frmComuni
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub TipiDiPagamentiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TipiDiPagamentiToolStripMenuItem.Click
        Dim f As New frmTabellaPagamenti
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub TrasportiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TrasportiToolStripMenuItem.Click
        Dim f As New frmTrasporti
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub SpedizioniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpedizioniToolStripMenuItem.Click
        Dim f As New frmSpedizioni
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub BudgetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BudgetToolStripMenuItem.Click
        Dim f As New frmBudget
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub GraficiToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GraficiToolStripMenuItem1.Click
        Dim f As New frmGrafici
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ConfigurazioneEmailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfigurazioneEmailToolStripMenuItem.Click
        Dim f As New frmSettingEmail
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
    End Sub

    ''' <summary>
    ''' The five "Import file .csv" entries: FrmImport set up as the import entries above, titled after the entry.
    ''' The price lists belong to a mandante (the net prices also to a cliente); the other tables need neither.
    ''' </summary>
    Private Sub ImportCsvToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListinoToolStripMenuItem.Click, ListinoPrezziNettiToolStripMenuItem.Click, ClientiToolStripMenuItem1.Click, MandanteToolStripMenuItem.Click, AgentiToolStripMenuItem.Click
        ' sender is the menu item that was clicked. The assignment converts it to
        ' ToolStripMenuItem implicitly, which requires Option Strict Off.
        Dim voce As ToolStripMenuItem = sender
        ' The two price-list entries need a mandante. For ListinoPrezziNetti, listino is True and
        ' the cliente combo is also enabled, while GroupBox3 and GroupBox4 are both hidden.
        Dim listino As Boolean = voce Is ListinoToolStripMenuItem OrElse voce Is ListinoPrezziNettiToolStripMenuItem
        Dim f As New FrmImport
        f.MdiParent = Me
        f.Show()
        f.BringToFront()
        ' For Clienti, Mandante or Agenti, listino is False, so both combos are disabled and
        ' GroupBox3 is shown.
        f.cbMandante.Enabled = listino
        f.cbCliente.Enabled = voce Is ListinoPrezziNettiToolStripMenuItem
        ' Each label follows its combo, which keeps the label greyed out exactly when its combo is
        ' disabled.
        f.Label47.Enabled = f.cbMandante.Enabled
        f.Label4.Enabled = f.cbCliente.Enabled
        f.GroupBox3.Visible = Not listino
        ' GroupBox4 appears only for the plain Listino entry. It stays hidden for net prices and
        ' for the three tables.
        f.GroupBox4.Visible = voce Is ListinoToolStripMenuItem
        ' The title comes from the clicked item, so an entry labelled "Clienti" gives "Import -
        ' Clienti".
        f.Text = "Import - " & voce.Text
        f.Button2.Focus()
    End Sub

    Private Sub LOGOUTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LOGOUTToolStripMenuItem.Click
        ' InChiusura is not set here, so frmMain_Closing calls Application.Exit and the program
        ' ends. This differs from LogoutToolStripMenuItem1_Click, which returns to the login
        ' window.
        Me.Close()
    End Sub
End Class

Imports System.IO
Imports System.Data.OleDb
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatususer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AnagraficheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GiudiciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgenziaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgentiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArticoliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListiniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListiniPrezziNettiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListiniPrezziParticolariToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListiniPrezziNettiPerQuantitàToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MotiviRinvioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabelleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipiDiPagamentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BancheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrasportiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpedizioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DestinazioniMerceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategorieClientiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CanaleDistributivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FamiglieScontisticheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StagioniLineeOrdiniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProprietàToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VociBilancioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FornitoriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BudgetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BudgetMensileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BudgetClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmministrazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VelinaturaSaldoProvvigioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VelinaturaSaldoProvvigioniMensileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsuntivoSuOrdinatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartitarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FattureProvvigioniVenditaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EvasioneOrdiniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArticoliInevasiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrimaNotaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BilancioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommercialeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrdiniToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreventiviToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PromozioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TicketToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContabilitàToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncassiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RimesseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssegniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StampeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatisticheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfrontiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GraficiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GiornaleAgenziaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogEventiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperatoriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportDaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListinoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListinoPrezziNettiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListinoPrezziNettiConQuantitàToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MandanteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabellaPagamentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchedeMandCliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FattureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrdiniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ordini2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFileMetelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportListinoExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurazioneEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerificaAggiornamentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AggiornamentoForzatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AzzeraIndiciTabelleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LOGAccessiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileAllegatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DashboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OttimizzazioneTabelleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogoutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AiutoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlloAggiornamentiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OttieniAiutoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScaricaSWPerAsssistenzaRemotaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OppureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CProgramFilesx86AnyDeskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CProgramFilesx86SupremoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TeamViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LOGOUTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EscimnuAgg = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatususer, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 442)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1371, 30)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(200, 25)
        Me.ToolStripStatusLabel1.Text = "GalroVex Cloud 2.0"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatususer
        '
        Me.ToolStripStatususer.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatususer.Name = "ToolStripStatususer"
        Me.ToolStripStatususer.Size = New System.Drawing.Size(17, 25)
        Me.ToolStripStatususer.Text = " "
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(444, 24)
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(180, 25)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnagraficheToolStripMenuItem, Me.AmministrazioneToolStripMenuItem, Me.CommercialeToolStripMenuItem, Me.ContabilitàToolStripMenuItem, Me.StampeToolStripMenuItem, Me.UtilityToolStripMenuItem, Me.LogoutToolStripMenuItem1, Me.AiutoToolStripMenuItem1, Me.LOGOUTToolStripMenuItem, Me.EscimnuAgg})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1371, 28)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AnagraficheToolStripMenuItem
        '
        Me.AnagraficheToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientiToolStripMenuItem, Me.GiudiciToolStripMenuItem, Me.AgenziaToolStripMenuItem, Me.AgentiToolStripMenuItem1, Me.ArticoliToolStripMenuItem, Me.MotiviRinvioToolStripMenuItem, Me.ToolStripSeparator1, Me.TabelleToolStripMenuItem, Me.BudgetToolStripMenuItem, Me.BudgetMensileToolStripMenuItem, Me.BudgetClienteToolStripMenuItem})
        Me.AnagraficheToolStripMenuItem.Image = CType(resources.GetObject("AnagraficheToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AnagraficheToolStripMenuItem.Name = "AnagraficheToolStripMenuItem"
        Me.AnagraficheToolStripMenuItem.Size = New System.Drawing.Size(94, 24)
        Me.AnagraficheToolStripMenuItem.Text = "Archivi"
        '
        'ClientiToolStripMenuItem
        '
        Me.ClientiToolStripMenuItem.Image = CType(resources.GetObject("ClientiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ClientiToolStripMenuItem.Name = "ClientiToolStripMenuItem"
        Me.ClientiToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.ClientiToolStripMenuItem.Text = "Clienti"
        '
        'GiudiciToolStripMenuItem
        '
        Me.GiudiciToolStripMenuItem.Image = CType(resources.GetObject("GiudiciToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GiudiciToolStripMenuItem.Name = "GiudiciToolStripMenuItem"
        Me.GiudiciToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.GiudiciToolStripMenuItem.Text = "Mandanti"
        '
        'AgenziaToolStripMenuItem
        '
        Me.AgenziaToolStripMenuItem.Image = CType(resources.GetObject("AgenziaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AgenziaToolStripMenuItem.Name = "AgenziaToolStripMenuItem"
        Me.AgenziaToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.AgenziaToolStripMenuItem.Text = "Agenzia"
        '
        'AgentiToolStripMenuItem1
        '
        Me.AgentiToolStripMenuItem1.Image = CType(resources.GetObject("AgentiToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AgentiToolStripMenuItem1.Name = "AgentiToolStripMenuItem1"
        Me.AgentiToolStripMenuItem1.Size = New System.Drawing.Size(273, 30)
        Me.AgentiToolStripMenuItem1.Text = "Agenti"
        '
        'ArticoliToolStripMenuItem
        '
        Me.ArticoliToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListiniToolStripMenuItem, Me.ListiniPrezziNettiToolStripMenuItem, Me.ListiniPrezziParticolariToolStripMenuItem, Me.ListiniPrezziNettiPerQuantitàToolStripMenuItem})
        Me.ArticoliToolStripMenuItem.Image = CType(resources.GetObject("ArticoliToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ArticoliToolStripMenuItem.Name = "ArticoliToolStripMenuItem"
        Me.ArticoliToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.ArticoliToolStripMenuItem.Text = "Articoli"
        '
        'ListiniToolStripMenuItem
        '
        Me.ListiniToolStripMenuItem.Name = "ListiniToolStripMenuItem"
        Me.ListiniToolStripMenuItem.Size = New System.Drawing.Size(303, 30)
        Me.ListiniToolStripMenuItem.Text = "Listini"
        '
        'ListiniPrezziNettiToolStripMenuItem
        '
        Me.ListiniPrezziNettiToolStripMenuItem.Name = "ListiniPrezziNettiToolStripMenuItem"
        Me.ListiniPrezziNettiToolStripMenuItem.Size = New System.Drawing.Size(303, 30)
        Me.ListiniPrezziNettiToolStripMenuItem.Text = "Listini Prezzi Netti"
        '
        'ListiniPrezziParticolariToolStripMenuItem
        '
        Me.ListiniPrezziParticolariToolStripMenuItem.Name = "ListiniPrezziParticolariToolStripMenuItem"
        Me.ListiniPrezziParticolariToolStripMenuItem.Size = New System.Drawing.Size(303, 30)
        Me.ListiniPrezziParticolariToolStripMenuItem.Text = "Listini Prezzi Particolari"
        '
        'ListiniPrezziNettiPerQuantitàToolStripMenuItem
        '
        Me.ListiniPrezziNettiPerQuantitàToolStripMenuItem.Name = "ListiniPrezziNettiPerQuantitàToolStripMenuItem"
        Me.ListiniPrezziNettiPerQuantitàToolStripMenuItem.Size = New System.Drawing.Size(303, 30)
        Me.ListiniPrezziNettiPerQuantitàToolStripMenuItem.Text = "Listini Prezzi per Quantità"
        '
        'MotiviRinvioToolStripMenuItem
        '
        Me.MotiviRinvioToolStripMenuItem.Image = CType(resources.GetObject("MotiviRinvioToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MotiviRinvioToolStripMenuItem.Name = "MotiviRinvioToolStripMenuItem"
        Me.MotiviRinvioToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.MotiviRinvioToolStripMenuItem.Text = "Comuni"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(270, 6)
        '
        'TabelleToolStripMenuItem
        '
        Me.TabelleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TipiDiPagamentiToolStripMenuItem, Me.BancheToolStripMenuItem, Me.TrasportiToolStripMenuItem, Me.SpedizioniToolStripMenuItem, Me.ZoneToolStripMenuItem, Me.DestinazioniMerceToolStripMenuItem, Me.CategorieClientiToolStripMenuItem, Me.CanaleDistributivoToolStripMenuItem, Me.FamiglieScontisticheToolStripMenuItem, Me.StagioniLineeOrdiniToolStripMenuItem, Me.ToolStripMenuItem4, Me.ProprietàToolStripMenuItem, Me.VociBilancioToolStripMenuItem, Me.FornitoriToolStripMenuItem})
        Me.TabelleToolStripMenuItem.Image = CType(resources.GetObject("TabelleToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TabelleToolStripMenuItem.Name = "TabelleToolStripMenuItem"
        Me.TabelleToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.TabelleToolStripMenuItem.Text = "Tabelle"
        '
        'TipiDiPagamentiToolStripMenuItem
        '
        Me.TipiDiPagamentiToolStripMenuItem.Name = "TipiDiPagamentiToolStripMenuItem"
        Me.TipiDiPagamentiToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.TipiDiPagamentiToolStripMenuItem.Text = "Tipi di Pagamenti"
        '
        'BancheToolStripMenuItem
        '
        Me.BancheToolStripMenuItem.Name = "BancheToolStripMenuItem"
        Me.BancheToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.BancheToolStripMenuItem.Text = "Banche"
        '
        'TrasportiToolStripMenuItem
        '
        Me.TrasportiToolStripMenuItem.Name = "TrasportiToolStripMenuItem"
        Me.TrasportiToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.TrasportiToolStripMenuItem.Text = "Trasporti"
        '
        'SpedizioniToolStripMenuItem
        '
        Me.SpedizioniToolStripMenuItem.Name = "SpedizioniToolStripMenuItem"
        Me.SpedizioniToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.SpedizioniToolStripMenuItem.Text = "Spedizioni"
        '
        'ZoneToolStripMenuItem
        '
        Me.ZoneToolStripMenuItem.Name = "ZoneToolStripMenuItem"
        Me.ZoneToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.ZoneToolStripMenuItem.Text = "Zone"
        '
        'DestinazioniMerceToolStripMenuItem
        '
        Me.DestinazioniMerceToolStripMenuItem.Name = "DestinazioniMerceToolStripMenuItem"
        Me.DestinazioniMerceToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.DestinazioniMerceToolStripMenuItem.Text = "Destinazioni Merce"
        '
        'CategorieClientiToolStripMenuItem
        '
        Me.CategorieClientiToolStripMenuItem.Name = "CategorieClientiToolStripMenuItem"
        Me.CategorieClientiToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.CategorieClientiToolStripMenuItem.Text = "Categorie Clienti"
        '
        'CanaleDistributivoToolStripMenuItem
        '
        Me.CanaleDistributivoToolStripMenuItem.Name = "CanaleDistributivoToolStripMenuItem"
        Me.CanaleDistributivoToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.CanaleDistributivoToolStripMenuItem.Text = "Canali Distributivi"
        '
        'FamiglieScontisticheToolStripMenuItem
        '
        Me.FamiglieScontisticheToolStripMenuItem.Name = "FamiglieScontisticheToolStripMenuItem"
        Me.FamiglieScontisticheToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.FamiglieScontisticheToolStripMenuItem.Text = "Famiglie scontistiche"
        '
        'StagioniLineeOrdiniToolStripMenuItem
        '
        Me.StagioniLineeOrdiniToolStripMenuItem.Name = "StagioniLineeOrdiniToolStripMenuItem"
        Me.StagioniLineeOrdiniToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.StagioniLineeOrdiniToolStripMenuItem.Text = "Stagioni/Linee Ordini"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(333, 30)
        Me.ToolStripMenuItem4.Text = "-----------------------------------"
        '
        'ProprietàToolStripMenuItem
        '
        Me.ProprietàToolStripMenuItem.Name = "ProprietàToolStripMenuItem"
        Me.ProprietàToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.ProprietàToolStripMenuItem.Text = "Proprietà"
        '
        'VociBilancioToolStripMenuItem
        '
        Me.VociBilancioToolStripMenuItem.Name = "VociBilancioToolStripMenuItem"
        Me.VociBilancioToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.VociBilancioToolStripMenuItem.Text = "Voci bilancio"
        '
        'FornitoriToolStripMenuItem
        '
        Me.FornitoriToolStripMenuItem.Name = "FornitoriToolStripMenuItem"
        Me.FornitoriToolStripMenuItem.Size = New System.Drawing.Size(333, 30)
        Me.FornitoriToolStripMenuItem.Text = "Fornitori"
        '
        'BudgetToolStripMenuItem
        '
        Me.BudgetToolStripMenuItem.Image = CType(resources.GetObject("BudgetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BudgetToolStripMenuItem.Name = "BudgetToolStripMenuItem"
        Me.BudgetToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.BudgetToolStripMenuItem.Text = "Budget"
        '
        'BudgetMensileToolStripMenuItem
        '
        Me.BudgetMensileToolStripMenuItem.Image = CType(resources.GetObject("BudgetMensileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BudgetMensileToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BudgetMensileToolStripMenuItem.Name = "BudgetMensileToolStripMenuItem"
        Me.BudgetMensileToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.BudgetMensileToolStripMenuItem.Text = "Budget Agenti Mensile"
        '
        'BudgetClienteToolStripMenuItem
        '
        Me.BudgetClienteToolStripMenuItem.Image = CType(resources.GetObject("BudgetClienteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BudgetClienteToolStripMenuItem.Name = "BudgetClienteToolStripMenuItem"
        Me.BudgetClienteToolStripMenuItem.Size = New System.Drawing.Size(273, 30)
        Me.BudgetClienteToolStripMenuItem.Text = "Budget Cliente"
        '
        'AmministrazioneToolStripMenuItem
        '
        Me.AmministrazioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentiToolStripMenuItem, Me.VelinaturaSaldoProvvigioniToolStripMenuItem, Me.VelinaturaSaldoProvvigioniMensileToolStripMenuItem, Me.ConsuntivoSuOrdinatoToolStripMenuItem, Me.PartitarioToolStripMenuItem, Me.FattureProvvigioniVenditaToolStripMenuItem, Me.EvasioneOrdiniToolStripMenuItem, Me.ArticoliInevasiToolStripMenuItem, Me.PrimaNotaToolStripMenuItem, Me.BilancioToolStripMenuItem})
        Me.AmministrazioneToolStripMenuItem.Image = CType(resources.GetObject("AmministrazioneToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AmministrazioneToolStripMenuItem.Name = "AmministrazioneToolStripMenuItem"
        Me.AmministrazioneToolStripMenuItem.Size = New System.Drawing.Size(177, 24)
        Me.AmministrazioneToolStripMenuItem.Text = "Amministrazione"
        '
        'DocumentiToolStripMenuItem
        '
        Me.DocumentiToolStripMenuItem.Image = CType(resources.GetObject("DocumentiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DocumentiToolStripMenuItem.Name = "DocumentiToolStripMenuItem"
        Me.DocumentiToolStripMenuItem.Size = New System.Drawing.Size(512, 30)
        Me.DocumentiToolStripMenuItem.Text = "Documenti"
        '
        'VelinaturaSaldoProvvigioniToolStripMenuItem
        '
        Me.VelinaturaSaldoProvvigioniToolStripMenuItem.Image = CType(resources.GetObject("VelinaturaSaldoProvvigioniToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VelinaturaSaldoProvvigioniToolStripMenuItem.Name = "VelinaturaSaldoProvvigioniToolStripMenuItem"
        Me.VelinaturaSaldoProvvigioniToolStripMenuItem.Size = New System.Drawing.Size(512, 30)
        Me.VelinaturaSaldoProvvigioniToolStripMenuItem.Text = "Velinatura Saldo Provvigioni"
        '
        'VelinaturaSaldoProvvigioniMensileToolStripMenuItem
        '
        Me.VelinaturaSaldoProvvigioniMensileToolStripMenuItem.Image = CType(resources.GetObject("VelinaturaSaldoProvvigioniMensileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VelinaturaSaldoProvvigioniMensileToolStripMenuItem.Name = "VelinaturaSaldoProvvigioniMensileToolStripMenuItem"
        Me.VelinaturaSaldoProvvigioniMensileToolStripMenuItem.Size = New System.Drawing.Size(512, 30)
        Me.VelinaturaSaldoProvvigioniMensileToolStripMenuItem.Text = "Velinatura Saldo Provvigioni Mensile"
        '
        'ConsuntivoSuOrdinatoToolStripMenuItem
        '
        Me.ConsuntivoSuOrdinatoToolStripMenuItem.Image = CType(resources.GetObject("ConsuntivoSuOrdinatoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConsuntivoSuOrdinatoToolStripMenuItem.Name = "ConsuntivoSuOrdinatoToolStripMenuItem"
        Me.ConsuntivoSuOrdinatoToolStripMenuItem.Size = New System.Drawing.Size(512, 30)
        Me.ConsuntivoSuOrdinatoToolStripMenuItem.Text = "Consuntivo su Ordinato"
        '
        'PartitarioToolStripMenuItem
        '
        Me.PartitarioToolStripMenuItem.Image = CType(resources.GetObject("PartitarioToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PartitarioToolStripMenuItem.Name = "PartitarioToolStripMenuItem"
        Me.PartitarioToolStripMenuItem.Size = New System.Drawing.Size(512, 30)
        Me.PartitarioToolStripMenuItem.Text = "Partitario"
        '
        'FattureProvvigioniVenditaToolStripMenuItem
        '
        Me.FattureProvvigioniVenditaToolStripMenuItem.Image = CType(resources.GetObject("FattureProvvigioniVenditaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FattureProvvigioniVenditaToolStripMenuItem.Name = "FattureProvvigioniVenditaToolStripMenuItem"
        Me.FattureProvvigioniVenditaToolStripMenuItem.Size = New System.Drawing.Size(512, 30)
        Me.FattureProvvigioniVenditaToolStripMenuItem.Text = "Fatture Provvigioni/Vendita/Documento di Trasporto"
        '
        'EvasioneOrdiniToolStripMenuItem
        '
        Me.EvasioneOrdiniToolStripMenuItem.Image = CType(resources.GetObject("EvasioneOrdiniToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EvasioneOrdiniToolStripMenuItem.Name = "EvasioneOrdiniToolStripMenuItem"
        Me.EvasioneOrdiniToolStripMenuItem.Size = New System.Drawing.Size(512, 30)
        Me.EvasioneOrdiniToolStripMenuItem.Text = "Evasione Ordini"
        '
        'ArticoliInevasiToolStripMenuItem
        '
        Me.ArticoliInevasiToolStripMenuItem.Image = CType(resources.GetObject("ArticoliInevasiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ArticoliInevasiToolStripMenuItem.Name = "ArticoliInevasiToolStripMenuItem"
        Me.ArticoliInevasiToolStripMenuItem.Size = New System.Drawing.Size(512, 30)
        Me.ArticoliInevasiToolStripMenuItem.Text = "Articoli Inevasi"
        '
        'PrimaNotaToolStripMenuItem
        '
        Me.PrimaNotaToolStripMenuItem.Image = CType(resources.GetObject("PrimaNotaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrimaNotaToolStripMenuItem.Name = "PrimaNotaToolStripMenuItem"
        Me.PrimaNotaToolStripMenuItem.Size = New System.Drawing.Size(512, 30)
        Me.PrimaNotaToolStripMenuItem.Text = "Prima Nota"
        '
        'BilancioToolStripMenuItem
        '
        Me.BilancioToolStripMenuItem.Image = CType(resources.GetObject("BilancioToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BilancioToolStripMenuItem.Name = "BilancioToolStripMenuItem"
        Me.BilancioToolStripMenuItem.Size = New System.Drawing.Size(512, 30)
        Me.BilancioToolStripMenuItem.Text = "Bilancio"
        '
        'CommercialeToolStripMenuItem
        '
        Me.CommercialeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrdiniToolStripMenuItem1, Me.PreventiviToolStripMenuItem, Me.PromozioniToolStripMenuItem, Me.TicketToolStripMenuItem})
        Me.CommercialeToolStripMenuItem.Image = CType(resources.GetObject("CommercialeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CommercialeToolStripMenuItem.Name = "CommercialeToolStripMenuItem"
        Me.CommercialeToolStripMenuItem.Size = New System.Drawing.Size(145, 24)
        Me.CommercialeToolStripMenuItem.Text = "Commerciale"
        '
        'OrdiniToolStripMenuItem1
        '
        Me.OrdiniToolStripMenuItem1.Image = CType(resources.GetObject("OrdiniToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.OrdiniToolStripMenuItem1.Name = "OrdiniToolStripMenuItem1"
        Me.OrdiniToolStripMenuItem1.Size = New System.Drawing.Size(178, 30)
        Me.OrdiniToolStripMenuItem1.Text = "Ordini"
        '
        'PreventiviToolStripMenuItem
        '
        Me.PreventiviToolStripMenuItem.Image = CType(resources.GetObject("PreventiviToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PreventiviToolStripMenuItem.Name = "PreventiviToolStripMenuItem"
        Me.PreventiviToolStripMenuItem.Size = New System.Drawing.Size(178, 30)
        Me.PreventiviToolStripMenuItem.Text = "Preventivi"
        '
        'PromozioniToolStripMenuItem
        '
        Me.PromozioniToolStripMenuItem.Image = CType(resources.GetObject("PromozioniToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PromozioniToolStripMenuItem.Name = "PromozioniToolStripMenuItem"
        Me.PromozioniToolStripMenuItem.Size = New System.Drawing.Size(178, 30)
        Me.PromozioniToolStripMenuItem.Text = "Promozioni"
        '
        'TicketToolStripMenuItem
        '
        Me.TicketToolStripMenuItem.Image = CType(resources.GetObject("TicketToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TicketToolStripMenuItem.Name = "TicketToolStripMenuItem"
        Me.TicketToolStripMenuItem.Size = New System.Drawing.Size(178, 30)
        Me.TicketToolStripMenuItem.Text = "Ticket"
        '
        'ContabilitàToolStripMenuItem
        '
        Me.ContabilitàToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IncassiToolStripMenuItem, Me.RimesseToolStripMenuItem, Me.AssegniToolStripMenuItem})
        Me.ContabilitàToolStripMenuItem.Image = CType(resources.GetObject("ContabilitàToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContabilitàToolStripMenuItem.Name = "ContabilitàToolStripMenuItem"
        Me.ContabilitàToolStripMenuItem.Size = New System.Drawing.Size(130, 24)
        Me.ContabilitàToolStripMenuItem.Text = "Contabilità"
        '
        'IncassiToolStripMenuItem
        '
        Me.IncassiToolStripMenuItem.Image = CType(resources.GetObject("IncassiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IncassiToolStripMenuItem.Name = "IncassiToolStripMenuItem"
        Me.IncassiToolStripMenuItem.Size = New System.Drawing.Size(157, 30)
        Me.IncassiToolStripMenuItem.Text = "Incassi"
        '
        'RimesseToolStripMenuItem
        '
        Me.RimesseToolStripMenuItem.Image = CType(resources.GetObject("RimesseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RimesseToolStripMenuItem.Name = "RimesseToolStripMenuItem"
        Me.RimesseToolStripMenuItem.Size = New System.Drawing.Size(157, 30)
        Me.RimesseToolStripMenuItem.Text = "Rimesse"
        '
        'AssegniToolStripMenuItem
        '
        Me.AssegniToolStripMenuItem.Image = CType(resources.GetObject("AssegniToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AssegniToolStripMenuItem.Name = "AssegniToolStripMenuItem"
        Me.AssegniToolStripMenuItem.Size = New System.Drawing.Size(157, 30)
        Me.AssegniToolStripMenuItem.Text = "Assegni"
        '
        'StampeToolStripMenuItem
        '
        Me.StampeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatisticheToolStripMenuItem, Me.ConfrontiToolStripMenuItem, Me.GraficiToolStripMenuItem1, Me.GiornaleAgenziaToolStripMenuItem})
        Me.StampeToolStripMenuItem.Image = CType(resources.GetObject("StampeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StampeToolStripMenuItem.Name = "StampeToolStripMenuItem"
        Me.StampeToolStripMenuItem.Size = New System.Drawing.Size(102, 24)
        Me.StampeToolStripMenuItem.Text = "Stampe"
        '
        'StatisticheToolStripMenuItem
        '
        Me.StatisticheToolStripMenuItem.Image = CType(resources.GetObject("StatisticheToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StatisticheToolStripMenuItem.Name = "StatisticheToolStripMenuItem"
        Me.StatisticheToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.StatisticheToolStripMenuItem.Text = "Statistiche"
        '
        'ConfrontiToolStripMenuItem
        '
        Me.ConfrontiToolStripMenuItem.Image = CType(resources.GetObject("ConfrontiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConfrontiToolStripMenuItem.Name = "ConfrontiToolStripMenuItem"
        Me.ConfrontiToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.ConfrontiToolStripMenuItem.Text = "Confronti"
        '
        'GraficiToolStripMenuItem1
        '
        Me.GraficiToolStripMenuItem1.Image = CType(resources.GetObject("GraficiToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.GraficiToolStripMenuItem1.Name = "GraficiToolStripMenuItem1"
        Me.GraficiToolStripMenuItem1.Size = New System.Drawing.Size(227, 30)
        Me.GraficiToolStripMenuItem1.Text = "Grafici"
        '
        'GiornaleAgenziaToolStripMenuItem
        '
        Me.GiornaleAgenziaToolStripMenuItem.Image = CType(resources.GetObject("GiornaleAgenziaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GiornaleAgenziaToolStripMenuItem.Name = "GiornaleAgenziaToolStripMenuItem"
        Me.GiornaleAgenziaToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.GiornaleAgenziaToolStripMenuItem.Text = "Giornale Agenzia"
        '
        'UtilityToolStripMenuItem
        '
        Me.UtilityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogEventiToolStripMenuItem, Me.OperatoriToolStripMenuItem, Me.ImportDaToolStripMenuItem, Me.ImportFileMetelToolStripMenuItem, Me.ImportListinoExcelToolStripMenuItem, Me.ConfigurazioneEmailToolStripMenuItem, Me.VerificaAggiornamentiToolStripMenuItem, Me.AggiornamentoForzatoToolStripMenuItem, Me.AzzeraIndiciTabelleToolStripMenuItem, Me.LOGAccessiToolStripMenuItem, Me.FileAllegatiToolStripMenuItem, Me.DashboardToolStripMenuItem, Me.OttimizzazioneTabelleToolStripMenuItem, Me.CsvToolStripMenuItem})
        Me.UtilityToolStripMenuItem.Image = CType(resources.GetObject("UtilityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UtilityToolStripMenuItem.Name = "UtilityToolStripMenuItem"
        Me.UtilityToolStripMenuItem.Size = New System.Drawing.Size(90, 24)
        Me.UtilityToolStripMenuItem.Text = "Utility"
        '
        'LogEventiToolStripMenuItem
        '
        Me.LogEventiToolStripMenuItem.Image = CType(resources.GetObject("LogEventiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LogEventiToolStripMenuItem.Name = "LogEventiToolStripMenuItem"
        Me.LogEventiToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.LogEventiToolStripMenuItem.Text = "Log Eventi"
        '
        'OperatoriToolStripMenuItem
        '
        Me.OperatoriToolStripMenuItem.Image = CType(resources.GetObject("OperatoriToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OperatoriToolStripMenuItem.Name = "OperatoriToolStripMenuItem"
        Me.OperatoriToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.OperatoriToolStripMenuItem.Text = "Utenti/Operatori"
        '
        'ImportDaToolStripMenuItem
        '
        Me.ImportDaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListinoToolStripMenuItem, Me.ListinoPrezziNettiToolStripMenuItem, Me.ListinoPrezziNettiConQuantitàToolStripMenuItem, Me.ClientiToolStripMenuItem1, Me.MandanteToolStripMenuItem, Me.AgentiToolStripMenuItem, Me.TabellaPagamentiToolStripMenuItem, Me.SchedeMandCliToolStripMenuItem, Me.PartiteToolStripMenuItem, Me.ToolStripMenuItem3, Me.FattureToolStripMenuItem, Me.OrdiniToolStripMenuItem, Me.Ordini2ToolStripMenuItem})
        Me.ImportDaToolStripMenuItem.Image = CType(resources.GetObject("ImportDaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportDaToolStripMenuItem.Name = "ImportDaToolStripMenuItem"
        Me.ImportDaToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.ImportDaToolStripMenuItem.Text = "Import file .csv"
        '
        'ListinoToolStripMenuItem
        '
        Me.ListinoToolStripMenuItem.Name = "ListinoToolStripMenuItem"
        Me.ListinoToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.ListinoToolStripMenuItem.Text = "Listino"
        '
        'ListinoPrezziNettiToolStripMenuItem
        '
        Me.ListinoPrezziNettiToolStripMenuItem.Name = "ListinoPrezziNettiToolStripMenuItem"
        Me.ListinoPrezziNettiToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.ListinoPrezziNettiToolStripMenuItem.Text = "Listino Prezzi Netti"
        '
        'ListinoPrezziNettiConQuantitàToolStripMenuItem
        '
        Me.ListinoPrezziNettiConQuantitàToolStripMenuItem.Name = "ListinoPrezziNettiConQuantitàToolStripMenuItem"
        Me.ListinoPrezziNettiConQuantitàToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.ListinoPrezziNettiConQuantitàToolStripMenuItem.Text = "Listino Prezzi per quantità"
        '
        'ClientiToolStripMenuItem1
        '
        Me.ClientiToolStripMenuItem1.Name = "ClientiToolStripMenuItem1"
        Me.ClientiToolStripMenuItem1.Size = New System.Drawing.Size(305, 30)
        Me.ClientiToolStripMenuItem1.Text = "Clienti"
        '
        'MandanteToolStripMenuItem
        '
        Me.MandanteToolStripMenuItem.Name = "MandanteToolStripMenuItem"
        Me.MandanteToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.MandanteToolStripMenuItem.Text = "Mandante"
        '
        'AgentiToolStripMenuItem
        '
        Me.AgentiToolStripMenuItem.Name = "AgentiToolStripMenuItem"
        Me.AgentiToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.AgentiToolStripMenuItem.Text = "Agenti"
        '
        'TabellaPagamentiToolStripMenuItem
        '
        Me.TabellaPagamentiToolStripMenuItem.Name = "TabellaPagamentiToolStripMenuItem"
        Me.TabellaPagamentiToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.TabellaPagamentiToolStripMenuItem.Text = "Tabella Pagamenti"
        '
        'SchedeMandCliToolStripMenuItem
        '
        Me.SchedeMandCliToolStripMenuItem.Name = "SchedeMandCliToolStripMenuItem"
        Me.SchedeMandCliToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.SchedeMandCliToolStripMenuItem.Text = "Schede Mand_Cli"
        '
        'PartiteToolStripMenuItem
        '
        Me.PartiteToolStripMenuItem.Name = "PartiteToolStripMenuItem"
        Me.PartiteToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.PartiteToolStripMenuItem.Text = "Partite"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(305, 30)
        Me.ToolStripMenuItem3.Text = "------------------"
        '
        'FattureToolStripMenuItem
        '
        Me.FattureToolStripMenuItem.Name = "FattureToolStripMenuItem"
        Me.FattureToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.FattureToolStripMenuItem.Text = "Fatture"
        '
        'OrdiniToolStripMenuItem
        '
        Me.OrdiniToolStripMenuItem.Name = "OrdiniToolStripMenuItem"
        Me.OrdiniToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.OrdiniToolStripMenuItem.Text = "Ordini"
        '
        'Ordini2ToolStripMenuItem
        '
        Me.Ordini2ToolStripMenuItem.Name = "Ordini2ToolStripMenuItem"
        Me.Ordini2ToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.Ordini2ToolStripMenuItem.Text = "Ordini2"
        '
        'ImportFileMetelToolStripMenuItem
        '
        Me.ImportFileMetelToolStripMenuItem.Image = CType(resources.GetObject("ImportFileMetelToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportFileMetelToolStripMenuItem.Name = "ImportFileMetelToolStripMenuItem"
        Me.ImportFileMetelToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.ImportFileMetelToolStripMenuItem.Text = "Import listino Metel"
        '
        'ImportListinoExcelToolStripMenuItem
        '
        Me.ImportListinoExcelToolStripMenuItem.Image = CType(resources.GetObject("ImportListinoExcelToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportListinoExcelToolStripMenuItem.Name = "ImportListinoExcelToolStripMenuItem"
        Me.ImportListinoExcelToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.ImportListinoExcelToolStripMenuItem.Text = "Import listino Excel"
        '
        'ConfigurazioneEmailToolStripMenuItem
        '
        Me.ConfigurazioneEmailToolStripMenuItem.Image = CType(resources.GetObject("ConfigurazioneEmailToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConfigurazioneEmailToolStripMenuItem.Name = "ConfigurazioneEmailToolStripMenuItem"
        Me.ConfigurazioneEmailToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.ConfigurazioneEmailToolStripMenuItem.Text = "Configurazione"
        '
        'VerificaAggiornamentiToolStripMenuItem
        '
        Me.VerificaAggiornamentiToolStripMenuItem.Image = CType(resources.GetObject("VerificaAggiornamentiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerificaAggiornamentiToolStripMenuItem.Name = "VerificaAggiornamentiToolStripMenuItem"
        Me.VerificaAggiornamentiToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.VerificaAggiornamentiToolStripMenuItem.Text = "Verifica Aggiornamenti"
        '
        'AggiornamentoForzatoToolStripMenuItem
        '
        Me.AggiornamentoForzatoToolStripMenuItem.Image = CType(resources.GetObject("AggiornamentoForzatoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AggiornamentoForzatoToolStripMenuItem.Name = "AggiornamentoForzatoToolStripMenuItem"
        Me.AggiornamentoForzatoToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.AggiornamentoForzatoToolStripMenuItem.Text = "Aggiornamento Forzato"
        '
        'AzzeraIndiciTabelleToolStripMenuItem
        '
        Me.AzzeraIndiciTabelleToolStripMenuItem.Image = CType(resources.GetObject("AzzeraIndiciTabelleToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AzzeraIndiciTabelleToolStripMenuItem.Name = "AzzeraIndiciTabelleToolStripMenuItem"
        Me.AzzeraIndiciTabelleToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.AzzeraIndiciTabelleToolStripMenuItem.Text = "Variazioni"
        '
        'LOGAccessiToolStripMenuItem
        '
        Me.LOGAccessiToolStripMenuItem.Image = CType(resources.GetObject("LOGAccessiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LOGAccessiToolStripMenuItem.Name = "LOGAccessiToolStripMenuItem"
        Me.LOGAccessiToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.LOGAccessiToolStripMenuItem.Text = "LOG Accessi"
        '
        'FileAllegatiToolStripMenuItem
        '
        Me.FileAllegatiToolStripMenuItem.Image = CType(resources.GetObject("FileAllegatiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FileAllegatiToolStripMenuItem.Name = "FileAllegatiToolStripMenuItem"
        Me.FileAllegatiToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.FileAllegatiToolStripMenuItem.Text = "File Allegati"
        '
        'DashboardToolStripMenuItem
        '
        Me.DashboardToolStripMenuItem.Image = CType(resources.GetObject("DashboardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DashboardToolStripMenuItem.Name = "DashboardToolStripMenuItem"
        Me.DashboardToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.DashboardToolStripMenuItem.Text = "Dashboard"
        '
        'OttimizzazioneTabelleToolStripMenuItem
        '
        Me.OttimizzazioneTabelleToolStripMenuItem.Image = CType(resources.GetObject("OttimizzazioneTabelleToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OttimizzazioneTabelleToolStripMenuItem.Name = "OttimizzazioneTabelleToolStripMenuItem"
        Me.OttimizzazioneTabelleToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.OttimizzazioneTabelleToolStripMenuItem.Text = "Ottimizzazione tabelle"
        '
        'CsvToolStripMenuItem
        '
        Me.CsvToolStripMenuItem.Image = CType(resources.GetObject("CsvToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CsvToolStripMenuItem.Name = "CsvToolStripMenuItem"
        Me.CsvToolStripMenuItem.Size = New System.Drawing.Size(345, 30)
        Me.CsvToolStripMenuItem.Text = "Forza Sincronizzazione con APP"
        '
        'LogoutToolStripMenuItem1
        '
        Me.LogoutToolStripMenuItem1.Image = CType(resources.GetObject("LogoutToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.LogoutToolStripMenuItem1.Name = "LogoutToolStripMenuItem1"
        Me.LogoutToolStripMenuItem1.Size = New System.Drawing.Size(96, 24)
        Me.LogoutToolStripMenuItem1.Text = "Logout"
        '
        'AiutoToolStripMenuItem1
        '
        Me.AiutoToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ControlloAggiornamentiToolStripMenuItem1, Me.OttieniAiutoToolStripMenuItem1})
        Me.AiutoToolStripMenuItem1.Name = "AiutoToolStripMenuItem1"
        Me.AiutoToolStripMenuItem1.Size = New System.Drawing.Size(63, 24)
        Me.AiutoToolStripMenuItem1.Text = "Aiuto"
        '
        'ControlloAggiornamentiToolStripMenuItem1
        '
        Me.ControlloAggiornamentiToolStripMenuItem1.Name = "ControlloAggiornamentiToolStripMenuItem1"
        Me.ControlloAggiornamentiToolStripMenuItem1.Size = New System.Drawing.Size(310, 30)
        Me.ControlloAggiornamentiToolStripMenuItem1.Text = "Controllo aggiornamenti ..."
        '
        'OttieniAiutoToolStripMenuItem1
        '
        Me.OttieniAiutoToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScaricaSWPerAsssistenzaRemotaToolStripMenuItem, Me.OppureToolStripMenuItem, Me.CProgramFilesx86AnyDeskToolStripMenuItem, Me.CProgramFilesx86SupremoToolStripMenuItem, Me.TeamViewerToolStripMenuItem})
        Me.OttieniAiutoToolStripMenuItem1.Name = "OttieniAiutoToolStripMenuItem1"
        Me.OttieniAiutoToolStripMenuItem1.Size = New System.Drawing.Size(310, 30)
        Me.OttieniAiutoToolStripMenuItem1.Text = "Ottieni aiuto ..."
        '
        'ScaricaSWPerAsssistenzaRemotaToolStripMenuItem
        '
        Me.ScaricaSWPerAsssistenzaRemotaToolStripMenuItem.Name = "ScaricaSWPerAsssistenzaRemotaToolStripMenuItem"
        Me.ScaricaSWPerAsssistenzaRemotaToolStripMenuItem.Size = New System.Drawing.Size(528, 30)
        Me.ScaricaSWPerAsssistenzaRemotaToolStripMenuItem.Text = "Scarica SW per Asssistenza remota"
        '
        'OppureToolStripMenuItem
        '
        Me.OppureToolStripMenuItem.Name = "OppureToolStripMenuItem"
        Me.OppureToolStripMenuItem.Size = New System.Drawing.Size(528, 30)
        Me.OppureToolStripMenuItem.Text = "oppure"
        '
        'CProgramFilesx86AnyDeskToolStripMenuItem
        '
        Me.CProgramFilesx86AnyDeskToolStripMenuItem.Name = "CProgramFilesx86AnyDeskToolStripMenuItem"
        Me.CProgramFilesx86AnyDeskToolStripMenuItem.Size = New System.Drawing.Size(528, 30)
        Me.CProgramFilesx86AnyDeskToolStripMenuItem.Text = "... esegui AnyDesk (nella cartella Progam Files ( x86)"
        '
        'CProgramFilesx86SupremoToolStripMenuItem
        '
        Me.CProgramFilesx86SupremoToolStripMenuItem.Name = "CProgramFilesx86SupremoToolStripMenuItem"
        Me.CProgramFilesx86SupremoToolStripMenuItem.Size = New System.Drawing.Size(528, 30)
        Me.CProgramFilesx86SupremoToolStripMenuItem.Text = "... esegui Supremo (in Downloads)"
        '
        'TeamViewerToolStripMenuItem
        '
        Me.TeamViewerToolStripMenuItem.Name = "TeamViewerToolStripMenuItem"
        Me.TeamViewerToolStripMenuItem.Size = New System.Drawing.Size(528, 30)
        Me.TeamViewerToolStripMenuItem.Text = "... esegui TeamViewer  (in Downloads)"
        '
        'LOGOUTToolStripMenuItem
        '
        Me.LOGOUTToolStripMenuItem.Image = CType(resources.GetObject("LOGOUTToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LOGOUTToolStripMenuItem.Name = "LOGOUTToolStripMenuItem"
        Me.LOGOUTToolStripMenuItem.Size = New System.Drawing.Size(78, 24)
        Me.LOGOUTToolStripMenuItem.Text = "ESCI"
        '
        'EscimnuAgg
        '
        Me.EscimnuAgg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EscimnuAgg.Enabled = False
        Me.EscimnuAgg.Name = "EscimnuAgg"
        Me.EscimnuAgg.Size = New System.Drawing.Size(461, 24)
        Me.EscimnuAgg.Text = "Verifica disponibilità nuovi aggiornamenti in corso ...."
        Me.EscimnuAgg.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1371, 472)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "GalroVex Cloud"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class

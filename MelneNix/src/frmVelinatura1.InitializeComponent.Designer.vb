Partial Class frmVelinatura1
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice. 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVelinatura1))
        Dim DataGridViewCellStyle157 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle158 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle159 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle160 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Elenco = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtMaturato = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtNumDoc = New System.Windows.Forms.TextBox()
        Me.txtDataScad = New System.Windows.Forms.TextBox()
        Me.txtDataDoc = New System.Windows.Forms.TextBox()
        Me.txtResiduo = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtImportoAz = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtPercAz = New System.Windows.Forms.TextBox()
        Me.txtImponibileTotale = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtIDMan1 = New System.Windows.Forms.TextBox()
        Me.cbComp1 = New System.Windows.Forms.ComboBox()
        Me.txtIDRiga = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtMaturatoAg = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtNumDoc1 = New System.Windows.Forms.TextBox()
        Me.txtDataScad1 = New System.Windows.Forms.TextBox()
        Me.txtDataDoc1 = New System.Windows.Forms.TextBox()
        Me.txtResiduoAg = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtImportoAg = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPercAg = New System.Windows.Forms.TextBox()
        Me.txtImponibileTotale1 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtMaturatoAg1 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtNumDoc2 = New System.Windows.Forms.TextBox()
        Me.txtDataScad2 = New System.Windows.Forms.TextBox()
        Me.txtDataDoc2 = New System.Windows.Forms.TextBox()
        Me.txtResiduoAg1 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtImportoAg1 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtPercAg1 = New System.Windows.Forms.TextBox()
        Me.txtImponibileTotale2 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.lblCaric = New System.Windows.Forms.Label()
        Me.lblTot4 = New System.Windows.Forms.Label()
        Me.lblTot3 = New System.Windows.Forms.Label()
        Me.lblTot2 = New System.Windows.Forms.Label()
        Me.lblTot1 = New System.Windows.Forms.Label()
        Me.NB = New System.Windows.Forms.Label()
        Me.GridOrdini = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mandante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Imponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImpAz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.incAz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gennaio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Febbraio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Marzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Aprile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Maggio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Giugno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Luglio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Agosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Settembre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ottobre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Novembre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dicembre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImpAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GennaioAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FebbraioAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MarzoAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AprileAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaggioAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GiugnoAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LuglioAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgostoAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SettembreAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OttobreAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NovembreAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DicembreAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImpSub = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncSub = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GennaioAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FebbraioAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MarzoAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AprileAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaggioAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GiugnoAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LuglioAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AgostoAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SettembreAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OttobreAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NovembreAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DicembreAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDRIga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gennaio2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Febbraio2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Marzo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Aprile2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Maggio2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Giugno2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Luglio2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Agosto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Settembre2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ottobre2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Novembre2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dicembre2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbComp2 = New System.Windows.Forms.ComboBox()
        Me.cbComp = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.cmdMesi = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComputateAll = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNumDocRic = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComputateT = New System.Windows.Forms.RadioButton()
        Me.NonComputate = New System.Windows.Forms.RadioButton()
        Me.ComputateP = New System.Windows.Forms.RadioButton()
        Me.DaFatture = New System.Windows.Forms.RadioButton()
        Me.txtData2 = New System.Windows.Forms.DateTimePicker()
        Me.txtData1 = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbMandante = New System.Windows.Forms.ComboBox()
        Me.txtIDCli = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtIDMan = New System.Windows.Forms.TextBox()
        Me.cbCliente = New System.Windows.Forms.ComboBox()
        Me.txtIDAge = New System.Windows.Forms.TextBox()
        Me.cbAgente = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdRicalcolo = New System.Windows.Forms.Button()
        Me.txtIDFat = New System.Windows.Forms.TextBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.Elenco.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Elenco
        '
        Me.Elenco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Elenco.Controls.Add(Me.TabControl1)
        Me.Elenco.Controls.Add(Me.lblCaric)
        Me.Elenco.Controls.Add(Me.lblTot4)
        Me.Elenco.Controls.Add(Me.lblTot3)
        Me.Elenco.Controls.Add(Me.lblTot2)
        Me.Elenco.Controls.Add(Me.lblTot1)
        Me.Elenco.Controls.Add(Me.NB)
        Me.Elenco.Controls.Add(Me.GridOrdini)
        Me.Elenco.Location = New System.Drawing.Point(110, 179)
        Me.Elenco.Name = "Elenco"
        Me.Elenco.Size = New System.Drawing.Size(1110, 415)
        Me.Elenco.TabIndex = 167
        Me.Elenco.TabStop = False
        Me.Elenco.Text = "Elenco Documenti in archivio"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(237, 80)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(526, 260)
        Me.TabControl1.TabIndex = 224
        Me.TabControl1.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.LightGray
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.txtMaturato)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.txtNumDoc)
        Me.TabPage1.Controls.Add(Me.txtDataScad)
        Me.TabPage1.Controls.Add(Me.txtDataDoc)
        Me.TabPage1.Controls.Add(Me.txtResiduo)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.txtImportoAz)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.txtPercAz)
        Me.TabPage1.Controls.Add(Me.txtImponibileTotale)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(518, 227)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Agenzia"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.Panel1.Controls.Add(Me.Label79)
        Me.Panel1.Location = New System.Drawing.Point(11, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(498, 20)
        Me.Panel1.TabIndex = 217
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Red
        Me.Label79.Location = New System.Drawing.Point(136, 4)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(329, 17)
        Me.Label79.TabIndex = 216
        Me.Label79.Text = "SPECIFICARE SEMPRE LA COMPETENZA "
        '
        'txtMaturato
        '
        Me.txtMaturato.BackColor = System.Drawing.Color.PaleGreen
        Me.txtMaturato.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaturato.Location = New System.Drawing.Point(9, 204)
        Me.txtMaturato.Name = "txtMaturato"
        Me.txtMaturato.Size = New System.Drawing.Size(77, 28)
        Me.txtMaturato.TabIndex = 182
        Me.txtMaturato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(13, 187)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(102, 20)
        Me.Label26.TabIndex = 181
        Me.Label26.Text = "MATURATO"
        '
        'txtNumDoc
        '
        Me.txtNumDoc.BackColor = System.Drawing.SystemColors.Info
        Me.txtNumDoc.Enabled = False
        Me.txtNumDoc.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Location = New System.Drawing.Point(10, 44)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Size = New System.Drawing.Size(78, 28)
        Me.txtNumDoc.TabIndex = 180
        Me.txtNumDoc.Tag = ""
        Me.txtNumDoc.Text = "num"
        Me.txtNumDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataScad
        '
        Me.txtDataScad.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataScad.Enabled = False
        Me.txtDataScad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataScad.Location = New System.Drawing.Point(93, 71)
        Me.txtDataScad.Name = "txtDataScad"
        Me.txtDataScad.Size = New System.Drawing.Size(78, 28)
        Me.txtDataScad.TabIndex = 179
        Me.txtDataScad.Text = "data scad."
        Me.txtDataScad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataDoc
        '
        Me.txtDataDoc.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataDoc.Enabled = False
        Me.txtDataDoc.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataDoc.Location = New System.Drawing.Point(9, 71)
        Me.txtDataDoc.Name = "txtDataDoc"
        Me.txtDataDoc.Size = New System.Drawing.Size(78, 28)
        Me.txtDataDoc.TabIndex = 178
        Me.txtDataDoc.Text = "data doc."
        Me.txtDataDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtResiduo
        '
        Me.txtResiduo.BackColor = System.Drawing.Color.Lime
        Me.txtResiduo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResiduo.Location = New System.Drawing.Point(94, 204)
        Me.txtResiduo.Name = "txtResiduo"
        Me.txtResiduo.Size = New System.Drawing.Size(77, 28)
        Me.txtResiduo.TabIndex = 177
        Me.txtResiduo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(101, 187)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 20)
        Me.Label25.TabIndex = 176
        Me.Label25.Text = "RESIDUO"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(9, 141)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(238, 20)
        Me.Label24.TabIndex = 174
        Me.Label24.Text = "IMPORTO PROVV. DOC. AZ"
        '
        'txtImportoAz
        '
        Me.txtImportoAz.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoAz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoAz.Location = New System.Drawing.Point(42, 157)
        Me.txtImportoAz.Name = "txtImportoAz"
        Me.txtImportoAz.Size = New System.Drawing.Size(99, 28)
        Me.txtImportoAz.TabIndex = 173
        Me.txtImportoAz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(33, 100)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(176, 20)
        Me.Label22.TabIndex = 172
        Me.Label22.Text = "% AZ PROVV. DOC."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(18, 27)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(214, 20)
        Me.Label21.TabIndex = 171
        Me.Label21.Text = "INFO DOCUMENTO SEL."
        '
        'txtPercAz
        '
        Me.txtPercAz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercAz.Location = New System.Drawing.Point(64, 116)
        Me.txtPercAz.Name = "txtPercAz"
        Me.txtPercAz.Size = New System.Drawing.Size(57, 28)
        Me.txtPercAz.TabIndex = 170
        Me.txtPercAz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImponibileTotale
        '
        Me.txtImponibileTotale.BackColor = System.Drawing.SystemColors.Info
        Me.txtImponibileTotale.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImponibileTotale.Location = New System.Drawing.Point(93, 44)
        Me.txtImponibileTotale.Name = "txtImponibileTotale"
        Me.txtImponibileTotale.Size = New System.Drawing.Size(77, 28)
        Me.txtImponibileTotale.TabIndex = 169
        Me.txtImponibileTotale.Text = "importo"
        Me.txtImponibileTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox8)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.txtIDMan1)
        Me.GroupBox1.Controls.Add(Me.cbComp1)
        Me.GroupBox1.Controls.Add(Me.txtIDRiga)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox12)
        Me.GroupBox1.Controls.Add(Me.TextBox11)
        Me.GroupBox1.Controls.Add(Me.TextBox10)
        Me.GroupBox1.Controls.Add(Me.TextBox9)
        Me.GroupBox1.Controls.Add(Me.TextBox8)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(181, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 210)
        Me.GroupBox1.TabIndex = 168
        Me.GroupBox1.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(167, 16)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox8.TabIndex = 215
        Me.PictureBox8.TabStop = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(6, 17)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(138, 20)
        Me.Label65.TabIndex = 214
        Me.Label65.Text = "COMPETENZA"
        '
        'txtIDMan1
        '
        Me.txtIDMan1.BackColor = System.Drawing.SystemColors.Info
        Me.txtIDMan1.Enabled = False
        Me.txtIDMan1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDMan1.Location = New System.Drawing.Point(207, 21)
        Me.txtIDMan1.Name = "txtIDMan1"
        Me.txtIDMan1.Size = New System.Drawing.Size(53, 28)
        Me.txtIDMan1.TabIndex = 183
        Me.txtIDMan1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDMan1.Visible = False
        '
        'cbComp1
        '
        Me.cbComp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbComp1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbComp1.FormattingEnabled = True
        Me.cbComp1.Items.AddRange(New Object() {"2024", "2023", "2022", "2021"})
        Me.cbComp1.Location = New System.Drawing.Point(101, 13)
        Me.cbComp1.Name = "cbComp1"
        Me.cbComp1.Size = New System.Drawing.Size(60, 28)
        Me.cbComp1.TabIndex = 213
        '
        'txtIDRiga
        '
        Me.txtIDRiga.Location = New System.Drawing.Point(189, 10)
        Me.txtIDRiga.Name = "txtIDRiga"
        Me.txtIDRiga.Size = New System.Drawing.Size(71, 28)
        Me.txtIDRiga.TabIndex = 177
        Me.txtIDRiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDRiga.Visible = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Yellow
        Me.Label61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(8, 39)
        Me.Label61.Name = "Label61"
        Me.Label61.Padding = New System.Windows.Forms.Padding(130, 2, 90, 2)
        Me.Label61.Size = New System.Drawing.Size(352, 24)
        Me.Label61.TabIndex = 212
        Me.Label61.Text = "A G E N Z I A"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(277, 14)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox2.TabIndex = 176
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(301, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox1.TabIndex = 175
        Me.PictureBox1.TabStop = False
        '
        'TextBox12
        '
        Me.TextBox12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(244, 185)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(71, 28)
        Me.TextBox12.TabIndex = 23
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(244, 161)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(71, 28)
        Me.TextBox11.TabIndex = 22
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(244, 137)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(71, 28)
        Me.TextBox10.TabIndex = 21
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(244, 113)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(71, 28)
        Me.TextBox9.TabIndex = 20
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(244, 89)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(71, 28)
        Me.TextBox8.TabIndex = 19
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(244, 65)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(71, 28)
        Me.TextBox7.TabIndex = 18
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(77, 185)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(71, 28)
        Me.TextBox6.TabIndex = 17
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(77, 161)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(71, 28)
        Me.TextBox5.TabIndex = 16
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(77, 137)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(71, 28)
        Me.TextBox4.TabIndex = 15
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(77, 113)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(71, 28)
        Me.TextBox3.TabIndex = 14
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(77, 89)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(71, 28)
        Me.TextBox2.TabIndex = 13
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(77, 65)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(71, 28)
        Me.TextBox1.TabIndex = 12
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(152, 189)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 20)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "DICEMBRE"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(152, 165)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(107, 20)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "NOVEMBRE"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(152, 141)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 20)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "OTTOBRE"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(152, 117)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(123, 20)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "SETTEMBRE"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(152, 93)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(82, 20)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "AGOSTO"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(152, 69)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 20)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "LUGLIO"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 189)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 20)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "GIUGNO"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 165)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 20)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "MAGGIO"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 20)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "APRILE"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 20)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "MARZO"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 20)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "FEBBRAIO"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 20)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "GENNAIO"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.txtMaturatoAg)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.txtNumDoc1)
        Me.TabPage2.Controls.Add(Me.txtDataScad1)
        Me.TabPage2.Controls.Add(Me.txtDataDoc1)
        Me.TabPage2.Controls.Add(Me.txtResiduoAg)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.txtImportoAg)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.txtPercAg)
        Me.TabPage2.Controls.Add(Me.txtImponibileTotale1)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(518, 227)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Agente"
        '
        'txtMaturatoAg
        '
        Me.txtMaturatoAg.BackColor = System.Drawing.Color.PaleGreen
        Me.txtMaturatoAg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaturatoAg.Location = New System.Drawing.Point(9, 183)
        Me.txtMaturatoAg.Name = "txtMaturatoAg"
        Me.txtMaturatoAg.Size = New System.Drawing.Size(77, 28)
        Me.txtMaturatoAg.TabIndex = 196
        Me.txtMaturatoAg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(13, 166)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(102, 20)
        Me.Label27.TabIndex = 195
        Me.Label27.Text = "MATURATO"
        '
        'txtNumDoc1
        '
        Me.txtNumDoc1.BackColor = System.Drawing.SystemColors.Info
        Me.txtNumDoc1.Enabled = False
        Me.txtNumDoc1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc1.Location = New System.Drawing.Point(10, 23)
        Me.txtNumDoc1.Name = "txtNumDoc1"
        Me.txtNumDoc1.Size = New System.Drawing.Size(78, 28)
        Me.txtNumDoc1.TabIndex = 194
        Me.txtNumDoc1.Tag = ""
        Me.txtNumDoc1.Text = "num"
        Me.txtNumDoc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataScad1
        '
        Me.txtDataScad1.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataScad1.Enabled = False
        Me.txtDataScad1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataScad1.Location = New System.Drawing.Point(93, 50)
        Me.txtDataScad1.Name = "txtDataScad1"
        Me.txtDataScad1.Size = New System.Drawing.Size(78, 28)
        Me.txtDataScad1.TabIndex = 193
        Me.txtDataScad1.Text = "d. scadenza"
        Me.txtDataScad1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataDoc1
        '
        Me.txtDataDoc1.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataDoc1.Enabled = False
        Me.txtDataDoc1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataDoc1.Location = New System.Drawing.Point(9, 50)
        Me.txtDataDoc1.Name = "txtDataDoc1"
        Me.txtDataDoc1.Size = New System.Drawing.Size(78, 28)
        Me.txtDataDoc1.TabIndex = 192
        Me.txtDataDoc1.Text = "data doc."
        Me.txtDataDoc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtResiduoAg
        '
        Me.txtResiduoAg.BackColor = System.Drawing.Color.Lime
        Me.txtResiduoAg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResiduoAg.Location = New System.Drawing.Point(94, 183)
        Me.txtResiduoAg.Name = "txtResiduoAg"
        Me.txtResiduoAg.Size = New System.Drawing.Size(77, 28)
        Me.txtResiduoAg.TabIndex = 191
        Me.txtResiduoAg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(101, 166)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 20)
        Me.Label28.TabIndex = 190
        Me.Label28.Text = "RESIDUO"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(9, 120)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(239, 20)
        Me.Label29.TabIndex = 189
        Me.Label29.Text = "IMPORTO PROVV. DOC. AG"
        '
        'txtImportoAg
        '
        Me.txtImportoAg.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoAg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoAg.Location = New System.Drawing.Point(42, 136)
        Me.txtImportoAg.Name = "txtImportoAg"
        Me.txtImportoAg.Size = New System.Drawing.Size(99, 28)
        Me.txtImportoAg.TabIndex = 188
        Me.txtImportoAg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(33, 79)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(177, 20)
        Me.Label30.TabIndex = 187
        Me.Label30.Text = "% AG PROVV. DOC."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(18, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(214, 20)
        Me.Label31.TabIndex = 186
        Me.Label31.Text = "INFO DOCUMENTO SEL."
        '
        'txtPercAg
        '
        Me.txtPercAg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercAg.Location = New System.Drawing.Point(64, 95)
        Me.txtPercAg.Name = "txtPercAg"
        Me.txtPercAg.Size = New System.Drawing.Size(57, 28)
        Me.txtPercAg.TabIndex = 185
        Me.txtPercAg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImponibileTotale1
        '
        Me.txtImponibileTotale1.BackColor = System.Drawing.SystemColors.Info
        Me.txtImponibileTotale1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImponibileTotale1.Location = New System.Drawing.Point(93, 23)
        Me.txtImponibileTotale1.Name = "txtImponibileTotale1"
        Me.txtImponibileTotale1.Size = New System.Drawing.Size(77, 28)
        Me.txtImponibileTotale1.TabIndex = 184
        Me.txtImponibileTotale1.Text = "importo"
        Me.txtImponibileTotale1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.PictureBox3)
        Me.GroupBox4.Controls.Add(Me.PictureBox4)
        Me.GroupBox4.Controls.Add(Me.TextBox24)
        Me.GroupBox4.Controls.Add(Me.TextBox23)
        Me.GroupBox4.Controls.Add(Me.TextBox22)
        Me.GroupBox4.Controls.Add(Me.TextBox21)
        Me.GroupBox4.Controls.Add(Me.TextBox20)
        Me.GroupBox4.Controls.Add(Me.TextBox19)
        Me.GroupBox4.Controls.Add(Me.TextBox18)
        Me.GroupBox4.Controls.Add(Me.TextBox17)
        Me.GroupBox4.Controls.Add(Me.TextBox16)
        Me.GroupBox4.Controls.Add(Me.TextBox15)
        Me.GroupBox4.Controls.Add(Me.TextBox14)
        Me.GroupBox4.Controls.Add(Me.TextBox13)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Location = New System.Drawing.Point(177, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(360, 205)
        Me.GroupBox4.TabIndex = 183
        Me.GroupBox4.TabStop = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Yellow
        Me.Label62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(14, 2)
        Me.Label62.Name = "Label62"
        Me.Label62.Padding = New System.Windows.Forms.Padding(120, 2, 90, 2)
        Me.Label62.Size = New System.Drawing.Size(326, 24)
        Me.Label62.TabIndex = 212
        Me.Label62.Text = "A G E N T E"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(320, 1)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox3.TabIndex = 176
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.ErrorImage = Nothing
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(344, 1)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox4.TabIndex = 175
        Me.PictureBox4.TabStop = False
        '
        'TextBox24
        '
        Me.TextBox24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(267, 163)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(71, 28)
        Me.TextBox24.TabIndex = 23
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(267, 136)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(71, 28)
        Me.TextBox23.TabIndex = 22
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(267, 109)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(71, 28)
        Me.TextBox22.TabIndex = 21
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox21
        '
        Me.TextBox21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.Location = New System.Drawing.Point(267, 82)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(71, 28)
        Me.TextBox21.TabIndex = 20
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(267, 55)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(71, 28)
        Me.TextBox20.TabIndex = 19
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(267, 28)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(71, 28)
        Me.TextBox19.TabIndex = 18
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox18
        '
        Me.TextBox18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(95, 163)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(71, 28)
        Me.TextBox18.TabIndex = 17
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(95, 136)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(71, 28)
        Me.TextBox17.TabIndex = 16
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(95, 109)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(71, 28)
        Me.TextBox16.TabIndex = 15
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox15
        '
        Me.TextBox15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(95, 82)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(71, 28)
        Me.TextBox15.TabIndex = 14
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(95, 55)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(71, 28)
        Me.TextBox14.TabIndex = 13
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(95, 28)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(71, 28)
        Me.TextBox13.TabIndex = 12
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(176, 167)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(110, 20)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "DICEMBRE"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(176, 140)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(107, 20)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "NOVEMBRE"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(176, 113)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 20)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "OTTOBRE"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(176, 86)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(123, 20)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "SETTEMBRE"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(176, 59)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(82, 20)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "AGOSTO"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(175, 32)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(73, 20)
        Me.Label37.TabIndex = 6
        Me.Label37.Text = "LUGLIO"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(12, 167)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 20)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "GIUGNO"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 140)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(82, 20)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "MAGGIO"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(12, 113)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(71, 20)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "APRILE"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(12, 86)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(77, 20)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "MARZO"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(12, 59)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(99, 20)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "FEBBRAIO"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(11, 32)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(92, 20)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "GENNAIO"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.txtMaturatoAg1)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.txtNumDoc2)
        Me.TabPage3.Controls.Add(Me.txtDataScad2)
        Me.TabPage3.Controls.Add(Me.txtDataDoc2)
        Me.TabPage3.Controls.Add(Me.txtResiduoAg1)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.txtImportoAg1)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.txtPercAg1)
        Me.TabPage3.Controls.Add(Me.txtImponibileTotale2)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(518, 227)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Agente1"
        '
        'txtMaturatoAg1
        '
        Me.txtMaturatoAg1.BackColor = System.Drawing.Color.PaleGreen
        Me.txtMaturatoAg1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaturatoAg1.Location = New System.Drawing.Point(9, 183)
        Me.txtMaturatoAg1.Name = "txtMaturatoAg1"
        Me.txtMaturatoAg1.Size = New System.Drawing.Size(77, 28)
        Me.txtMaturatoAg1.TabIndex = 210
        Me.txtMaturatoAg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(13, 166)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(102, 20)
        Me.Label44.TabIndex = 209
        Me.Label44.Text = "MATURATO"
        '
        'txtNumDoc2
        '
        Me.txtNumDoc2.BackColor = System.Drawing.SystemColors.Info
        Me.txtNumDoc2.Enabled = False
        Me.txtNumDoc2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc2.Location = New System.Drawing.Point(10, 23)
        Me.txtNumDoc2.Name = "txtNumDoc2"
        Me.txtNumDoc2.Size = New System.Drawing.Size(78, 28)
        Me.txtNumDoc2.TabIndex = 208
        Me.txtNumDoc2.Tag = ""
        Me.txtNumDoc2.Text = "num"
        Me.txtNumDoc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataScad2
        '
        Me.txtDataScad2.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataScad2.Enabled = False
        Me.txtDataScad2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataScad2.Location = New System.Drawing.Point(93, 50)
        Me.txtDataScad2.Name = "txtDataScad2"
        Me.txtDataScad2.Size = New System.Drawing.Size(78, 28)
        Me.txtDataScad2.TabIndex = 207
        Me.txtDataScad2.Text = "d. scadenza"
        Me.txtDataScad2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataDoc2
        '
        Me.txtDataDoc2.BackColor = System.Drawing.SystemColors.Info
        Me.txtDataDoc2.Enabled = False
        Me.txtDataDoc2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataDoc2.Location = New System.Drawing.Point(9, 50)
        Me.txtDataDoc2.Name = "txtDataDoc2"
        Me.txtDataDoc2.Size = New System.Drawing.Size(78, 28)
        Me.txtDataDoc2.TabIndex = 206
        Me.txtDataDoc2.Text = "data doc."
        Me.txtDataDoc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtResiduoAg1
        '
        Me.txtResiduoAg1.BackColor = System.Drawing.Color.Lime
        Me.txtResiduoAg1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResiduoAg1.Location = New System.Drawing.Point(94, 183)
        Me.txtResiduoAg1.Name = "txtResiduoAg1"
        Me.txtResiduoAg1.Size = New System.Drawing.Size(77, 28)
        Me.txtResiduoAg1.TabIndex = 205
        Me.txtResiduoAg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(101, 166)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(90, 20)
        Me.Label45.TabIndex = 204
        Me.Label45.Text = "RESIDUO"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(9, 120)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(250, 20)
        Me.Label46.TabIndex = 203
        Me.Label46.Text = "IMPORTO PROVV. DOC. AG1"
        '
        'txtImportoAg1
        '
        Me.txtImportoAg1.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoAg1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoAg1.Location = New System.Drawing.Point(42, 136)
        Me.txtImportoAg1.Name = "txtImportoAg1"
        Me.txtImportoAg1.Size = New System.Drawing.Size(99, 28)
        Me.txtImportoAg1.TabIndex = 202
        Me.txtImportoAg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(33, 79)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(188, 20)
        Me.Label47.TabIndex = 201
        Me.Label47.Text = "% AG1 PROVV. DOC."
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(18, 6)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(214, 20)
        Me.Label48.TabIndex = 200
        Me.Label48.Text = "INFO DOCUMENTO SEL."
        '
        'txtPercAg1
        '
        Me.txtPercAg1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercAg1.Location = New System.Drawing.Point(64, 95)
        Me.txtPercAg1.Name = "txtPercAg1"
        Me.txtPercAg1.Size = New System.Drawing.Size(57, 28)
        Me.txtPercAg1.TabIndex = 199
        Me.txtPercAg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImponibileTotale2
        '
        Me.txtImponibileTotale2.BackColor = System.Drawing.SystemColors.Info
        Me.txtImponibileTotale2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImponibileTotale2.Location = New System.Drawing.Point(93, 23)
        Me.txtImponibileTotale2.Name = "txtImponibileTotale2"
        Me.txtImponibileTotale2.Size = New System.Drawing.Size(77, 28)
        Me.txtImponibileTotale2.TabIndex = 198
        Me.txtImponibileTotale2.Text = "importo"
        Me.txtImponibileTotale2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox5.Controls.Add(Me.Label63)
        Me.GroupBox5.Controls.Add(Me.PictureBox5)
        Me.GroupBox5.Controls.Add(Me.PictureBox6)
        Me.GroupBox5.Controls.Add(Me.TextBox36)
        Me.GroupBox5.Controls.Add(Me.TextBox35)
        Me.GroupBox5.Controls.Add(Me.TextBox34)
        Me.GroupBox5.Controls.Add(Me.TextBox33)
        Me.GroupBox5.Controls.Add(Me.TextBox32)
        Me.GroupBox5.Controls.Add(Me.TextBox31)
        Me.GroupBox5.Controls.Add(Me.TextBox30)
        Me.GroupBox5.Controls.Add(Me.TextBox29)
        Me.GroupBox5.Controls.Add(Me.TextBox28)
        Me.GroupBox5.Controls.Add(Me.TextBox27)
        Me.GroupBox5.Controls.Add(Me.TextBox26)
        Me.GroupBox5.Controls.Add(Me.TextBox25)
        Me.GroupBox5.Controls.Add(Me.Label49)
        Me.GroupBox5.Controls.Add(Me.Label50)
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.Label52)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me.Label54)
        Me.GroupBox5.Controls.Add(Me.Label55)
        Me.GroupBox5.Controls.Add(Me.Label56)
        Me.GroupBox5.Controls.Add(Me.Label57)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.GroupBox5.Controls.Add(Me.Label60)
        Me.GroupBox5.Location = New System.Drawing.Point(177, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(360, 205)
        Me.GroupBox5.TabIndex = 197
        Me.GroupBox5.TabStop = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Yellow
        Me.Label63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(14, 2)
        Me.Label63.Name = "Label63"
        Me.Label63.Padding = New System.Windows.Forms.Padding(120, 2, 90, 2)
        Me.Label63.Size = New System.Drawing.Size(344, 24)
        Me.Label63.TabIndex = 212
        Me.Label63.Text = "A G E N T E 1"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(320, 1)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox5.TabIndex = 176
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.ErrorImage = Nothing
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(344, 1)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox6.TabIndex = 175
        Me.PictureBox6.TabStop = False
        '
        'TextBox36
        '
        Me.TextBox36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox36.Location = New System.Drawing.Point(267, 163)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(71, 28)
        Me.TextBox36.TabIndex = 23
        Me.TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(267, 136)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(71, 28)
        Me.TextBox35.TabIndex = 22
        Me.TextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(267, 109)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(71, 28)
        Me.TextBox34.TabIndex = 21
        Me.TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox33
        '
        Me.TextBox33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.Location = New System.Drawing.Point(267, 82)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(71, 28)
        Me.TextBox33.TabIndex = 20
        Me.TextBox33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(267, 55)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(71, 28)
        Me.TextBox32.TabIndex = 19
        Me.TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(267, 28)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(71, 28)
        Me.TextBox31.TabIndex = 18
        Me.TextBox31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox30
        '
        Me.TextBox30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.Location = New System.Drawing.Point(95, 163)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(71, 28)
        Me.TextBox30.TabIndex = 17
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(95, 136)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(71, 28)
        Me.TextBox29.TabIndex = 16
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(95, 109)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(71, 28)
        Me.TextBox28.TabIndex = 15
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox27
        '
        Me.TextBox27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.Location = New System.Drawing.Point(95, 82)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(71, 28)
        Me.TextBox27.TabIndex = 14
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(95, 55)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(71, 28)
        Me.TextBox26.TabIndex = 13
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(95, 28)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(71, 28)
        Me.TextBox25.TabIndex = 12
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(176, 167)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(110, 20)
        Me.Label49.TabIndex = 11
        Me.Label49.Text = "DICEMBRE"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(176, 140)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(107, 20)
        Me.Label50.TabIndex = 10
        Me.Label50.Text = "NOVEMBRE"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(176, 113)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(89, 20)
        Me.Label51.TabIndex = 9
        Me.Label51.Text = "OTTOBRE"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(176, 86)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(123, 20)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "SETTEMBRE"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(176, 59)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(82, 20)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "AGOSTO"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(175, 32)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(73, 20)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "LUGLIO"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(12, 167)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(88, 20)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "GIUGNO"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(12, 140)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(82, 20)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "MAGGIO"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(12, 113)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(71, 20)
        Me.Label57.TabIndex = 3
        Me.Label57.Text = "APRILE"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(12, 86)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(77, 20)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = "MARZO"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(12, 59)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(99, 20)
        Me.Label59.TabIndex = 1
        Me.Label59.Text = "FEBBRAIO"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(11, 32)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(92, 20)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "GENNAIO"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.PictureBox7)
        Me.TabPage4.Controls.Add(Me.Label78)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.Label67)
        Me.TabPage4.Controls.Add(Me.Label68)
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.Label70)
        Me.TabPage4.Controls.Add(Me.Label71)
        Me.TabPage4.Controls.Add(Me.Label72)
        Me.TabPage4.Controls.Add(Me.Label73)
        Me.TabPage4.Controls.Add(Me.Label74)
        Me.TabPage4.Controls.Add(Me.Label75)
        Me.TabPage4.Controls.Add(Me.Label76)
        Me.TabPage4.Controls.Add(Me.Label77)
        Me.TabPage4.Controls.Add(Me.TextBox48)
        Me.TabPage4.Controls.Add(Me.TextBox47)
        Me.TabPage4.Controls.Add(Me.TextBox46)
        Me.TabPage4.Controls.Add(Me.TextBox45)
        Me.TabPage4.Controls.Add(Me.TextBox44)
        Me.TabPage4.Controls.Add(Me.TextBox43)
        Me.TabPage4.Controls.Add(Me.TextBox42)
        Me.TabPage4.Controls.Add(Me.TextBox41)
        Me.TabPage4.Controls.Add(Me.TextBox40)
        Me.TabPage4.Controls.Add(Me.TextBox39)
        Me.TabPage4.Controls.Add(Me.TextBox38)
        Me.TabPage4.Controls.Add(Me.TextBox37)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(518, 227)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.ErrorImage = Nothing
        Me.PictureBox7.Location = New System.Drawing.Point(447, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox7.TabIndex = 246
        Me.PictureBox7.TabStop = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Yellow
        Me.Label78.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(151, 25)
        Me.Label78.Name = "Label78"
        Me.Label78.Padding = New System.Windows.Forms.Padding(110, 2, 90, 2)
        Me.Label78.Size = New System.Drawing.Size(332, 24)
        Me.Label78.TabIndex = 245
        Me.Label78.Text = "A G E N Z I A"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(295, 178)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(110, 20)
        Me.Label66.TabIndex = 244
        Me.Label66.Text = "DICEMBRE"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(295, 153)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(107, 20)
        Me.Label67.TabIndex = 243
        Me.Label67.Text = "NOVEMBRE"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(295, 128)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(89, 20)
        Me.Label68.TabIndex = 242
        Me.Label68.Text = "OTTOBRE"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(295, 103)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(123, 20)
        Me.Label69.TabIndex = 241
        Me.Label69.Text = "SETTEMBRE"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(295, 78)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(82, 20)
        Me.Label70.TabIndex = 240
        Me.Label70.Text = "AGOSTO"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(295, 53)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(73, 20)
        Me.Label71.TabIndex = 239
        Me.Label71.Text = "LUGLIO"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(151, 178)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(88, 20)
        Me.Label72.TabIndex = 238
        Me.Label72.Text = "GIUGNO"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(151, 153)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(82, 20)
        Me.Label73.TabIndex = 237
        Me.Label73.Text = "MAGGIO"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(151, 128)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(71, 20)
        Me.Label74.TabIndex = 236
        Me.Label74.Text = "APRILE"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(151, 103)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(77, 20)
        Me.Label75.TabIndex = 235
        Me.Label75.Text = "MARZO"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(151, 78)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(99, 20)
        Me.Label76.TabIndex = 234
        Me.Label76.Text = "FEBBRAIO"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(151, 53)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(92, 20)
        Me.Label77.TabIndex = 233
        Me.Label77.Text = "GENNAIO"
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(391, 174)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(71, 28)
        Me.TextBox48.TabIndex = 232
        Me.TextBox48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(391, 149)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(71, 28)
        Me.TextBox47.TabIndex = 231
        Me.TextBox47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(391, 124)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(71, 28)
        Me.TextBox46.TabIndex = 230
        Me.TextBox46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(391, 99)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(71, 28)
        Me.TextBox45.TabIndex = 229
        Me.TextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(391, 74)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(71, 28)
        Me.TextBox44.TabIndex = 228
        Me.TextBox44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(391, 49)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(71, 28)
        Me.TextBox43.TabIndex = 227
        Me.TextBox43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(224, 174)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(71, 28)
        Me.TextBox42.TabIndex = 226
        Me.TextBox42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(224, 149)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(71, 28)
        Me.TextBox41.TabIndex = 225
        Me.TextBox41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(224, 124)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(71, 28)
        Me.TextBox40.TabIndex = 224
        Me.TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(224, 99)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(71, 28)
        Me.TextBox39.TabIndex = 223
        Me.TextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(224, 74)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(71, 28)
        Me.TextBox38.TabIndex = 222
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(224, 49)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(71, 28)
        Me.TextBox37.TabIndex = 221
        Me.TextBox37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCaric
        '
        Me.lblCaric.AutoSize = True
        Me.lblCaric.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric.Location = New System.Drawing.Point(496, -2)
        Me.lblCaric.Name = "lblCaric"
        Me.lblCaric.Size = New System.Drawing.Size(253, 20)
        Me.lblCaric.TabIndex = 223
        Me.lblCaric.Text = "Caricamento dati in corso ..."
        Me.lblCaric.Visible = False
        '
        'lblTot4
        '
        Me.lblTot4.AutoSize = True
        Me.lblTot4.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot4.Location = New System.Drawing.Point(923, 19)
        Me.lblTot4.Name = "lblTot4"
        Me.lblTot4.Size = New System.Drawing.Size(133, 20)
        Me.lblTot4.TabIndex = 49
        Me.lblTot4.Text = "Importo AG1"
        Me.lblTot4.Visible = False
        '
        'lblTot3
        '
        Me.lblTot3.AutoSize = True
        Me.lblTot3.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot3.Location = New System.Drawing.Point(681, 19)
        Me.lblTot3.Name = "lblTot3"
        Me.lblTot3.Size = New System.Drawing.Size(121, 20)
        Me.lblTot3.TabIndex = 48
        Me.lblTot3.Text = "Importo AG"
        '
        'lblTot2
        '
        Me.lblTot2.AutoSize = True
        Me.lblTot2.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot2.Location = New System.Drawing.Point(440, 19)
        Me.lblTot2.Name = "lblTot2"
        Me.lblTot2.Size = New System.Drawing.Size(119, 20)
        Me.lblTot2.TabIndex = 47
        Me.lblTot2.Text = "Importo AZ"
        '
        'lblTot1
        '
        Me.lblTot1.AutoSize = True
        Me.lblTot1.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTot1.Location = New System.Drawing.Point(203, 17)
        Me.lblTot1.Name = "lblTot1"
        Me.lblTot1.Size = New System.Drawing.Size(113, 20)
        Me.lblTot1.TabIndex = 46
        Me.lblTot1.Text = "Imponibile"
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.BackColor = System.Drawing.Color.Yellow
        Me.NB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Location = New System.Drawing.Point(15, 17)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(77, 20)
        Me.NB.TabIndex = 45
        Me.NB.Text = "Numero"
        '
        'GridOrdini
        '
        Me.GridOrdini.AllowUserToAddRows = False
        Me.GridOrdini.AllowUserToDeleteRows = False
        Me.GridOrdini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridOrdini.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle157.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle157.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle157.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle157.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle157.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle157.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle157.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOrdini.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle157
        Me.GridOrdini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridOrdini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataD, Me.NumOrd, Me.Mandante, Me.Cliente, Me.Imponibile, Me.Column1, Me.PercAz, Me.ImpAz, Me.incAz, Me.Column2, Me.Gennaio, Me.Febbraio, Me.Marzo, Me.Aprile, Me.Maggio, Me.Giugno, Me.Luglio, Me.Agosto, Me.Settembre, Me.Ottobre, Me.Novembre, Me.Dicembre, Me.Column3, Me.PercAg, Me.ImpAg, Me.IncAg1, Me.Column4, Me.GennaioAg, Me.FebbraioAg, Me.MarzoAg, Me.AprileAg, Me.MaggioAg, Me.GiugnoAg, Me.LuglioAg, Me.AgostoAg, Me.SettembreAg, Me.OttobreAg, Me.NovembreAg, Me.DicembreAg, Me.Column5, Me.PercAg1, Me.ImpSub, Me.IncSub, Me.Column6, Me.GennaioAg1, Me.FebbraioAg1, Me.MarzoAg1, Me.AprileAg1, Me.MaggioAg1, Me.GiugnoAg1, Me.LuglioAg1, Me.AgostoAg1, Me.SettembreAg1, Me.OttobreAg1, Me.NovembreAg1, Me.DicembreAg1, Me.IDRIga, Me.Column7, Me.Gennaio2, Me.Febbraio2, Me.Marzo2, Me.Aprile2, Me.Maggio2, Me.Giugno2, Me.Luglio2, Me.Agosto2, Me.Settembre2, Me.Ottobre2, Me.Novembre2, Me.Dicembre2})
        DataGridViewCellStyle158.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle158.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle158.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle158.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle158.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle158.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle158.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridOrdini.DefaultCellStyle = DataGridViewCellStyle158
        Me.GridOrdini.Location = New System.Drawing.Point(9, 41)
        Me.GridOrdini.Name = "GridOrdini"
        Me.GridOrdini.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle159.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle159.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle159.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle159.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle159.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle159.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle159.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOrdini.RowHeadersDefaultCellStyle = DataGridViewCellStyle159
        Me.GridOrdini.RowHeadersWidth = 30
        DataGridViewCellStyle160.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridOrdini.RowsDefaultCellStyle = DataGridViewCellStyle160
        Me.GridOrdini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridOrdini.Size = New System.Drawing.Size(1093, 363)
        Me.GridOrdini.TabIndex = 44
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle72.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle72
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle73.Format = "d"
        DataGridViewCellStyle73.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle73
        Me.DataGridViewTextBoxColumn10.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataD
        '
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle74.Format = "d"
        DataGridViewCellStyle74.NullValue = Nothing
        Me.DataD.DefaultCellStyle = DataGridViewCellStyle74
        Me.DataD.HeaderText = "Data"
        Me.DataD.Name = "DataD"
        Me.DataD.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataD.Width = 80
        '
        'NumOrd
        '
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumOrd.DefaultCellStyle = DataGridViewCellStyle75
        Me.NumOrd.HeaderText = "Num"
        Me.NumOrd.Name = "NumOrd"
        Me.NumOrd.Width = 70
        '
        'Mandante
        '
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Mandante.DefaultCellStyle = DataGridViewCellStyle76
        Me.Mandante.HeaderText = "Mandante"
        Me.Mandante.Name = "Mandante"
        Me.Mandante.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Mandante.Width = 210
        '
        'Cliente
        '
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Cliente.DefaultCellStyle = DataGridViewCellStyle77
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Width = 210
        '
        'Imponibile
        '
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle78.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle78.ForeColor = System.Drawing.Color.Red
        Me.Imponibile.DefaultCellStyle = DataGridViewCellStyle78
        Me.Imponibile.HeaderText = "Imponibile"
        Me.Imponibile.Name = "Imponibile"
        Me.Imponibile.Width = 85
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 20
        '
        'PercAz
        '
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle79.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle79.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle79.SelectionForeColor = System.Drawing.Color.Black
        Me.PercAz.DefaultCellStyle = DataGridViewCellStyle79
        Me.PercAz.HeaderText = "%Az"
        Me.PercAz.Name = "PercAz"
        Me.PercAz.Width = 90
        '
        'ImpAz
        '
        DataGridViewCellStyle80.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle80.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle80.SelectionForeColor = System.Drawing.Color.Black
        Me.ImpAz.DefaultCellStyle = DataGridViewCellStyle80
        Me.ImpAz.HeaderText = "ImpAz"
        Me.ImpAz.Name = "ImpAz"
        '
        'incAz
        '
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle81.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle81.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle81.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle81.Format = "N2"
        DataGridViewCellStyle81.NullValue = Nothing
        DataGridViewCellStyle81.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle81.SelectionForeColor = System.Drawing.Color.Black
        Me.incAz.DefaultCellStyle = DataGridViewCellStyle81
        Me.incAz.HeaderText = "incAz"
        Me.incAz.Name = "incAz"
        Me.incAz.Width = 80
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 20
        '
        'Gennaio
        '
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle82.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle82.SelectionForeColor = System.Drawing.Color.Black
        Me.Gennaio.DefaultCellStyle = DataGridViewCellStyle82
        Me.Gennaio.HeaderText = "Gennaio"
        Me.Gennaio.Name = "Gennaio"
        '
        'Febbraio
        '
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle83.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle83.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle83.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle83.Format = "N2"
        DataGridViewCellStyle83.NullValue = Nothing
        DataGridViewCellStyle83.SelectionForeColor = System.Drawing.Color.Black
        Me.Febbraio.DefaultCellStyle = DataGridViewCellStyle83
        Me.Febbraio.HeaderText = "Febbraio"
        Me.Febbraio.Name = "Febbraio"
        Me.Febbraio.Width = 80
        '
        'Marzo
        '
        DataGridViewCellStyle84.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle84.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle84.SelectionForeColor = System.Drawing.Color.Black
        Me.Marzo.DefaultCellStyle = DataGridViewCellStyle84
        Me.Marzo.HeaderText = "Marzo"
        Me.Marzo.Name = "Marzo"
        '
        'Aprile
        '
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle85.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle85.SelectionForeColor = System.Drawing.Color.Black
        Me.Aprile.DefaultCellStyle = DataGridViewCellStyle85
        Me.Aprile.HeaderText = "Aprile"
        Me.Aprile.Name = "Aprile"
        Me.Aprile.Width = 80
        '
        'Maggio
        '
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle86.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle86.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle86.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle86.SelectionForeColor = System.Drawing.Color.Black
        Me.Maggio.DefaultCellStyle = DataGridViewCellStyle86
        Me.Maggio.HeaderText = "Maggio"
        Me.Maggio.Name = "Maggio"
        Me.Maggio.Width = 80
        '
        'Giugno
        '
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle87.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.Color.Black
        Me.Giugno.DefaultCellStyle = DataGridViewCellStyle87
        Me.Giugno.HeaderText = "Giugno"
        Me.Giugno.Name = "Giugno"
        Me.Giugno.Width = 40
        '
        'Luglio
        '
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle88.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle88.SelectionForeColor = System.Drawing.Color.Black
        Me.Luglio.DefaultCellStyle = DataGridViewCellStyle88
        Me.Luglio.HeaderText = "Luglio"
        Me.Luglio.Name = "Luglio"
        Me.Luglio.Width = 40
        '
        'Agosto
        '
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle89.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.Color.Black
        Me.Agosto.DefaultCellStyle = DataGridViewCellStyle89
        Me.Agosto.HeaderText = "Agosto"
        Me.Agosto.Name = "Agosto"
        Me.Agosto.Width = 40
        '
        'Settembre
        '
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle90.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle90.SelectionForeColor = System.Drawing.Color.Black
        Me.Settembre.DefaultCellStyle = DataGridViewCellStyle90
        Me.Settembre.HeaderText = "Settembre"
        Me.Settembre.Name = "Settembre"
        Me.Settembre.Width = 40
        '
        'Ottobre
        '
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle91.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle91.SelectionForeColor = System.Drawing.Color.Black
        Me.Ottobre.DefaultCellStyle = DataGridViewCellStyle91
        Me.Ottobre.HeaderText = "Ottobre"
        Me.Ottobre.Name = "Ottobre"
        Me.Ottobre.Width = 40
        '
        'Novembre
        '
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle92.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle92.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.Color.Black
        Me.Novembre.DefaultCellStyle = DataGridViewCellStyle92
        Me.Novembre.HeaderText = "Novembre"
        Me.Novembre.Name = "Novembre"
        Me.Novembre.Width = 30
        '
        'Dicembre
        '
        DataGridViewCellStyle93.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle93.SelectionForeColor = System.Drawing.Color.Black
        Me.Dicembre.DefaultCellStyle = DataGridViewCellStyle93
        Me.Dicembre.HeaderText = "Dicembre"
        Me.Dicembre.Name = "Dicembre"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        '
        'PercAg
        '
        DataGridViewCellStyle94.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        Me.PercAg.DefaultCellStyle = DataGridViewCellStyle94
        Me.PercAg.HeaderText = "%Ag"
        Me.PercAg.Name = "PercAg"
        '
        'ImpAg
        '
        Me.ImpAg.HeaderText = "ImpAg"
        Me.ImpAg.Name = "ImpAg"
        '
        'IncAg1
        '
        Me.IncAg1.HeaderText = "IncAg1"
        Me.IncAg1.Name = "IncAg1"
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        '
        'GennaioAg
        '
        Me.GennaioAg.HeaderText = "Gennaio"
        Me.GennaioAg.Name = "GennaioAg"
        '
        'FebbraioAg
        '
        Me.FebbraioAg.HeaderText = "Febbraio"
        Me.FebbraioAg.Name = "FebbraioAg"
        '
        'MarzoAg
        '
        Me.MarzoAg.HeaderText = "Marzo"
        Me.MarzoAg.Name = "MarzoAg"
        '
        'AprileAg
        '
        Me.AprileAg.HeaderText = "Aprile"
        Me.AprileAg.Name = "AprileAg"
        '
        'MaggioAg
        '
        Me.MaggioAg.HeaderText = "Maggio"
        Me.MaggioAg.Name = "MaggioAg"
        '
        'GiugnoAg
        '
        Me.GiugnoAg.HeaderText = "Giugno"
        Me.GiugnoAg.Name = "GiugnoAg"
        '
        'LuglioAg
        '
        Me.LuglioAg.HeaderText = "Luglio"
        Me.LuglioAg.Name = "LuglioAg"
        '
        'AgostoAg
        '
        Me.AgostoAg.HeaderText = "Agosto"
        Me.AgostoAg.Name = "AgostoAg"
        '
        'SettembreAg
        '
        Me.SettembreAg.HeaderText = "Settembre"
        Me.SettembreAg.Name = "SettembreAg"
        '
        'OttobreAg
        '
        Me.OttobreAg.HeaderText = "Ottobre"
        Me.OttobreAg.Name = "OttobreAg"
        '
        'NovembreAg
        '
        Me.NovembreAg.HeaderText = "Novembre"
        Me.NovembreAg.Name = "NovembreAg"
        '
        'DicembreAg
        '
        Me.DicembreAg.HeaderText = "Dicembre"
        Me.DicembreAg.Name = "DicembreAg"
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        '
        'PercAg1
        '
        Me.PercAg1.HeaderText = "%Sub"
        Me.PercAg1.Name = "PercAg1"
        '
        'ImpSub
        '
        Me.ImpSub.HeaderText = "InpSub"
        Me.ImpSub.Name = "ImpSub"
        '
        'IncSub
        '
        Me.IncSub.HeaderText = "IncSub"
        Me.IncSub.Name = "IncSub"
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        '
        'GennaioAg1
        '
        Me.GennaioAg1.HeaderText = "Gennaio"
        Me.GennaioAg1.Name = "GennaioAg1"
        '
        'FebbraioAg1
        '
        Me.FebbraioAg1.HeaderText = "Febbraio"
        Me.FebbraioAg1.Name = "FebbraioAg1"
        '
        'MarzoAg1
        '
        Me.MarzoAg1.HeaderText = "Marzo"
        Me.MarzoAg1.Name = "MarzoAg1"
        '
        'AprileAg1
        '
        Me.AprileAg1.HeaderText = "Aprile"
        Me.AprileAg1.Name = "AprileAg1"
        '
        'MaggioAg1
        '
        Me.MaggioAg1.HeaderText = "Maggio"
        Me.MaggioAg1.Name = "MaggioAg1"
        '
        'GiugnoAg1
        '
        Me.GiugnoAg1.HeaderText = "Giugno"
        Me.GiugnoAg1.Name = "GiugnoAg1"
        '
        'LuglioAg1
        '
        Me.LuglioAg1.HeaderText = "Luglio"
        Me.LuglioAg1.Name = "LuglioAg1"
        '
        'AgostoAg1
        '
        Me.AgostoAg1.HeaderText = "Agosto"
        Me.AgostoAg1.Name = "AgostoAg1"
        '
        'SettembreAg1
        '
        Me.SettembreAg1.HeaderText = "Settembre"
        Me.SettembreAg1.Name = "SettembreAg1"
        '
        'OttobreAg1
        '
        Me.OttobreAg1.HeaderText = "Ottobre"
        Me.OttobreAg1.Name = "OttobreAg1"
        '
        'NovembreAg1
        '
        Me.NovembreAg1.HeaderText = "Novembre"
        Me.NovembreAg1.Name = "NovembreAg1"
        '
        'DicembreAg1
        '
        Me.DicembreAg1.HeaderText = "Dicembre"
        Me.DicembreAg1.Name = "DicembreAg1"
        '
        'IDRIga
        '
        Me.IDRIga.HeaderText = "IDRiga"
        Me.IDRIga.Name = "IDRIga"
        Me.IDRIga.Visible = False
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.Name = "Column7"
        '
        'Gennaio2
        '
        Me.Gennaio2.HeaderText = "Gennaio"
        Me.Gennaio2.Name = "Gennaio2"
        '
        'Febbraio2
        '
        Me.Febbraio2.HeaderText = "Febbraio"
        Me.Febbraio2.Name = "Febbraio2"
        '
        'Marzo2
        '
        Me.Marzo2.HeaderText = "Marzo"
        Me.Marzo2.Name = "Marzo2"
        '
        'Aprile2
        '
        Me.Aprile2.HeaderText = "Aprile"
        Me.Aprile2.Name = "Aprile2"
        '
        'Maggio2
        '
        Me.Maggio2.HeaderText = "Maggio"
        Me.Maggio2.Name = "Maggio2"
        '
        'Giugno2
        '
        Me.Giugno2.HeaderText = "Giugno"
        Me.Giugno2.Name = "Giugno2"
        '
        'Luglio2
        '
        Me.Luglio2.HeaderText = "Luglio"
        Me.Luglio2.Name = "Luglio2"
        '
        'Agosto2
        '
        Me.Agosto2.HeaderText = "Agosto"
        Me.Agosto2.Name = "Agosto2"
        '
        'Settembre2
        '
        Me.Settembre2.HeaderText = "Settembre"
        Me.Settembre2.Name = "Settembre2"
        '
        'Ottobre2
        '
        Me.Ottobre2.HeaderText = "Ottobre"
        Me.Ottobre2.Name = "Ottobre2"
        '
        'Novembre2
        '
        Me.Novembre2.HeaderText = "Novembre"
        Me.Novembre2.Name = "Novembre2"
        '
        'Dicembre2
        '
        Me.Dicembre2.HeaderText = "Dicembre"
        Me.Dicembre2.Name = "Dicembre2"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbComp2)
        Me.GroupBox3.Controls.Add(Me.cbComp)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.ComputateAll)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txtNumDocRic)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.ComputateT)
        Me.GroupBox3.Controls.Add(Me.NonComputate)
        Me.GroupBox3.Controls.Add(Me.ComputateP)
        Me.GroupBox3.Controls.Add(Me.DaFatture)
        Me.GroupBox3.Controls.Add(Me.txtData2)
        Me.GroupBox3.Controls.Add(Me.txtData1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.cbMandante)
        Me.GroupBox3.Controls.Add(Me.txtIDCli)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtIDMan)
        Me.GroupBox3.Controls.Add(Me.cbCliente)
        Me.GroupBox3.Controls.Add(Me.txtIDAge)
        Me.GroupBox3.Controls.Add(Me.cbAgente)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(110, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1110, 166)
        Me.GroupBox3.TabIndex = 165
        Me.GroupBox3.TabStop = False
        '
        'cbComp2
        '
        Me.cbComp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbComp2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbComp2.FormattingEnabled = True
        Me.cbComp2.Items.AddRange(New Object() {"2024", "2023", "2022", "2021"})
        Me.cbComp2.Location = New System.Drawing.Point(1044, 20)
        Me.cbComp2.Name = "cbComp2"
        Me.cbComp2.Size = New System.Drawing.Size(60, 28)
        Me.cbComp2.TabIndex = 305
        '
        'cbComp
        '
        Me.cbComp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbComp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbComp.FormattingEnabled = True
        Me.cbComp.Items.AddRange(New Object() {"2024", "2023", "2022", "2021"})
        Me.cbComp.Location = New System.Drawing.Point(980, 20)
        Me.cbComp.Name = "cbComp"
        Me.cbComp.Size = New System.Drawing.Size(60, 28)
        Me.cbComp.TabIndex = 304
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(917, 47)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(187, 26)
        Me.Button1.TabIndex = 303
        Me.Button1.Text = "Escludi le computate chiuse"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button2)
        Me.GroupBox6.Controls.Add(Me.Label64)
        Me.GroupBox6.Controls.Add(Me.cmdMesi)
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Controls.Add(Me.CheckBox2)
        Me.GroupBox6.Controls.Add(Me.CheckBox1)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(14, 102)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1088, 53)
        Me.GroupBox6.TabIndex = 302
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Seleziona"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(899, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(183, 26)
        Me.Button2.TabIndex = 304
        Me.Button2.Text = "Escludi le computate chiuse"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(447, 18)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(233, 35)
        Me.Label64.TabIndex = 329
        Me.Label64.Text = "CALENDARIO"
        Me.Label64.Visible = False
        '
        'cmdMesi
        '
        Me.cmdMesi.Image = CType(resources.GetObject("cmdMesi.Image"), System.Drawing.Image)
        Me.cmdMesi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdMesi.Location = New System.Drawing.Point(6, 18)
        Me.cmdMesi.Name = "cmdMesi"
        Me.cmdMesi.Size = New System.Drawing.Size(58, 27)
        Me.cmdMesi.TabIndex = 328
        Me.cmdMesi.Text = "OK"
        Me.cmdMesi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdMesi.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(264, 23)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(136, 24)
        Me.CheckBox3.TabIndex = 316
        Me.CheckBox3.Text = "Sub Agente"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(179, 23)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(96, 24)
        Me.CheckBox2.TabIndex = 315
        Me.CheckBox2.Text = "Agente"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(93, 23)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(103, 24)
        Me.CheckBox1.TabIndex = 314
        Me.CheckBox1.Text = "Agenzia"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComputateAll
        '
        Me.ComputateAll.AutoSize = True
        Me.ComputateAll.Location = New System.Drawing.Point(943, 77)
        Me.ComputateAll.Name = "ComputateAll"
        Me.ComputateAll.Size = New System.Drawing.Size(242, 24)
        Me.ComputateAll.TabIndex = 301
        Me.ComputateAll.Text = "Computate Tutte (P e T)"
        Me.ComputateAll.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Yellow
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(296, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(667, 20)
        Me.Label2.TabIndex = 300
        Me.Label2.Text = "SELEZIONA LA RIGA CHE VUOI COMPUTARE FACENDO DOPPIO CLICK"
        '
        'txtNumDocRic
        '
        Me.txtNumDocRic.Location = New System.Drawing.Point(733, 47)
        Me.txtNumDocRic.Name = "txtNumDocRic"
        Me.txtNumDocRic.Size = New System.Drawing.Size(112, 28)
        Me.txtNumDocRic.TabIndex = 299
        Me.txtNumDocRic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(612, 51)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(160, 20)
        Me.Label17.TabIndex = 298
        Me.Label17.Text = "Num. Documento"
        '
        'ComputateT
        '
        Me.ComputateT.AutoSize = True
        Me.ComputateT.Location = New System.Drawing.Point(834, 77)
        Me.ComputateT.Name = "ComputateT"
        Me.ComputateT.Size = New System.Drawing.Size(161, 24)
        Me.ComputateT.TabIndex = 297
        Me.ComputateT.Text = "Computate (T)"
        Me.ComputateT.UseVisualStyleBackColor = True
        '
        'NonComputate
        '
        Me.NonComputate.AutoSize = True
        Me.NonComputate.Checked = True
        Me.NonComputate.Location = New System.Drawing.Point(529, 77)
        Me.NonComputate.Name = "NonComputate"
        Me.NonComputate.Size = New System.Drawing.Size(175, 24)
        Me.NonComputate.TabIndex = 296
        Me.NonComputate.TabStop = True
        Me.NonComputate.Text = "Non Computate "
        Me.NonComputate.UseVisualStyleBackColor = True
        '
        'ComputateP
        '
        Me.ComputateP.AutoSize = True
        Me.ComputateP.Location = New System.Drawing.Point(647, 77)
        Me.ComputateP.Name = "ComputateP"
        Me.ComputateP.Size = New System.Drawing.Size(279, 24)
        Me.ComputateP.TabIndex = 295
        Me.ComputateP.Text = "Computate parzialmente (P)"
        Me.ComputateP.UseVisualStyleBackColor = True
        '
        'DaFatture
        '
        Me.DaFatture.AutoSize = True
        Me.DaFatture.Location = New System.Drawing.Point(531, 49)
        Me.DaFatture.Name = "DaFatture"
        Me.DaFatture.Size = New System.Drawing.Size(122, 24)
        Me.DaFatture.TabIndex = 294
        Me.DaFatture.Text = "da Fatture"
        Me.DaFatture.UseVisualStyleBackColor = True
        '
        'txtData2
        '
        Me.txtData2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData2.Location = New System.Drawing.Point(865, 20)
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(112, 28)
        Me.txtData2.TabIndex = 293
        '
        'txtData1
        '
        Me.txtData1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData1.Location = New System.Drawing.Point(733, 20)
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(112, 28)
        Me.txtData1.TabIndex = 292
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(534, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(237, 20)
        Me.Label5.TabIndex = 283
        Me.Label5.Text = "Intervallo Data Documenti" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(11, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 20)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Mandante"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(700, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 20)
        Me.Label3.TabIndex = 281
        Me.Label3.Text = "dal"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(848, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 20)
        Me.Label4.TabIndex = 282
        Me.Label4.Text = "al"
        '
        'cbMandante
        '
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.Location = New System.Drawing.Point(79, 20)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(400, 28)
        Me.cbMandante.TabIndex = 2
        '
        'txtIDCli
        '
        Me.txtIDCli.Enabled = False
        Me.txtIDCli.Location = New System.Drawing.Point(481, 47)
        Me.txtIDCli.MaxLength = 2
        Me.txtIDCli.Name = "txtIDCli"
        Me.txtIDCli.ReadOnly = True
        Me.txtIDCli.Size = New System.Drawing.Size(45, 28)
        Me.txtIDCli.TabIndex = 273
        Me.txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 20)
        Me.Label10.TabIndex = 272
        Me.Label10.Text = "Cliente"
        '
        'txtIDMan
        '
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Location = New System.Drawing.Point(481, 20)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.ReadOnly = True
        Me.txtIDMan.Size = New System.Drawing.Size(45, 28)
        Me.txtIDMan.TabIndex = 276
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 20
        Me.cbCliente.Location = New System.Drawing.Point(79, 47)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(400, 28)
        Me.cbCliente.TabIndex = 3
        '
        'txtIDAge
        '
        Me.txtIDAge.Enabled = False
        Me.txtIDAge.Location = New System.Drawing.Point(481, 75)
        Me.txtIDAge.MaxLength = 2
        Me.txtIDAge.Name = "txtIDAge"
        Me.txtIDAge.ReadOnly = True
        Me.txtIDAge.Size = New System.Drawing.Size(45, 28)
        Me.txtIDAge.TabIndex = 275
        Me.txtIDAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbAgente
        '
        Me.cbAgente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgente.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgente.FormattingEnabled = True
        Me.cbAgente.ItemHeight = 20
        Me.cbAgente.Location = New System.Drawing.Point(79, 75)
        Me.cbAgente.Name = "cbAgente"
        Me.cbAgente.Size = New System.Drawing.Size(400, 28)
        Me.cbAgente.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TabIndex = 274
        Me.Label1.Text = "Agente"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 20)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Ricerca per ... "
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.cmdElimina)
        Me.GroupBox2.Controls.Add(Me.cmdRicalcolo)
        Me.GroupBox2.Controls.Add(Me.txtIDFat)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Controls.Add(Me.cmdSalva)
        Me.GroupBox2.Controls.Add(Me.cmdStampa)
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 588)
        Me.GroupBox2.TabIndex = 166
        Me.GroupBox2.TabStop = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Enabled = False
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(8, 135)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 30)
        Me.Button4.TabIndex = 281
        Me.Button4.Text = "Duplica"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(8, 475)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(84, 30)
        Me.Button3.TabIndex = 280
        Me.Button3.Text = "Excel"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'cmdElimina
        '
        Me.cmdElimina.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdElimina.Enabled = False
        Me.cmdElimina.Image = CType(resources.GetObject("cmdElimina.Image"), System.Drawing.Image)
        Me.cmdElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdElimina.Location = New System.Drawing.Point(8, 397)
        Me.cmdElimina.Name = "cmdElimina"
        Me.cmdElimina.Size = New System.Drawing.Size(84, 30)
        Me.cmdElimina.TabIndex = 278
        Me.cmdElimina.Text = "Elimina"
        Me.cmdElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdElimina.UseVisualStyleBackColor = False
        '
        'cmdRicalcolo
        '
        Me.cmdRicalcolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRicalcolo.Enabled = False
        Me.cmdRicalcolo.Image = CType(resources.GetObject("cmdRicalcolo.Image"), System.Drawing.Image)
        Me.cmdRicalcolo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRicalcolo.Location = New System.Drawing.Point(9, 231)
        Me.cmdRicalcolo.Name = "cmdRicalcolo"
        Me.cmdRicalcolo.Size = New System.Drawing.Size(84, 30)
        Me.cmdRicalcolo.TabIndex = 277
        Me.cmdRicalcolo.Text = "Ricalcolo"
        Me.cmdRicalcolo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdRicalcolo.UseVisualStyleBackColor = False
        '
        'txtIDFat
        '
        Me.txtIDFat.Enabled = False
        Me.txtIDFat.Location = New System.Drawing.Point(8, 366)
        Me.txtIDFat.MaxLength = 2
        Me.txtIDFat.Name = "txtIDFat"
        Me.txtIDFat.ReadOnly = True
        Me.txtIDFat.Size = New System.Drawing.Size(84, 28)
        Me.txtIDFat.TabIndex = 276
        Me.txtIDFat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button14.Location = New System.Drawing.Point(8, 330)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(84, 30)
        Me.Button14.TabIndex = 255
        Me.Button14.Text = "Sposta S."
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.UseVisualStyleBackColor = False
        '
        'cmdSalva
        '
        Me.cmdSalva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSalva.Enabled = False
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalva.Location = New System.Drawing.Point(8, 279)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(84, 30)
        Me.cmdSalva.TabIndex = 239
        Me.cmdSalva.Text = "Sposta T."
        Me.cmdSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampa.Enabled = False
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStampa.Location = New System.Drawing.Point(9, 510)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(84, 30)
        Me.cmdStampa.TabIndex = 238
        Me.cmdStampa.Text = "Stampa"
        Me.cmdStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'cmdCerca
        '
        Me.cmdCerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCerca.Image = CType(resources.GetObject("cmdCerca.Image"), System.Drawing.Image)
        Me.cmdCerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCerca.Location = New System.Drawing.Point(10, 18)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(84, 30)
        Me.cmdCerca.TabIndex = 2
        Me.cmdCerca.Text = "Cerca"
        Me.cmdCerca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCerca.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.Image = CType(resources.GetObject("cmdChiudi.Image"), System.Drawing.Image)
        Me.cmdChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdChiudi.Location = New System.Drawing.Point(9, 548)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'frmVelinatura1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1224, 606)
        Me.Controls.Add(Me.Elenco)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVelinatura1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Velinatura Saldo Provvigioni Mensile"
        Me.Elenco.ResumeLayout(False)
        Me.Elenco.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

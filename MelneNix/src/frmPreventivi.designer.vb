Partial Class frmPreventivi
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreventivi))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblCaric1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridListaOrdini = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDOrdine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.statoimg = New System.Windows.Forms.DataGridViewImageColumn()
        Me.lblTot2 = New System.Windows.Forms.Label()
        Me.lblTot1 = New System.Windows.Forms.Label()
        Me.NB = New System.Windows.Forms.Label()
        Me.cmdEvadi = New System.Windows.Forms.Button()
        Me.Trasporti = New System.Windows.Forms.Button()
        Me.Destinazioni = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.RadioDataEva = New System.Windows.Forms.RadioButton()
        Me.RadioDataOrd = New System.Windows.Forms.RadioButton()
        Me.DateAl = New System.Windows.Forms.DateTimePicker()
        Me.DateDal = New System.Windows.Forms.DateTimePicker()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.cbAge = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbCli = New System.Windows.Forms.ComboBox()
        Me.cbMan = New System.Windows.Forms.ComboBox()
        Me.cmdStampaE = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtCerca2 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.txtNum = New System.Windows.Forms.TextBox()
        Me.cmdTrasforma = New System.Windows.Forms.Button()
        Me.cmdNuovoOrd = New System.Windows.Forms.Button()
        Me.pgSending = New System.Windows.Forms.ProgressBar()
        Me.sbStatus = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdInvia = New System.Windows.Forms.Button()
        Me.cmdEliminaOrdine = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.cmdSalvaOrdine = New System.Windows.Forms.Button()
        Me.cmdModificaOrdine = New System.Windows.Forms.Button()
        Me.Ordine = New System.Windows.Forms.GroupBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtIDSped = New System.Windows.Forms.TextBox()
        Me.txtIDPag = New System.Windows.Forms.TextBox()
        Me.txtIDAge = New System.Windows.Forms.TextBox()
        Me.txtIDCli = New System.Windows.Forms.TextBox()
        Me.txtIDMan = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.ButtonChiudiGrid = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtPercSc = New System.Windows.Forms.TextBox()
        Me.txtIvaTrasp = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTotTotale = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTotTrasporto = New System.Windows.Forms.TextBox()
        Me.txtTotImposte = New System.Windows.Forms.TextBox()
        Me.txtTotSconto = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTotIva = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTotImponibile = New System.Windows.Forms.TextBox()
        Me.txtTotNr = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IDMag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Molt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DettOrdine = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Molt2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Iva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzNetto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtIDDVett = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtIDDest = New System.Windows.Forms.TextBox()
        Me.lblNumRigheOrdine = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSconto = New System.Windows.Forms.TextBox()
        Me.txtNoteOrd = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cbSpedizione = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtNumOrdMand = New System.Windows.Forms.TextBox()
        Me.lblGG = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtPrzNetto = New System.Windows.Forms.TextBox()
        Me.CheckConfezione = New System.Windows.Forms.CheckBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtMolt = New System.Windows.Forms.TextBox()
        Me.cmdPrezziNetti = New System.Windows.Forms.Button()
        Me.cmdPortoFranco = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbListino = New System.Windows.Forms.ComboBox()
        Me.CheckMoltiplicatore = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.optOmaggio = New System.Windows.Forms.RadioButton()
        Me.optScontoM = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtIDRiga = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtCF = New System.Windows.Forms.TextBox()
        Me.cmdIns = New System.Windows.Forms.Button()
        Me.txtPercAg1 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtQnt = New System.Windows.Forms.TextBox()
        Me.txtNR = New System.Windows.Forms.TextBox()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdCan = New System.Windows.Forms.Button()
        Me.txtPercAz = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtPercAg = New System.Windows.Forms.TextBox()
        Me.txtDesArticolo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.cbUM = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtPercIva = New System.Windows.Forms.TextBox()
        Me.txtPrezzo = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtSc1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtSc2 = New System.Windows.Forms.TextBox()
        Me.txtSc3 = New System.Windows.Forms.TextBox()
        Me.txtSc4 = New System.Windows.Forms.TextBox()
        Me.txtNoteR = New System.Windows.Forms.TextBox()
        Me.txtSc5 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.opt6 = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.opt4 = New System.Windows.Forms.RadioButton()
        Me.opt5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.opt3 = New System.Windows.Forms.RadioButton()
        Me.opt2 = New System.Windows.Forms.RadioButton()
        Me.opt1 = New System.Windows.Forms.RadioButton()
        Me.lblCaric = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtDataEva = New System.Windows.Forms.TextBox()
        Me.cbCliente = New System.Windows.Forms.ComboBox()
        Me.cbMandante = New System.Windows.Forms.ComboBox()
        Me.txtEmailAgente = New System.Windows.Forms.TextBox()
        Me.txtEmailCliente = New System.Windows.Forms.TextBox()
        Me.txtEmailMandante = New System.Windows.Forms.TextBox()
        Me.cbAgente = New System.Windows.Forms.ComboBox()
        Me.cbPagamento = New System.Windows.Forms.ComboBox()
        Me.txtNumOrd = New System.Windows.Forms.TextBox()
        Me.txtDataOrd = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridListaOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Ordine.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DettOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblCaric1)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox3.Controls.Add(Me.RadioDataEva)
        Me.GroupBox3.Controls.Add(Me.RadioDataOrd)
        Me.GroupBox3.Controls.Add(Me.DateAl)
        Me.GroupBox3.Controls.Add(Me.DateDal)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.cbAge)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.cbCli)
        Me.GroupBox3.Controls.Add(Me.cbMan)
        Me.GroupBox3.Controls.Add(Me.cmdStampaE)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.txtCerca2)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Location = New System.Drawing.Point(1023, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1205, 101)
        Me.GroupBox3.TabIndex = 160
        Me.GroupBox3.TabStop = False
        '
        'lblCaric1
        '
        Me.lblCaric1.AutoSize = True
        Me.lblCaric1.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric1.Location = New System.Drawing.Point(520, 23)
        Me.lblCaric1.Name = "lblCaric1"
        Me.lblCaric1.Size = New System.Drawing.Size(170, 13)
        Me.lblCaric1.TabIndex = 223
        Me.lblCaric1.Text = "Caricamento dati in corso ..."
        Me.lblCaric1.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Ricerca per ... "
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.GridListaOrdini)
        Me.GroupBox2.Controls.Add(Me.lblTot2)
        Me.GroupBox2.Controls.Add(Me.lblTot1)
        Me.GroupBox2.Controls.Add(Me.NB)
        Me.GroupBox2.Controls.Add(Me.cmdEvadi)
        Me.GroupBox2.Controls.Add(Me.Trasporti)
        Me.GroupBox2.Controls.Add(Me.Destinazioni)
        Me.GroupBox2.Location = New System.Drawing.Point(53, 51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1205, 495)
        Me.GroupBox2.TabIndex = 162
        Me.GroupBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.ErrorImage = CType(resources.GetObject("PictureBox3.ErrorImage"), System.Drawing.Image)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.InitialImage = CType(resources.GetObject("PictureBox3.InitialImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(852, 13)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(23, 22)
        Me.PictureBox3.TabIndex = 247
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Clicca per leggere le Info")
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(940, 18)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(68, 13)
        Me.Label51.TabIndex = 246
        Me.Label51.Text = "Preventivo"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(915, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox2.TabIndex = 245
        Me.PictureBox2.TabStop = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(1051, 18)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(130, 13)
        Me.Label50.TabIndex = 244
        Me.Label50.Text = "Trasformato in ordine"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1026, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox1.TabIndex = 243
        Me.PictureBox1.TabStop = False
        '
        'GridListaOrdini
        '
        Me.GridListaOrdini.AllowUserToAddRows = False
        Me.GridListaOrdini.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridListaOrdini.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GridListaOrdini.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridListaOrdini.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridListaOrdini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridListaOrdini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.NumOrd, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.Cliente, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn16, Me.IDOrdine, Me.Stato, Me.statoimg})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridListaOrdini.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridListaOrdini.Location = New System.Drawing.Point(24, 42)
        Me.GridListaOrdini.MultiSelect = False
        Me.GridListaOrdini.Name = "GridListaOrdini"
        Me.GridListaOrdini.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridListaOrdini.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridListaOrdini.RowHeadersWidth = 5
        Me.GridListaOrdini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridListaOrdini.Size = New System.Drawing.Size(1175, 449)
        Me.GridListaOrdini.TabIndex = 43
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'NumOrd
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumOrd.DefaultCellStyle = DataGridViewCellStyle5
        Me.NumOrd.HeaderText = "Num.Prev."
        Me.NumOrd.Name = "NumOrd"
        Me.NumOrd.ReadOnly = True
        Me.NumOrd.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn10.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Ord."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Eva."
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn12.HeaderText = "Mandante"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.Width = 220
        '
        'Cliente
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Cliente.DefaultCellStyle = DataGridViewCellStyle9
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.ReadOnly = True
        Me.Cliente.Width = 275
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn13.HeaderText = "Totale Merce"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 90
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn14.HeaderText = "Imponibile"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 95
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn16.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 293
        '
        'IDOrdine
        '
        Me.IDOrdine.HeaderText = "IDOrdine"
        Me.IDOrdine.Name = "IDOrdine"
        Me.IDOrdine.ReadOnly = True
        Me.IDOrdine.Visible = False
        '
        'Stato
        '
        Me.Stato.HeaderText = "st"
        Me.Stato.Name = "Stato"
        Me.Stato.ReadOnly = True
        Me.Stato.Visible = False
        '
        'statoimg
        '
        Me.statoimg.HeaderText = ""
        Me.statoimg.Name = "statoimg"
        Me.statoimg.ReadOnly = True
        Me.statoimg.Width = 40
        '
        'lblTot2
        '
        Me.lblTot2.AutoSize = True
        Me.lblTot2.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot2.Location = New System.Drawing.Point(400, 15)
        Me.lblTot2.Name = "lblTot2"
        Me.lblTot2.Size = New System.Drawing.Size(52, 13)
        Me.lblTot2.TabIndex = 173
        Me.lblTot2.Text = "lblTot2"
        '
        'lblTot1
        '
        Me.lblTot1.AutoSize = True
        Me.lblTot1.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot1.Location = New System.Drawing.Point(190, 15)
        Me.lblTot1.Name = "lblTot1"
        Me.lblTot1.Size = New System.Drawing.Size(52, 13)
        Me.lblTot1.TabIndex = 172
        Me.lblTot1.Text = "lblTot1"
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.BackColor = System.Drawing.Color.Yellow
        Me.NB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Location = New System.Drawing.Point(11, 15)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(122, 13)
        Me.NB.TabIndex = 74
        Me.NB.Text = "Numero Preventivi: "
        Me.NB.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdEvadi
        '
        Me.cmdEvadi.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmdEvadi.Enabled = False
        Me.cmdEvadi.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEvadi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdEvadi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEvadi.Location = New System.Drawing.Point(38, 323)
        Me.cmdEvadi.Name = "cmdEvadi"
        Me.cmdEvadi.Size = New System.Drawing.Size(80, 40)
        Me.cmdEvadi.TabIndex = 242
        Me.cmdEvadi.Text = "Evadi"
        Me.cmdEvadi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEvadi.UseVisualStyleBackColor = False
        Me.cmdEvadi.Visible = False
        '
        'Trasporti
        '
        Me.Trasporti.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Trasporti.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Trasporti.Location = New System.Drawing.Point(38, 369)
        Me.Trasporti.Name = "Trasporti"
        Me.Trasporti.Size = New System.Drawing.Size(80, 40)
        Me.Trasporti.TabIndex = 238
        Me.Trasporti.Text = "Trasporti"
        Me.Trasporti.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Trasporti.UseVisualStyleBackColor = False
        Me.Trasporti.Visible = False
        '
        'Destinazioni
        '
        Me.Destinazioni.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Destinazioni.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Destinazioni.Location = New System.Drawing.Point(38, 277)
        Me.Destinazioni.Name = "Destinazioni"
        Me.Destinazioni.Size = New System.Drawing.Size(80, 40)
        Me.Destinazioni.TabIndex = 239
        Me.Destinazioni.Text = "Desti.ni"
        Me.Destinazioni.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Destinazioni.UseVisualStyleBackColor = False
        Me.Destinazioni.Visible = False
        '
        'Button8
        '
        Me.Button8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button8.Location = New System.Drawing.Point(886, 9)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(80, 40)
        Me.Button8.TabIndex = 171
        Me.Button8.Text = "Apri"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button8.UseVisualStyleBackColor = False
        '
        'RadioDataEva
        '
        Me.RadioDataEva.AutoSize = True
        Me.RadioDataEva.Location = New System.Drawing.Point(881, 74)
        Me.RadioDataEva.Name = "RadioDataEva"
        Me.RadioDataEva.Size = New System.Drawing.Size(107, 17)
        Me.RadioDataEva.TabIndex = 170
        Me.RadioDataEva.Text = "Data Evasione"
        Me.RadioDataEva.UseVisualStyleBackColor = True
        '
        'RadioDataOrd
        '
        Me.RadioDataOrd.AutoSize = True
        Me.RadioDataOrd.Checked = True
        Me.RadioDataOrd.Location = New System.Drawing.Point(781, 74)
        Me.RadioDataOrd.Name = "RadioDataOrd"
        Me.RadioDataOrd.Size = New System.Drawing.Size(94, 17)
        Me.RadioDataOrd.TabIndex = 169
        Me.RadioDataOrd.TabStop = True
        Me.RadioDataOrd.Text = "Data Ordine"
        Me.RadioDataOrd.UseVisualStyleBackColor = False
        '
        'DateAl
        '
        Me.DateAl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateAl.Location = New System.Drawing.Point(664, 72)
        Me.DateAl.Name = "DateAl"
        Me.DateAl.Size = New System.Drawing.Size(110, 21)
        Me.DateAl.TabIndex = 168
        '
        'DateDal
        '
        Me.DateDal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateDal.Location = New System.Drawing.Point(523, 72)
        Me.DateDal.Name = "DateDal"
        Me.DateDal.Size = New System.Drawing.Size(110, 21)
        Me.DateDal.TabIndex = 167
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(807, 9)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 40)
        Me.Button4.TabIndex = 166
        Me.Button4.Text = "Cerca"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = False
        '
        'cbAge
        '
        Me.cbAge.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAge.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAge.FormattingEnabled = True
        Me.cbAge.Location = New System.Drawing.Point(72, 72)
        Me.cbAge.Name = "cbAge"
        Me.cbAge.Size = New System.Drawing.Size(380, 21)
        Me.cbAge.TabIndex = 165
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 164
        Me.Label6.Text = "Agente"
        '
        'cbCli
        '
        Me.cbCli.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCli.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCli.FormattingEnabled = True
        Me.cbCli.Location = New System.Drawing.Point(72, 46)
        Me.cbCli.Name = "cbCli"
        Me.cbCli.Size = New System.Drawing.Size(380, 21)
        Me.cbCli.TabIndex = 163
        '
        'cbMan
        '
        Me.cbMan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMan.FormattingEnabled = True
        Me.cbMan.Location = New System.Drawing.Point(72, 20)
        Me.cbMan.Name = "cbMan"
        Me.cbMan.Size = New System.Drawing.Size(380, 21)
        Me.cbMan.TabIndex = 162
        '
        'cmdStampaE
        '
        Me.cmdStampaE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStampaE.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdStampaE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdStampaE.Image = CType(resources.GetObject("cmdStampaE.Image"), System.Drawing.Image)
        Me.cmdStampaE.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdStampaE.Location = New System.Drawing.Point(1044, 9)
        Me.cmdStampaE.Name = "cmdStampaE"
        Me.cmdStampaE.Size = New System.Drawing.Size(80, 40)
        Me.cmdStampaE.TabIndex = 161
        Me.cmdStampaE.Text = "Stampa"
        Me.cmdStampaE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdStampaE.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.Location = New System.Drawing.Point(965, 9)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(80, 40)
        Me.Button6.TabIndex = 159
        Me.Button6.Text = "Nuovo"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(1123, 9)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 40)
        Me.Button3.TabIndex = 160
        Me.Button3.Text = "Chiudi "
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(640, 76)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(18, 13)
        Me.Label33.TabIndex = 84
        Me.Label33.Text = "Al"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(490, 76)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 13)
        Me.Label32.TabIndex = 82
        Me.Label32.Text = "Dal"
        '
        'txtCerca2
        '
        Me.txtCerca2.Location = New System.Drawing.Point(523, 46)
        Me.txtCerca2.MaxLength = 6
        Me.txtCerca2.Name = "txtCerca2"
        Me.txtCerca2.Size = New System.Drawing.Size(110, 21)
        Me.txtCerca2.TabIndex = 81
        Me.txtCerca2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(466, 50)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(52, 13)
        Me.Label31.TabIndex = 80
        Me.Label31.Text = "Numero"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(15, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 13)
        Me.Label24.TabIndex = 77
        Me.Label24.Text = "Cliente"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 13)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Mandante"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.txtNum)
        Me.GroupBox1.Controls.Add(Me.cmdTrasforma)
        Me.GroupBox1.Controls.Add(Me.cmdNuovoOrd)
        Me.GroupBox1.Controls.Add(Me.pgSending)
        Me.GroupBox1.Controls.Add(Me.sbStatus)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.cmdPDF)
        Me.GroupBox1.Controls.Add(Me.cmdStampa)
        Me.GroupBox1.Controls.Add(Me.cmdInvia)
        Me.GroupBox1.Controls.Add(Me.cmdEliminaOrdine)
        Me.GroupBox1.Controls.Add(Me.Button23)
        Me.GroupBox1.Controls.Add(Me.cmdSalvaOrdine)
        Me.GroupBox1.Controls.Add(Me.cmdModificaOrdine)
        Me.GroupBox1.Location = New System.Drawing.Point(5, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1205, 53)
        Me.GroupBox1.TabIndex = 210
        Me.GroupBox1.TabStop = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(195, 10)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(110, 40)
        Me.Button10.TabIndex = 247
        Me.Button10.Text = "Destinazioni"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(84, 10)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(110, 40)
        Me.Button11.TabIndex = 246
        Me.Button11.Text = "Trasporti"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.UseVisualStyleBackColor = False
        '
        'txtNum
        '
        Me.txtNum.Enabled = False
        Me.txtNum.Location = New System.Drawing.Point(604, 22)
        Me.txtNum.MaxLength = 10
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(54, 21)
        Me.txtNum.TabIndex = 245
        Me.txtNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNum.Visible = False
        '
        'cmdTrasforma
        '
        Me.cmdTrasforma.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmdTrasforma.Enabled = False
        Me.cmdTrasforma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrasforma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdTrasforma.Image = CType(resources.GetObject("cmdTrasforma.Image"), System.Drawing.Image)
        Me.cmdTrasforma.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdTrasforma.Location = New System.Drawing.Point(664, 10)
        Me.cmdTrasforma.Name = "cmdTrasforma"
        Me.cmdTrasforma.Size = New System.Drawing.Size(98, 40)
        Me.cmdTrasforma.TabIndex = 244
        Me.cmdTrasforma.Text = "Trasforma"
        Me.cmdTrasforma.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdTrasforma, "Trasforma il preventivo presente in ordine")
        Me.cmdTrasforma.UseVisualStyleBackColor = False
        '
        'cmdNuovoOrd
        '
        Me.cmdNuovoOrd.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmdNuovoOrd.Enabled = False
        Me.cmdNuovoOrd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuovoOrd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdNuovoOrd.Image = CType(resources.GetObject("cmdNuovoOrd.Image"), System.Drawing.Image)
        Me.cmdNuovoOrd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdNuovoOrd.Location = New System.Drawing.Point(804, 10)
        Me.cmdNuovoOrd.Name = "cmdNuovoOrd"
        Me.cmdNuovoOrd.Size = New System.Drawing.Size(80, 40)
        Me.cmdNuovoOrd.TabIndex = 243
        Me.cmdNuovoOrd.Text = "Nuovo"
        Me.cmdNuovoOrd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdNuovoOrd.UseVisualStyleBackColor = False
        '
        'pgSending
        '
        Me.pgSending.ForeColor = System.Drawing.Color.Yellow
        Me.pgSending.Location = New System.Drawing.Point(142, 32)
        Me.pgSending.Name = "pgSending"
        Me.pgSending.Size = New System.Drawing.Size(139, 18)
        Me.pgSending.TabIndex = 241
        Me.pgSending.Visible = False
        '
        'sbStatus
        '
        Me.sbStatus.AutoSize = True
        Me.sbStatus.BackColor = System.Drawing.Color.Yellow
        Me.sbStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sbStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbStatus.ForeColor = System.Drawing.Color.Blue
        Me.sbStatus.Location = New System.Drawing.Point(142, 12)
        Me.sbStatus.Name = "sbStatus"
        Me.sbStatus.Size = New System.Drawing.Size(91, 18)
        Me.sbStatus.TabIndex = 240
        Me.sbStatus.Text = "In attesa ..."
        Me.sbStatus.Visible = False
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(4, 10)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 40)
        Me.Button7.TabIndex = 167
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button7, "Visualizza i Totali del preventivo")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'cmdPDF
        '
        Me.cmdPDF.Image = CType(resources.GetObject("cmdPDF.Image"), System.Drawing.Image)
        Me.cmdPDF.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdPDF.Location = New System.Drawing.Point(358, 12)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.Size = New System.Drawing.Size(40, 40)
        Me.cmdPDF.TabIndex = 166
        Me.cmdPDF.Text = "Crea Pdf"
        Me.cmdPDF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdPDF.UseVisualStyleBackColor = True
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdStampa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdStampa.Location = New System.Drawing.Point(438, 12)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(40, 40)
        Me.cmdStampa.TabIndex = 164
        Me.cmdStampa.Text = "Stampa"
        Me.cmdStampa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'cmdInvia
        '
        Me.cmdInvia.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdInvia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInvia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdInvia.Image = CType(resources.GetObject("cmdInvia.Image"), System.Drawing.Image)
        Me.cmdInvia.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdInvia.Location = New System.Drawing.Point(518, 12)
        Me.cmdInvia.Name = "cmdInvia"
        Me.cmdInvia.Size = New System.Drawing.Size(80, 40)
        Me.cmdInvia.TabIndex = 165
        Me.cmdInvia.Text = "Invia"
        Me.cmdInvia.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdInvia.UseVisualStyleBackColor = False
        '
        'cmdEliminaOrdine
        '
        Me.cmdEliminaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdEliminaOrdine.Enabled = False
        Me.cmdEliminaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdEliminaOrdine.Image = CType(resources.GetObject("cmdEliminaOrdine.Image"), System.Drawing.Image)
        Me.cmdEliminaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEliminaOrdine.Location = New System.Drawing.Point(1043, 10)
        Me.cmdEliminaOrdine.Name = "cmdEliminaOrdine"
        Me.cmdEliminaOrdine.Size = New System.Drawing.Size(80, 40)
        Me.cmdEliminaOrdine.TabIndex = 162
        Me.cmdEliminaOrdine.Text = "Elimina"
        Me.cmdEliminaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEliminaOrdine.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button23.Image = CType(resources.GetObject("Button23.Image"), System.Drawing.Image)
        Me.Button23.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button23.Location = New System.Drawing.Point(1123, 10)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(80, 40)
        Me.Button23.TabIndex = 11
        Me.Button23.Text = "Chiudi"
        Me.Button23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button23.UseVisualStyleBackColor = False
        '
        'cmdSalvaOrdine
        '
        Me.cmdSalvaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdSalvaOrdine.Enabled = False
        Me.cmdSalvaOrdine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalvaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSalvaOrdine.Image = CType(resources.GetObject("cmdSalvaOrdine.Image"), System.Drawing.Image)
        Me.cmdSalvaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvaOrdine.Location = New System.Drawing.Point(883, 10)
        Me.cmdSalvaOrdine.Name = "cmdSalvaOrdine"
        Me.cmdSalvaOrdine.Size = New System.Drawing.Size(80, 40)
        Me.cmdSalvaOrdine.TabIndex = 10
        Me.cmdSalvaOrdine.Text = "Salva"
        Me.cmdSalvaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvaOrdine.UseVisualStyleBackColor = False
        '
        'cmdModificaOrdine
        '
        Me.cmdModificaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdModificaOrdine.Enabled = False
        Me.cmdModificaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdModificaOrdine.Image = CType(resources.GetObject("cmdModificaOrdine.Image"), System.Drawing.Image)
        Me.cmdModificaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdModificaOrdine.Location = New System.Drawing.Point(963, 10)
        Me.cmdModificaOrdine.Name = "cmdModificaOrdine"
        Me.cmdModificaOrdine.Size = New System.Drawing.Size(80, 40)
        Me.cmdModificaOrdine.TabIndex = 163
        Me.cmdModificaOrdine.Text = "Modifica"
        Me.cmdModificaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdModificaOrdine.UseVisualStyleBackColor = False
        '
        'Ordine
        '
        Me.Ordine.Controls.Add(Me.Label62)
        Me.Ordine.Controls.Add(Me.Label61)
        Me.Ordine.Controls.Add(Me.Label60)
        Me.Ordine.Controls.Add(Me.txtIDSped)
        Me.Ordine.Controls.Add(Me.txtIDPag)
        Me.Ordine.Controls.Add(Me.txtIDAge)
        Me.Ordine.Controls.Add(Me.txtIDCli)
        Me.Ordine.Controls.Add(Me.txtIDMan)
        Me.Ordine.Controls.Add(Me.GroupBox4)
        Me.Ordine.Controls.Add(Me.Label49)
        Me.Ordine.Controls.Add(Me.cbSpedizione)
        Me.Ordine.Controls.Add(Me.Label21)
        Me.Ordine.Controls.Add(Me.txtNumOrdMand)
        Me.Ordine.Controls.Add(Me.lblGG)
        Me.Ordine.Controls.Add(Me.GroupBox8)
        Me.Ordine.Controls.Add(Me.GroupBox6)
        Me.Ordine.Controls.Add(Me.GroupBox5)
        Me.Ordine.Controls.Add(Me.lblCaric)
        Me.Ordine.Controls.Add(Me.Label1)
        Me.Ordine.Controls.Add(Me.Label41)
        Me.Ordine.Controls.Add(Me.txtDataEva)
        Me.Ordine.Controls.Add(Me.cbCliente)
        Me.Ordine.Controls.Add(Me.cbMandante)
        Me.Ordine.Controls.Add(Me.txtEmailAgente)
        Me.Ordine.Controls.Add(Me.txtEmailCliente)
        Me.Ordine.Controls.Add(Me.txtEmailMandante)
        Me.Ordine.Controls.Add(Me.cbAgente)
        Me.Ordine.Controls.Add(Me.cbPagamento)
        Me.Ordine.Controls.Add(Me.txtNumOrd)
        Me.Ordine.Controls.Add(Me.txtDataOrd)
        Me.Ordine.Controls.Add(Me.Label43)
        Me.Ordine.Controls.Add(Me.Label44)
        Me.Ordine.Controls.Add(Me.Label45)
        Me.Ordine.Controls.Add(Me.Label46)
        Me.Ordine.Controls.Add(Me.Label47)
        Me.Ordine.Location = New System.Drawing.Point(6, 50)
        Me.Ordine.Name = "Ordine"
        Me.Ordine.Size = New System.Drawing.Size(1205, 552)
        Me.Ordine.TabIndex = 0
        Me.Ordine.TabStop = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Gray
        Me.Label62.Location = New System.Drawing.Point(636, 74)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(43, 13)
        Me.Label62.TabIndex = 267
        Me.Label62.Text = "e-mail"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Gray
        Me.Label61.Location = New System.Drawing.Point(636, 46)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(43, 13)
        Me.Label61.TabIndex = 266
        Me.Label61.Text = "e-mail"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Gray
        Me.Label60.Location = New System.Drawing.Point(636, 18)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(43, 13)
        Me.Label60.TabIndex = 265
        Me.Label60.Text = "e-mail"
        '
        'txtIDSped
        '
        Me.txtIDSped.Enabled = False
        Me.txtIDSped.Location = New System.Drawing.Point(566, 125)
        Me.txtIDSped.MaxLength = 2
        Me.txtIDSped.Name = "txtIDSped"
        Me.txtIDSped.ReadOnly = True
        Me.txtIDSped.Size = New System.Drawing.Size(45, 21)
        Me.txtIDSped.TabIndex = 240
        Me.txtIDSped.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDSped.Visible = False
        '
        'txtIDPag
        '
        Me.txtIDPag.Enabled = False
        Me.txtIDPag.Location = New System.Drawing.Point(566, 99)
        Me.txtIDPag.MaxLength = 2
        Me.txtIDPag.Name = "txtIDPag"
        Me.txtIDPag.ReadOnly = True
        Me.txtIDPag.Size = New System.Drawing.Size(45, 21)
        Me.txtIDPag.TabIndex = 204
        Me.txtIDPag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDPag.Visible = False
        '
        'txtIDAge
        '
        Me.txtIDAge.Enabled = False
        Me.txtIDAge.Location = New System.Drawing.Point(566, 70)
        Me.txtIDAge.MaxLength = 2
        Me.txtIDAge.Name = "txtIDAge"
        Me.txtIDAge.ReadOnly = True
        Me.txtIDAge.Size = New System.Drawing.Size(45, 21)
        Me.txtIDAge.TabIndex = 175
        Me.txtIDAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDAge.Visible = False
        '
        'txtIDCli
        '
        Me.txtIDCli.Enabled = False
        Me.txtIDCli.Location = New System.Drawing.Point(566, 42)
        Me.txtIDCli.MaxLength = 2
        Me.txtIDCli.Name = "txtIDCli"
        Me.txtIDCli.ReadOnly = True
        Me.txtIDCli.Size = New System.Drawing.Size(45, 21)
        Me.txtIDCli.TabIndex = 174
        Me.txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDCli.Visible = False
        '
        'txtIDMan
        '
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Location = New System.Drawing.Point(566, 14)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.ReadOnly = True
        Me.txtIDMan.Size = New System.Drawing.Size(45, 21)
        Me.txtIDMan.TabIndex = 5
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDMan.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox5)
        Me.GroupBox4.Controls.Add(Me.ButtonChiudiGrid)
        Me.GroupBox4.Controls.Add(Me.GroupBox7)
        Me.GroupBox4.Controls.Add(Me.DataGridView1)
        Me.GroupBox4.Controls.Add(Me.DettOrdine)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.txtIDDVett)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtIDDest)
        Me.GroupBox4.Controls.Add(Me.lblNumRigheOrdine)
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Controls.Add(Me.RadioButton6)
        Me.GroupBox4.Controls.Add(Me.RadioButton5)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.txtSconto)
        Me.GroupBox4.Controls.Add(Me.txtNoteOrd)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 282)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1187, 262)
        Me.GroupBox4.TabIndex = 221
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Dettaglio Preventivo"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(132, -2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox5.TabIndex = 251
        Me.PictureBox5.TabStop = False
        '
        'ButtonChiudiGrid
        '
        Me.ButtonChiudiGrid.BackColor = System.Drawing.Color.Red
        Me.ButtonChiudiGrid.ForeColor = System.Drawing.Color.White
        Me.ButtonChiudiGrid.Location = New System.Drawing.Point(789, 15)
        Me.ButtonChiudiGrid.Name = "ButtonChiudiGrid"
        Me.ButtonChiudiGrid.Size = New System.Drawing.Size(20, 22)
        Me.ButtonChiudiGrid.TabIndex = 248
        Me.ButtonChiudiGrid.Text = "X"
        Me.ButtonChiudiGrid.UseVisualStyleBackColor = False
        Me.ButtonChiudiGrid.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtPercSc)
        Me.GroupBox7.Controls.Add(Me.txtIvaTrasp)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.txtTotTotale)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.txtTotTrasporto)
        Me.GroupBox7.Controls.Add(Me.txtTotImposte)
        Me.GroupBox7.Controls.Add(Me.txtTotSconto)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.txtTotIva)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.txtTotImponibile)
        Me.GroupBox7.Controls.Add(Me.txtTotNr)
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(4, 131)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1180, 45)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Visible = False
        '
        'txtPercSc
        '
        Me.txtPercSc.BackColor = System.Drawing.SystemColors.Control
        Me.txtPercSc.Location = New System.Drawing.Point(623, 16)
        Me.txtPercSc.Name = "txtPercSc"
        Me.txtPercSc.Size = New System.Drawing.Size(38, 21)
        Me.txtPercSc.TabIndex = 237
        Me.txtPercSc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIvaTrasp
        '
        Me.txtIvaTrasp.BackColor = System.Drawing.SystemColors.Control
        Me.txtIvaTrasp.Location = New System.Drawing.Point(463, 16)
        Me.txtIvaTrasp.Name = "txtIvaTrasp"
        Me.txtIvaTrasp.Size = New System.Drawing.Size(23, 21)
        Me.txtIvaTrasp.TabIndex = 236
        Me.txtIvaTrasp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(8, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 235
        Me.Label15.Text = "TOTALI"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1003, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "TOTALE"
        '
        'txtTotTotale
        '
        Me.txtTotTotale.Location = New System.Drawing.Point(1064, 16)
        Me.txtTotTotale.Name = "txtTotTotale"
        Me.txtTotTotale.ReadOnly = True
        Me.txtTotTotale.Size = New System.Drawing.Size(110, 21)
        Me.txtTotTotale.TabIndex = 8
        Me.txtTotTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(492, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "SCONTO"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(307, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "TRASPORTO"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(93, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "ACCISE/IMPOSTE"
        '
        'txtTotTrasporto
        '
        Me.txtTotTrasporto.Location = New System.Drawing.Point(391, 16)
        Me.txtTotTrasporto.Name = "txtTotTrasporto"
        Me.txtTotTrasporto.ReadOnly = True
        Me.txtTotTrasporto.Size = New System.Drawing.Size(71, 21)
        Me.txtTotTrasporto.TabIndex = 2
        Me.txtTotTrasporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotImposte
        '
        Me.txtTotImposte.Location = New System.Drawing.Point(213, 16)
        Me.txtTotImposte.Name = "txtTotImposte"
        Me.txtTotImposte.ReadOnly = True
        Me.txtTotImposte.Size = New System.Drawing.Size(90, 21)
        Me.txtTotImposte.TabIndex = 1
        Me.txtTotImposte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotSconto
        '
        Me.txtTotSconto.Location = New System.Drawing.Point(550, 16)
        Me.txtTotSconto.Name = "txtTotSconto"
        Me.txtTotSconto.ReadOnly = True
        Me.txtTotSconto.Size = New System.Drawing.Size(71, 21)
        Me.txtTotSconto.TabIndex = 3
        Me.txtTotSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(867, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "IVA"
        '
        'txtTotIva
        '
        Me.txtTotIva.Location = New System.Drawing.Point(900, 16)
        Me.txtTotIva.Name = "txtTotIva"
        Me.txtTotIva.ReadOnly = True
        Me.txtTotIva.Size = New System.Drawing.Size(100, 21)
        Me.txtTotIva.TabIndex = 7
        Me.txtTotIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(668, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "IMPONIBILE"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "NR"
        '
        'txtTotImponibile
        '
        Me.txtTotImponibile.Location = New System.Drawing.Point(756, 16)
        Me.txtTotImponibile.Name = "txtTotImponibile"
        Me.txtTotImponibile.ReadOnly = True
        Me.txtTotImponibile.Size = New System.Drawing.Size(105, 21)
        Me.txtTotImponibile.TabIndex = 6
        Me.txtTotImponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotNr
        '
        Me.txtTotNr.Location = New System.Drawing.Point(32, 16)
        Me.txtTotNr.Name = "txtTotNr"
        Me.txtTotNr.ReadOnly = True
        Me.txtTotNr.Size = New System.Drawing.Size(56, 21)
        Me.txtTotNr.TabIndex = 0
        Me.txtTotNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDMag, Me.CodiceArt, Me.DesArt, Me.UM, Me.Molt, Me.CF, Me.PrezzoUnit, Me.PercIva})
        Me.DataGridView1.Location = New System.Drawing.Point(4, 17)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(805, 135)
        Me.DataGridView1.TabIndex = 223
        Me.DataGridView1.Visible = False
        '
        'IDMag
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IDMag.DefaultCellStyle = DataGridViewCellStyle14
        Me.IDMag.HeaderText = "IDMag"
        Me.IDMag.Name = "IDMag"
        Me.IDMag.ReadOnly = True
        Me.IDMag.Visible = False
        '
        'CodiceArt
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodiceArt.DefaultCellStyle = DataGridViewCellStyle15
        Me.CodiceArt.HeaderText = "CodiceArt"
        Me.CodiceArt.Name = "CodiceArt"
        Me.CodiceArt.ReadOnly = True
        Me.CodiceArt.Width = 150
        '
        'DesArt
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DesArt.DefaultCellStyle = DataGridViewCellStyle16
        Me.DesArt.HeaderText = "DesArt"
        Me.DesArt.Name = "DesArt"
        Me.DesArt.ReadOnly = True
        Me.DesArt.Width = 350
        '
        'UM
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UM.DefaultCellStyle = DataGridViewCellStyle17
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        Me.UM.Width = 30
        '
        'Molt
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Molt.DefaultCellStyle = DataGridViewCellStyle18
        Me.Molt.HeaderText = "MOLT"
        Me.Molt.Name = "Molt"
        Me.Molt.ReadOnly = True
        Me.Molt.Visible = False
        Me.Molt.Width = 40
        '
        'CF
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CF.DefaultCellStyle = DataGridViewCellStyle19
        Me.CF.HeaderText = "CF"
        Me.CF.Name = "CF"
        Me.CF.ReadOnly = True
        Me.CF.Width = 40
        '
        'PrezzoUnit
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrezzoUnit.DefaultCellStyle = DataGridViewCellStyle20
        Me.PrezzoUnit.HeaderText = "PrezzoUnit"
        Me.PrezzoUnit.Name = "PrezzoUnit"
        Me.PrezzoUnit.ReadOnly = True
        Me.PrezzoUnit.Width = 80
        '
        'PercIva
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PercIva.DefaultCellStyle = DataGridViewCellStyle21
        Me.PercIva.HeaderText = "%Iva"
        Me.PercIva.Name = "PercIva"
        Me.PercIva.ReadOnly = True
        Me.PercIva.Width = 50
        '
        'DettOrdine
        '
        Me.DettOrdine.AllowUserToAddRows = False
        Me.DettOrdine.AllowUserToDeleteRows = False
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettOrdine.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.DettOrdine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DettOrdine.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Molt2, Me.DataGridViewTextBoxColumn7, Me.Qnt, Me.NR, Me.Prezzo, Me.Iva, Me.Sconti, Me.PrzNetto, Me.Importo, Me.DataGridViewTextBoxColumn8, Me.p1, Me.p2, Me.p3})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DettOrdine.DefaultCellStyle = DataGridViewCellStyle23
        Me.DettOrdine.Location = New System.Drawing.Point(5, 17)
        Me.DettOrdine.Name = "DettOrdine"
        Me.DettOrdine.ReadOnly = True
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettOrdine.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.DettOrdine.RowHeadersWidth = 5
        Me.DettOrdine.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DettOrdine.Size = New System.Drawing.Size(1177, 153)
        Me.DettOrdine.TabIndex = 214
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codice Articolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descrizione Articolo"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.Width = 340
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn6.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 40
        '
        'Molt2
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Molt2.DefaultCellStyle = DataGridViewCellStyle28
        Me.Molt2.HeaderText = "MOLT"
        Me.Molt2.Name = "Molt2"
        Me.Molt2.ReadOnly = True
        Me.Molt2.Visible = False
        Me.Molt2.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn7.HeaderText = "CF"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'Qnt
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Qnt.DefaultCellStyle = DataGridViewCellStyle30
        Me.Qnt.HeaderText = "QNT"
        Me.Qnt.Name = "Qnt"
        Me.Qnt.ReadOnly = True
        Me.Qnt.Width = 50
        '
        'NR
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NR.DefaultCellStyle = DataGridViewCellStyle31
        Me.NR.HeaderText = "TotQNT"
        Me.NR.Name = "NR"
        Me.NR.ReadOnly = True
        Me.NR.Width = 50
        '
        'Prezzo
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Prezzo.DefaultCellStyle = DataGridViewCellStyle32
        Me.Prezzo.HeaderText = "Prezzo"
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.ReadOnly = True
        Me.Prezzo.Width = 80
        '
        'Iva
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Iva.DefaultCellStyle = DataGridViewCellStyle33
        Me.Iva.HeaderText = "Iva"
        Me.Iva.Name = "Iva"
        Me.Iva.ReadOnly = True
        Me.Iva.Width = 40
        '
        'Sconti
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Sconti.DefaultCellStyle = DataGridViewCellStyle34
        Me.Sconti.HeaderText = "Sconti"
        Me.Sconti.Name = "Sconti"
        Me.Sconti.ReadOnly = True
        '
        'PrzNetto
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PrzNetto.DefaultCellStyle = DataGridViewCellStyle35
        Me.PrzNetto.HeaderText = "PrzNetto"
        Me.PrzNetto.Name = "PrzNetto"
        Me.PrzNetto.ReadOnly = True
        Me.PrzNetto.Width = 80
        '
        'Importo
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Importo.DefaultCellStyle = DataGridViewCellStyle36
        Me.Importo.HeaderText = "Importo"
        Me.Importo.Name = "Importo"
        Me.Importo.ReadOnly = True
        Me.Importo.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn8.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'p1
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p1.DefaultCellStyle = DataGridViewCellStyle38
        Me.p1.HeaderText = "%Az"
        Me.p1.Name = "p1"
        Me.p1.ReadOnly = True
        Me.p1.Width = 40
        '
        'p2
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p2.DefaultCellStyle = DataGridViewCellStyle39
        Me.p2.HeaderText = "%Ag"
        Me.p2.Name = "p2"
        Me.p2.ReadOnly = True
        Me.p2.Width = 40
        '
        'p3
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p3.DefaultCellStyle = DataGridViewCellStyle40
        Me.p3.HeaderText = "%Ag1"
        Me.p3.Name = "p3"
        Me.p3.ReadOnly = True
        Me.p3.Width = 45
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Enabled = False
        Me.Label22.Location = New System.Drawing.Point(901, 183)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 13)
        Me.Label22.TabIndex = 249
        Me.Label22.Text = "IDVett"
        '
        'txtIDDVett
        '
        Me.txtIDDVett.Enabled = False
        Me.txtIDDVett.Location = New System.Drawing.Point(959, 180)
        Me.txtIDDVett.MaxLength = 20
        Me.txtIDDVett.Name = "txtIDDVett"
        Me.txtIDDVett.Size = New System.Drawing.Size(45, 21)
        Me.txtIDDVett.TabIndex = 247
        Me.txtIDDVett.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Enabled = False
        Me.Label20.Location = New System.Drawing.Point(1058, 183)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 13)
        Me.Label20.TabIndex = 245
        Me.Label20.Text = "IDDest"
        '
        'txtIDDest
        '
        Me.txtIDDest.Enabled = False
        Me.txtIDDest.Location = New System.Drawing.Point(1139, 180)
        Me.txtIDDest.MaxLength = 20
        Me.txtIDDest.Name = "txtIDDest"
        Me.txtIDDest.Size = New System.Drawing.Size(45, 21)
        Me.txtIDDest.TabIndex = 244
        Me.txtIDDest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNumRigheOrdine
        '
        Me.lblNumRigheOrdine.AutoSize = True
        Me.lblNumRigheOrdine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumRigheOrdine.Location = New System.Drawing.Point(474, 187)
        Me.lblNumRigheOrdine.Name = "lblNumRigheOrdine"
        Me.lblNumRigheOrdine.Size = New System.Drawing.Size(143, 13)
        Me.lblNumRigheOrdine.TabIndex = 238
        Me.lblNumRigheOrdine.Text = "NumRighePreventivo"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(354, 181)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 240
        Me.Button5.Text = "Applica"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(263, 185)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(85, 17)
        Me.RadioButton6.TabIndex = 238
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "in Importo"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(196, 184)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(51, 17)
        Me.RadioButton5.TabIndex = 237
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "in %"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(7, 186)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 13)
        Me.Label16.TabIndex = 236
        Me.Label16.Text = "Sconto"
        '
        'txtSconto
        '
        Me.txtSconto.Location = New System.Drawing.Point(82, 182)
        Me.txtSconto.Name = "txtSconto"
        Me.txtSconto.Size = New System.Drawing.Size(108, 21)
        Me.txtSconto.TabIndex = 235
        Me.txtSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNoteOrd
        '
        Me.txtNoteOrd.Location = New System.Drawing.Point(82, 208)
        Me.txtNoteOrd.MaxLength = 250
        Me.txtNoteOrd.Multiline = True
        Me.txtNoteOrd.Name = "txtNoteOrd"
        Me.txtNoteOrd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteOrd.Size = New System.Drawing.Size(1100, 45)
        Me.txtNoteOrd.TabIndex = 29
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(6, 211)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(33, 13)
        Me.Label42.TabIndex = 50
        Me.Label42.Text = "Note"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(1120, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(21, 13)
        Me.Label49.TabIndex = 241
        Me.Label49.Text = "ID"
        '
        'cbSpedizione
        '
        Me.cbSpedizione.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbSpedizione.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbSpedizione.BackColor = System.Drawing.SystemColors.Window
        Me.cbSpedizione.FormattingEnabled = True
        Me.cbSpedizione.ItemHeight = 13
        Me.cbSpedizione.Location = New System.Drawing.Point(84, 125)
        Me.cbSpedizione.Name = "cbSpedizione"
        Me.cbSpedizione.Size = New System.Drawing.Size(550, 21)
        Me.cbSpedizione.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 129)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 13)
        Me.Label21.TabIndex = 239
        Me.Label21.Text = "Spedizione"
        '
        'txtNumOrdMand
        '
        Me.txtNumOrdMand.Enabled = False
        Me.txtNumOrdMand.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumOrdMand.Location = New System.Drawing.Point(1070, 14)
        Me.txtNumOrdMand.MaxLength = 20
        Me.txtNumOrdMand.Name = "txtNumOrdMand"
        Me.txtNumOrdMand.ReadOnly = True
        Me.txtNumOrdMand.Size = New System.Drawing.Size(40, 21)
        Me.txtNumOrdMand.TabIndex = 237
        Me.txtNumOrdMand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGG
        '
        Me.lblGG.AutoSize = True
        Me.lblGG.BackColor = System.Drawing.Color.Yellow
        Me.lblGG.Location = New System.Drawing.Point(979, 46)
        Me.lblGG.Name = "lblGG"
        Me.lblGG.Size = New System.Drawing.Size(34, 13)
        Me.lblGG.TabIndex = 236
        Me.lblGG.Text = "GGC"
        Me.lblGG.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox8.Controls.Add(Me.Label52)
        Me.GroupBox8.Controls.Add(Me.txtPrzNetto)
        Me.GroupBox8.Controls.Add(Me.CheckConfezione)
        Me.GroupBox8.Controls.Add(Me.Button9)
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.txtMolt)
        Me.GroupBox8.Controls.Add(Me.cmdPrezziNetti)
        Me.GroupBox8.Controls.Add(Me.cmdPortoFranco)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.cbListino)
        Me.GroupBox8.Controls.Add(Me.CheckMoltiplicatore)
        Me.GroupBox8.Controls.Add(Me.CheckBox1)
        Me.GroupBox8.Controls.Add(Me.Button2)
        Me.GroupBox8.Controls.Add(Me.Button1)
        Me.GroupBox8.Controls.Add(Me.optOmaggio)
        Me.GroupBox8.Controls.Add(Me.optScontoM)
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.txtIDRiga)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.txtCF)
        Me.GroupBox8.Controls.Add(Me.cmdIns)
        Me.GroupBox8.Controls.Add(Me.txtPercAg1)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.txtQnt)
        Me.GroupBox8.Controls.Add(Me.txtNR)
        Me.GroupBox8.Controls.Add(Me.txtCodArticolo)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.cmdCan)
        Me.GroupBox8.Controls.Add(Me.txtPercAz)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.Label40)
        Me.GroupBox8.Controls.Add(Me.txtPercAg)
        Me.GroupBox8.Controls.Add(Me.txtDesArticolo)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.txtImporto)
        Me.GroupBox8.Controls.Add(Me.cbUM)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.txtPercIva)
        Me.GroupBox8.Controls.Add(Me.txtPrezzo)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.txtSc1)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Controls.Add(Me.txtSc2)
        Me.GroupBox8.Controls.Add(Me.txtSc3)
        Me.GroupBox8.Controls.Add(Me.txtSc4)
        Me.GroupBox8.Controls.Add(Me.txtNoteR)
        Me.GroupBox8.Controls.Add(Me.txtSc5)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 154)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1191, 125)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(600, 53)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(76, 13)
        Me.Label52.TabIndex = 249
        Me.Label52.Text = "PRZ. NETTO"
        '
        'txtPrzNetto
        '
        Me.txtPrzNetto.Location = New System.Drawing.Point(596, 71)
        Me.txtPrzNetto.MaxLength = 10
        Me.txtPrzNetto.Name = "txtPrzNetto"
        Me.txtPrzNetto.ReadOnly = True
        Me.txtPrzNetto.Size = New System.Drawing.Size(86, 21)
        Me.txtPrzNetto.TabIndex = 15
        Me.txtPrzNetto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckConfezione
        '
        Me.CheckConfezione.AutoSize = True
        Me.CheckConfezione.Location = New System.Drawing.Point(472, 6)
        Me.CheckConfezione.Name = "CheckConfezione"
        Me.CheckConfezione.Size = New System.Drawing.Size(152, 17)
        Me.CheckConfezione.TabIndex = 247
        Me.CheckConfezione.Text = "Non considerare la CF"
        Me.CheckConfezione.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(921, 50)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(84, 30)
        Me.Button9.TabIndex = 242
        Me.Button9.Text = "Azzera"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(18, 54)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(37, 13)
        Me.Label48.TabIndex = 241
        Me.Label48.Text = "MOLT"
        Me.Label48.Visible = False
        '
        'txtMolt
        '
        Me.txtMolt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMolt.Location = New System.Drawing.Point(8, 71)
        Me.txtMolt.MaxLength = 10
        Me.txtMolt.Name = "txtMolt"
        Me.txtMolt.Size = New System.Drawing.Size(56, 21)
        Me.txtMolt.TabIndex = 4
        Me.txtMolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMolt.Visible = False
        '
        'cmdPrezziNetti
        '
        Me.cmdPrezziNetti.Image = CType(resources.GetObject("cmdPrezziNetti.Image"), System.Drawing.Image)
        Me.cmdPrezziNetti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPrezziNetti.Location = New System.Drawing.Point(7, 93)
        Me.cmdPrezziNetti.Name = "cmdPrezziNetti"
        Me.cmdPrezziNetti.Size = New System.Drawing.Size(98, 30)
        Me.cmdPrezziNetti.TabIndex = 239
        Me.cmdPrezziNetti.Text = "Prezzi Netti"
        Me.cmdPrezziNetti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPrezziNetti.UseVisualStyleBackColor = True
        Me.cmdPrezziNetti.Visible = False
        '
        'cmdPortoFranco
        '
        Me.cmdPortoFranco.BackColor = System.Drawing.Color.Red
        Me.cmdPortoFranco.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPortoFranco.ForeColor = System.Drawing.Color.White
        Me.cmdPortoFranco.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPortoFranco.Location = New System.Drawing.Point(1102, 9)
        Me.cmdPortoFranco.Name = "cmdPortoFranco"
        Me.cmdPortoFranco.Size = New System.Drawing.Size(84, 35)
        Me.cmdPortoFranco.TabIndex = 238
        Me.cmdPortoFranco.Text = "Porto Franco"
        Me.cmdPortoFranco.UseVisualStyleBackColor = False
        Me.cmdPortoFranco.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(904, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 237
        Me.Label19.Text = "N°Listino"
        '
        'cbListino
        '
        Me.cbListino.FormattingEnabled = True
        Me.cbListino.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbListino.Location = New System.Drawing.Point(923, 26)
        Me.cbListino.Name = "cbListino"
        Me.cbListino.Size = New System.Drawing.Size(33, 21)
        Me.cbListino.TabIndex = 2
        Me.cbListino.Text = "1"
        '
        'CheckMoltiplicatore
        '
        Me.CheckMoltiplicatore.AutoSize = True
        Me.CheckMoltiplicatore.Checked = True
        Me.CheckMoltiplicatore.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckMoltiplicatore.Location = New System.Drawing.Point(109, 101)
        Me.CheckMoltiplicatore.Name = "CheckMoltiplicatore"
        Me.CheckMoltiplicatore.Size = New System.Drawing.Size(101, 17)
        Me.CheckMoltiplicatore.TabIndex = 235
        Me.CheckMoltiplicatore.Text = "Moltiplicatore"
        Me.CheckMoltiplicatore.UseVisualStyleBackColor = True
        Me.CheckMoltiplicatore.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(155, 8)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 234
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(1010, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 30)
        Me.Button2.TabIndex = 233
        Me.Button2.Text = "Storico"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(1010, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 30)
        Me.Button1.TabIndex = 232
        Me.Button1.Text = "Prezzi"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'optOmaggio
        '
        Me.optOmaggio.AutoSize = True
        Me.optOmaggio.Location = New System.Drawing.Point(924, 102)
        Me.optOmaggio.Name = "optOmaggio"
        Me.optOmaggio.Size = New System.Drawing.Size(76, 17)
        Me.optOmaggio.TabIndex = 231
        Me.optOmaggio.TabStop = True
        Me.optOmaggio.Text = "Omaggio"
        Me.optOmaggio.UseVisualStyleBackColor = True
        '
        'optScontoM
        '
        Me.optScontoM.AutoSize = True
        Me.optScontoM.Location = New System.Drawing.Point(924, 85)
        Me.optScontoM.Name = "optScontoM"
        Me.optScontoM.Size = New System.Drawing.Size(81, 17)
        Me.optScontoM.TabIndex = 230
        Me.optScontoM.TabStop = True
        Me.optScontoM.Text = "Sconto M."
        Me.optScontoM.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(639, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 220
        Me.Label4.Text = "IDRIGA"
        Me.Label4.Visible = False
        '
        'txtIDRiga
        '
        Me.txtIDRiga.Enabled = False
        Me.txtIDRiga.Location = New System.Drawing.Point(706, 4)
        Me.txtIDRiga.MaxLength = 10
        Me.txtIDRiga.Name = "txtIDRiga"
        Me.txtIDRiga.ReadOnly = True
        Me.txtIDRiga.Size = New System.Drawing.Size(50, 21)
        Me.txtIDRiga.TabIndex = 219
        Me.txtIDRiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDRiga.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(77, 54)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 13)
        Me.Label27.TabIndex = 203
        Me.Label27.Text = "CF"
        '
        'txtCF
        '
        Me.txtCF.Location = New System.Drawing.Point(65, 71)
        Me.txtCF.MaxLength = 10
        Me.txtCF.Name = "txtCF"
        Me.txtCF.Size = New System.Drawing.Size(50, 21)
        Me.txtCF.TabIndex = 5
        Me.txtCF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdIns
        '
        Me.cmdIns.BackColor = System.Drawing.Color.Lime
        Me.cmdIns.Image = CType(resources.GetObject("cmdIns.Image"), System.Drawing.Image)
        Me.cmdIns.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdIns.Location = New System.Drawing.Point(1103, 50)
        Me.cmdIns.Name = "cmdIns"
        Me.cmdIns.Size = New System.Drawing.Size(84, 69)
        Me.cmdIns.TabIndex = 21
        Me.cmdIns.Text = "Inserisci"
        Me.cmdIns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdIns.UseVisualStyleBackColor = False
        '
        'txtPercAg1
        '
        Me.txtPercAg1.Location = New System.Drawing.Point(878, 71)
        Me.txtPercAg1.MaxLength = 10
        Me.txtPercAg1.Name = "txtPercAg1"
        Me.txtPercAg1.Size = New System.Drawing.Size(40, 21)
        Me.txtPercAg1.TabIndex = 19
        Me.txtPercAg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(127, 54)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(37, 13)
        Me.Label37.TabIndex = 189
        Me.Label37.Text = "Q.TA"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(178, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 229
        Me.Label5.Text = "Tot Q.TA"
        '
        'txtQnt
        '
        Me.txtQnt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQnt.Location = New System.Drawing.Point(116, 71)
        Me.txtQnt.MaxLength = 10
        Me.txtQnt.Name = "txtQnt"
        Me.txtQnt.Size = New System.Drawing.Size(56, 21)
        Me.txtQnt.TabIndex = 6
        Me.txtQnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNR
        '
        Me.txtNR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNR.Enabled = False
        Me.txtNR.Location = New System.Drawing.Point(173, 71)
        Me.txtNR.MaxLength = 10
        Me.txtNR.Name = "txtNR"
        Me.txtNR.Size = New System.Drawing.Size(67, 21)
        Me.txtNR.TabIndex = 7
        Me.txtNR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.BackColor = System.Drawing.SystemColors.Window
        Me.txtCodArticolo.Location = New System.Drawing.Point(8, 26)
        Me.txtCodArticolo.MaxLength = 250
        Me.txtCodArticolo.Multiline = True
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(167, 21)
        Me.txtCodArticolo.TabIndex = 0
        Me.txtCodArticolo.TabStop = False
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(791, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 18)
        Me.Label3.TabIndex = 218
        Me.Label3.Text = "PROVVIGIONI"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdCan
        '
        Me.cmdCan.Enabled = False
        Me.cmdCan.Image = CType(resources.GetObject("cmdCan.Image"), System.Drawing.Image)
        Me.cmdCan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCan.Location = New System.Drawing.Point(1010, 89)
        Me.cmdCan.Name = "cmdCan"
        Me.cmdCan.Size = New System.Drawing.Size(84, 30)
        Me.cmdCan.TabIndex = 234
        Me.cmdCan.Text = "Cancella"
        Me.cmdCan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCan.UseVisualStyleBackColor = True
        '
        'txtPercAz
        '
        Me.txtPercAz.Location = New System.Drawing.Point(790, 71)
        Me.txtPercAz.MaxLength = 10
        Me.txtPercAz.Name = "txtPercAz"
        Me.txtPercAz.Size = New System.Drawing.Size(40, 21)
        Me.txtPercAz.TabIndex = 17
        Me.txtPercAz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(215, 103)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(33, 13)
        Me.Label25.TabIndex = 208
        Me.Label25.Text = "Note"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(9, 9)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(55, 13)
        Me.Label40.TabIndex = 183
        Me.Label40.Text = "CODICE"
        '
        'txtPercAg
        '
        Me.txtPercAg.Location = New System.Drawing.Point(834, 71)
        Me.txtPercAg.MaxLength = 10
        Me.txtPercAg.Name = "txtPercAg"
        Me.txtPercAg.Size = New System.Drawing.Size(40, 21)
        Me.txtPercAg.TabIndex = 18
        Me.txtPercAg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDesArticolo
        '
        Me.txtDesArticolo.Location = New System.Drawing.Point(180, 26)
        Me.txtDesArticolo.Name = "txtDesArticolo"
        Me.txtDesArticolo.Size = New System.Drawing.Size(740, 21)
        Me.txtDesArticolo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(708, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 215
        Me.Label2.Text = "IMPORTO"
        '
        'txtImporto
        '
        Me.txtImporto.Location = New System.Drawing.Point(690, 71)
        Me.txtImporto.MaxLength = 10
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.ReadOnly = True
        Me.txtImporto.Size = New System.Drawing.Size(98, 21)
        Me.txtImporto.TabIndex = 16
        Me.txtImporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbUM
        '
        Me.cbUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbUM.FormattingEnabled = True
        Me.cbUM.ItemHeight = 13
        Me.cbUM.Location = New System.Drawing.Point(962, 26)
        Me.cbUM.Name = "cbUM"
        Me.cbUM.Size = New System.Drawing.Size(42, 21)
        Me.cbUM.TabIndex = 3
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(182, 9)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(90, 13)
        Me.Label39.TabIndex = 184
        Me.Label39.Text = "DESCRIZIONE"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(963, 9)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(32, 13)
        Me.Label38.TabIndex = 188
        Me.Label38.Text = "U.M."
        '
        'txtPercIva
        '
        Me.txtPercIva.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPercIva.Location = New System.Drawing.Point(339, 71)
        Me.txtPercIva.MaxLength = 10
        Me.txtPercIva.Name = "txtPercIva"
        Me.txtPercIva.Size = New System.Drawing.Size(40, 21)
        Me.txtPercIva.TabIndex = 9
        Me.txtPercIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrezzo
        '
        Me.txtPrezzo.Location = New System.Drawing.Point(241, 71)
        Me.txtPrezzo.MaxLength = 10
        Me.txtPrezzo.Name = "txtPrezzo"
        Me.txtPrezzo.Size = New System.Drawing.Size(97, 21)
        Me.txtPrezzo.TabIndex = 8
        Me.txtPrezzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(265, 54)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(54, 13)
        Me.Label36.TabIndex = 190
        Me.Label36.Text = "PREZZO"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(345, 54)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 13)
        Me.Label28.TabIndex = 201
        Me.Label28.Text = "IVA"
        '
        'txtSc1
        '
        Me.txtSc1.Location = New System.Drawing.Point(385, 71)
        Me.txtSc1.MaxLength = 10
        Me.txtSc1.Name = "txtSc1"
        Me.txtSc1.Size = New System.Drawing.Size(40, 21)
        Me.txtSc1.TabIndex = 10
        Me.txtSc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(386, 51)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(205, 18)
        Me.Label26.TabIndex = 205
        Me.Label26.Text = "SCONTISTICA"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSc2
        '
        Me.txtSc2.Location = New System.Drawing.Point(427, 71)
        Me.txtSc2.MaxLength = 10
        Me.txtSc2.Name = "txtSc2"
        Me.txtSc2.Size = New System.Drawing.Size(40, 21)
        Me.txtSc2.TabIndex = 11
        Me.txtSc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSc3
        '
        Me.txtSc3.Location = New System.Drawing.Point(468, 71)
        Me.txtSc3.MaxLength = 10
        Me.txtSc3.Name = "txtSc3"
        Me.txtSc3.Size = New System.Drawing.Size(40, 21)
        Me.txtSc3.TabIndex = 12
        Me.txtSc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSc4
        '
        Me.txtSc4.Location = New System.Drawing.Point(510, 71)
        Me.txtSc4.MaxLength = 10
        Me.txtSc4.Name = "txtSc4"
        Me.txtSc4.Size = New System.Drawing.Size(40, 21)
        Me.txtSc4.TabIndex = 13
        Me.txtSc4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNoteR
        '
        Me.txtNoteR.Location = New System.Drawing.Point(254, 99)
        Me.txtNoteR.MaxLength = 250
        Me.txtNoteR.Multiline = True
        Me.txtNoteR.Name = "txtNoteR"
        Me.txtNoteR.Size = New System.Drawing.Size(663, 21)
        Me.txtNoteR.TabIndex = 20
        '
        'txtSc5
        '
        Me.txtSc5.Location = New System.Drawing.Point(551, 71)
        Me.txtSc5.MaxLength = 10
        Me.txtSc5.Name = "txtSc5"
        Me.txtSc5.Size = New System.Drawing.Size(40, 21)
        Me.txtSc5.TabIndex = 14
        Me.txtSc5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.opt6)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.opt4)
        Me.GroupBox6.Controls.Add(Me.opt5)
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(1043, 95)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(150, 40)
        Me.GroupBox6.TabIndex = 233
        Me.GroupBox6.TabStop = False
        '
        'opt6
        '
        Me.opt6.AutoSize = True
        Me.opt6.Location = New System.Drawing.Point(109, 16)
        Me.opt6.Name = "opt6"
        Me.opt6.Size = New System.Drawing.Size(34, 17)
        Me.opt6.TabIndex = 240
        Me.opt6.TabStop = True
        Me.opt6.Text = "G"
        Me.opt6.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(10, -2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(102, 13)
        Me.Label18.TabIndex = 239
        Me.Label18.Text = "Tipo Provvigione"
        '
        'opt4
        '
        Me.opt4.AutoSize = True
        Me.opt4.Location = New System.Drawing.Point(13, 16)
        Me.opt4.Name = "opt4"
        Me.opt4.Size = New System.Drawing.Size(34, 17)
        Me.opt4.TabIndex = 233
        Me.opt4.TabStop = True
        Me.opt4.Text = "A"
        Me.opt4.UseVisualStyleBackColor = True
        '
        'opt5
        '
        Me.opt5.AutoSize = True
        Me.opt5.Location = New System.Drawing.Point(61, 16)
        Me.opt5.Name = "opt5"
        Me.opt5.Size = New System.Drawing.Size(34, 17)
        Me.opt5.TabIndex = 232
        Me.opt5.TabStop = True
        Me.opt5.Text = "D"
        Me.opt5.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.opt3)
        Me.GroupBox5.Controls.Add(Me.opt2)
        Me.GroupBox5.Controls.Add(Me.opt1)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(887, 95)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(150, 40)
        Me.GroupBox5.TabIndex = 232
        Me.GroupBox5.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(12, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 13)
        Me.Label17.TabIndex = 238
        Me.Label17.Text = "Tipo Sconto"
        '
        'opt3
        '
        Me.opt3.AutoSize = True
        Me.opt3.Location = New System.Drawing.Point(108, 16)
        Me.opt3.Name = "opt3"
        Me.opt3.Size = New System.Drawing.Size(34, 17)
        Me.opt3.TabIndex = 234
        Me.opt3.TabStop = True
        Me.opt3.Text = "G"
        Me.opt3.UseVisualStyleBackColor = True
        '
        'opt2
        '
        Me.opt2.AutoSize = True
        Me.opt2.Location = New System.Drawing.Point(60, 16)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(34, 17)
        Me.opt2.TabIndex = 233
        Me.opt2.TabStop = True
        Me.opt2.Text = "D"
        Me.opt2.UseVisualStyleBackColor = True
        '
        'opt1
        '
        Me.opt1.AutoSize = True
        Me.opt1.Location = New System.Drawing.Point(12, 16)
        Me.opt1.Name = "opt1"
        Me.opt1.Size = New System.Drawing.Size(34, 17)
        Me.opt1.TabIndex = 232
        Me.opt1.TabStop = True
        Me.opt1.Text = "A"
        Me.opt1.UseVisualStyleBackColor = True
        '
        'lblCaric
        '
        Me.lblCaric.AutoSize = True
        Me.lblCaric.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric.Location = New System.Drawing.Point(687, 103)
        Me.lblCaric.Name = "lblCaric"
        Me.lblCaric.Size = New System.Drawing.Size(170, 13)
        Me.lblCaric.TabIndex = 222
        Me.lblCaric.Text = "Caricamento dati in corso ..."
        Me.lblCaric.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1008, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 211
        Me.Label1.Text = "NUMERO"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(1008, 74)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(58, 13)
        Me.Label41.TabIndex = 179
        Me.Label41.Text = "Evasione"
        Me.Label41.Visible = False
        '
        'txtDataEva
        '
        Me.txtDataEva.Location = New System.Drawing.Point(1070, 70)
        Me.txtDataEva.MaxLength = 10
        Me.txtDataEva.Name = "txtDataEva"
        Me.txtDataEva.Size = New System.Drawing.Size(123, 21)
        Me.txtDataEva.TabIndex = 178
        Me.txtDataEva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDataEva.Visible = False
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 13
        Me.cbCliente.Location = New System.Drawing.Point(84, 42)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(550, 21)
        Me.cbCliente.TabIndex = 1
        '
        'cbMandante
        '
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.ItemHeight = 13
        Me.cbMandante.Location = New System.Drawing.Point(84, 14)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(550, 21)
        Me.cbMandante.TabIndex = 0
        '
        'txtEmailAgente
        '
        Me.txtEmailAgente.Location = New System.Drawing.Point(682, 70)
        Me.txtEmailAgente.MaxLength = 50
        Me.txtEmailAgente.Name = "txtEmailAgente"
        Me.txtEmailAgente.Size = New System.Drawing.Size(291, 21)
        Me.txtEmailAgente.TabIndex = 170
        '
        'txtEmailCliente
        '
        Me.txtEmailCliente.Location = New System.Drawing.Point(682, 42)
        Me.txtEmailCliente.MaxLength = 50
        Me.txtEmailCliente.Name = "txtEmailCliente"
        Me.txtEmailCliente.Size = New System.Drawing.Size(291, 21)
        Me.txtEmailCliente.TabIndex = 169
        '
        'txtEmailMandante
        '
        Me.txtEmailMandante.Location = New System.Drawing.Point(682, 14)
        Me.txtEmailMandante.MaxLength = 50
        Me.txtEmailMandante.Name = "txtEmailMandante"
        Me.txtEmailMandante.Size = New System.Drawing.Size(291, 21)
        Me.txtEmailMandante.TabIndex = 168
        '
        'cbAgente
        '
        Me.cbAgente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgente.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgente.FormattingEnabled = True
        Me.cbAgente.ItemHeight = 13
        Me.cbAgente.Location = New System.Drawing.Point(84, 70)
        Me.cbAgente.Name = "cbAgente"
        Me.cbAgente.Size = New System.Drawing.Size(550, 21)
        Me.cbAgente.TabIndex = 2
        '
        'cbPagamento
        '
        Me.cbPagamento.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbPagamento.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPagamento.BackColor = System.Drawing.SystemColors.Window
        Me.cbPagamento.FormattingEnabled = True
        Me.cbPagamento.ItemHeight = 13
        Me.cbPagamento.Location = New System.Drawing.Point(84, 99)
        Me.cbPagamento.Name = "cbPagamento"
        Me.cbPagamento.Size = New System.Drawing.Size(550, 21)
        Me.cbPagamento.TabIndex = 3
        '
        'txtNumOrd
        '
        Me.txtNumOrd.Enabled = False
        Me.txtNumOrd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumOrd.Location = New System.Drawing.Point(1147, 14)
        Me.txtNumOrd.MaxLength = 20
        Me.txtNumOrd.Name = "txtNumOrd"
        Me.txtNumOrd.ReadOnly = True
        Me.txtNumOrd.Size = New System.Drawing.Size(45, 21)
        Me.txtNumOrd.TabIndex = 160
        Me.txtNumOrd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataOrd
        '
        Me.txtDataOrd.Location = New System.Drawing.Point(1070, 42)
        Me.txtDataOrd.MaxLength = 10
        Me.txtDataOrd.Name = "txtDataOrd"
        Me.txtDataOrd.Size = New System.Drawing.Size(123, 21)
        Me.txtDataOrd.TabIndex = 23
        Me.txtDataOrd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 103)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(71, 13)
        Me.Label43.TabIndex = 46
        Me.Label43.Text = "Pagamento"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(10, 74)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(47, 13)
        Me.Label44.TabIndex = 44
        Me.Label44.Text = "Agente"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(1019, 46)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 13)
        Me.Label45.TabIndex = 43
        Me.Label45.Text = "Data"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(10, 46)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(47, 13)
        Me.Label46.TabIndex = 42
        Me.Label46.Text = "Cliente"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(10, 18)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(62, 13)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "Mandante"
        '
        'frmPreventivi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1221, 606)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Ordine)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPreventivi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preventivi"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridListaOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Ordine.ResumeLayout(False)
        Me.Ordine.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DettOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class frmPromozioni
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPromozioni))
        Dim DesignerSettings2 As FastReport.Design.DesignerSettings = New FastReport.Design.DesignerSettings()
        Dim DesignerRestrictions2 As FastReport.Design.DesignerRestrictions = New FastReport.Design.DesignerRestrictions()
        Dim EmailSettings2 As FastReport.Export.Email.EmailSettings = New FastReport.Export.Email.EmailSettings()
        Dim PreviewSettings2 As FastReport.PreviewSettings = New FastReport.PreviewSettings()
        Dim ReportSettings2 As FastReport.ReportSettings = New FastReport.ReportSettings()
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
        lblF9 = New System.Windows.Forms.Label()
        CheckConfezione = New System.Windows.Forms.CheckBox()
        CheckBox2 = New System.Windows.Forms.CheckBox()
        Label48 = New System.Windows.Forms.Label()
        txtMolt = New System.Windows.Forms.TextBox()
        cmdPortoFranco = New System.Windows.Forms.Button()
        CheckMoltiplicatore = New System.Windows.Forms.CheckBox()
        DettOrdine = New System.Windows.Forms.DataGridView()
        DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Molt2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Qnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Iva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Sconti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Label4 = New System.Windows.Forms.Label()
        txtIDRiga = New System.Windows.Forms.TextBox()
        Label27 = New System.Windows.Forms.Label()
        txtCF = New System.Windows.Forms.TextBox()
        Label37 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        txtQnt = New System.Windows.Forms.TextBox()
        txtNR = New System.Windows.Forms.TextBox()
        txtCodArticolo = New System.Windows.Forms.TextBox()
        Label3 = New System.Windows.Forms.Label()
        txtSE = New System.Windows.Forms.TextBox()
        Label25 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        txtDesArticolo = New System.Windows.Forms.TextBox()
        DataGridView1 = New System.Windows.Forms.DataGridView()
        IDMag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CodiceArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DesArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Molt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        PrezzoUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        PercIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Label46 = New System.Windows.Forms.Label()
        Label47 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        txtIDDVett = New System.Windows.Forms.TextBox()
        CmdPrezziParticolari = New System.Windows.Forms.Button()
        Label20 = New System.Windows.Forms.Label()
        cmdPrezziNettiDitta = New System.Windows.Forms.Button()
        cmdAzzera = New System.Windows.Forms.Button()
        cmdPrezziNetti = New System.Windows.Forms.Button()
        txtIDDest = New System.Windows.Forms.TextBox()
        cmdVarianti = New System.Windows.Forms.Button()
        Button2 = New System.Windows.Forms.Button()
        Button1 = New System.Windows.Forms.Button()
        cmdIns = New System.Windows.Forms.Button()
        Label49 = New System.Windows.Forms.Label()
        txtNumOrd = New System.Windows.Forms.TextBox()
        txtNumOrdMand = New System.Windows.Forms.TextBox()
        GroupBox8 = New System.Windows.Forms.GroupBox()
        cbListino = New System.Windows.Forms.ComboBox()
        CheckBox3 = New System.Windows.Forms.CheckBox()
        CheckBox1 = New System.Windows.Forms.CheckBox()
        cmdCan = New System.Windows.Forms.Button()
        cbUM = New System.Windows.Forms.ComboBox()
        Label39 = New System.Windows.Forms.Label()
        Label38 = New System.Windows.Forms.Label()
        txtPercIva = New System.Windows.Forms.TextBox()
        txtPrezzo = New System.Windows.Forms.TextBox()
        Label36 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        txtSc1 = New System.Windows.Forms.TextBox()
        Label26 = New System.Windows.Forms.Label()
        txtSc2 = New System.Windows.Forms.TextBox()
        txtSc3 = New System.Windows.Forms.TextBox()
        txtSc4 = New System.Windows.Forms.TextBox()
        txtNoteR = New System.Windows.Forms.TextBox()
        txtSc5 = New System.Windows.Forms.TextBox()
        Button8 = New System.Windows.Forms.Button()
        Button4 = New System.Windows.Forms.Button()
        cmdStampaE = New System.Windows.Forms.Button()
        cmdNuovaP = New System.Windows.Forms.Button()
        Button3 = New System.Windows.Forms.Button()
        cmdDuplicaOrd = New System.Windows.Forms.Button()
        cmdNuovoOrd = New System.Windows.Forms.Button()
        txtDataOrd = New System.Windows.Forms.DateTimePicker()
        PictureBox5 = New System.Windows.Forms.PictureBox()
        cmdEliminaOrdine = New System.Windows.Forms.Button()
        Button23 = New System.Windows.Forms.Button()
        cmdSalvaOrdine = New System.Windows.Forms.Button()
        cmdModificaOrdine = New System.Windows.Forms.Button()
        CheckBlok = New System.Windows.Forms.CheckBox()
        txtIDCli = New System.Windows.Forms.TextBox()
        txtIDMan = New System.Windows.Forms.TextBox()
        cmdStampa = New System.Windows.Forms.Button()
        PictureBox11 = New System.Windows.Forms.PictureBox()
        ButtonChiudiGrid = New System.Windows.Forms.Button()
        EnvironmentSettings1 = New FastReport.EnvironmentSettings()
        GridListaOrdini = New System.Windows.Forms.DataGridView()
        DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        NumOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        IDOrdine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Attiva = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        codman = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Label63 = New System.Windows.Forms.Label()
        txtCerca3 = New System.Windows.Forms.TextBox()
        Label59 = New System.Windows.Forms.Label()
        Panel1 = New System.Windows.Forms.Panel()
        NB = New System.Windows.Forms.Label()
        lblCaric1 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        DateAl = New System.Windows.Forms.DateTimePicker()
        DateDal = New System.Windows.Forms.DateTimePicker()
        cbCli = New System.Windows.Forms.ComboBox()
        cbMan = New System.Windows.Forms.ComboBox()
        Label33 = New System.Windows.Forms.Label()
        GroupBox3 = New System.Windows.Forms.GroupBox()
        RadioButton3 = New System.Windows.Forms.RadioButton()
        RadioButton2 = New System.Windows.Forms.RadioButton()
        RadioButton1 = New System.Windows.Forms.RadioButton()
        cbTipoP = New System.Windows.Forms.ComboBox()
        Label2 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        txtTitoloP = New System.Windows.Forms.TextBox()
        Label32 = New System.Windows.Forms.Label()
        txtCerca2 = New System.Windows.Forms.TextBox()
        Label31 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        GroupBox1 = New System.Windows.Forms.GroupBox()
        cmdEvadi = New System.Windows.Forms.Button()
        pgSending = New System.Windows.Forms.ProgressBar()
        sbStatus = New System.Windows.Forms.Label()
        Destinazioni = New System.Windows.Forms.Button()
        Trasporti = New System.Windows.Forms.Button()
        Button7 = New System.Windows.Forms.Button()
        cmdPDF = New System.Windows.Forms.Button()
        cmdInvia = New System.Windows.Forms.Button()
        GroupBox2 = New System.Windows.Forms.GroupBox()
        Ordine = New System.Windows.Forms.GroupBox()
        Panel8 = New System.Windows.Forms.Panel()
        cbTipoPromo = New System.Windows.Forms.ComboBox()
        Label7 = New System.Windows.Forms.Label()
        Panel7 = New System.Windows.Forms.Panel()
        Label30 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Panel6 = New System.Windows.Forms.Panel()
        txtTitoloPromo = New System.Windows.Forms.TextBox()
        Label18 = New System.Windows.Forms.Label()
        Panel5 = New System.Windows.Forms.Panel()
        Label17 = New System.Windows.Forms.Label()
        txtDataSell_Out2 = New System.Windows.Forms.DateTimePicker()
        txtDataSell_Out1 = New System.Windows.Forms.DateTimePicker()
        Panel4 = New System.Windows.Forms.Panel()
        Label6 = New System.Windows.Forms.Label()
        txtDataSell_In2 = New System.Windows.Forms.DateTimePicker()
        txtDataSell_In1 = New System.Windows.Forms.DateTimePicker()
        lblCaric = New System.Windows.Forms.Label()
        GroupBox4 = New System.Windows.Forms.GroupBox()
        txtNoteOrd = New System.Windows.Forms.TextBox()
        Label42 = New System.Windows.Forms.Label()
        cbCliente = New System.Windows.Forms.ComboBox()
        cbMandante = New System.Windows.Forms.ComboBox()
        CType(DettOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox8.SuspendLayout()
        CType(PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridListaOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        Panel1.SuspendLayout()
        GroupBox3.SuspendLayout()
        GroupBox1.SuspendLayout()
        GroupBox2.SuspendLayout()
        Ordine.SuspendLayout()
        Panel8.SuspendLayout()
        Panel7.SuspendLayout()
        Panel6.SuspendLayout()
        Panel5.SuspendLayout()
        Panel4.SuspendLayout()
        GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblF9
        '
        lblF9.AutoSize = True
        lblF9.BackColor = System.Drawing.Color.GreenYellow
        lblF9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblF9.Location = New System.Drawing.Point(70, 7)
        lblF9.Name = "lblF9"
        lblF9.Size = New System.Drawing.Size(134, 20)
        lblF9.TabIndex = 242
        lblF9.Text = "[F9] per lista"
        lblF9.Visible = False
        '
        'CheckConfezione
        '
        CheckConfezione.AutoSize = True
        CheckConfezione.Location = New System.Drawing.Point(533, 7)
        CheckConfezione.Name = "CheckConfezione"
        CheckConfezione.Size = New System.Drawing.Size(183, 21)
        CheckConfezione.TabIndex = 246
        CheckConfezione.Text = "Non considerare la CF"
        CheckConfezione.UseVisualStyleBackColor = True
        CheckConfezione.Visible = False
        '
        'CheckBox2
        '
        CheckBox2.AutoSize = True
        CheckBox2.Location = New System.Drawing.Point(416, 7)
        CheckBox2.Name = "CheckBox2"
        CheckBox2.Size = New System.Drawing.Size(128, 21)
        CheckBox2.TabIndex = 243
        CheckBox2.Text = "Escludi ricerca"
        CheckBox2.UseVisualStyleBackColor = True
        CheckBox2.Visible = False
        '
        'Label48
        '
        Label48.AutoSize = True
        Label48.Location = New System.Drawing.Point(18, 54)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(46, 17)
        Label48.TabIndex = 6
        Label48.Text = "MOLT"
        Label48.Visible = False
        '
        'txtMolt
        '
        txtMolt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMolt.Location = New System.Drawing.Point(8, 71)
        txtMolt.MaxLength = 10
        txtMolt.Name = "txtMolt"
        txtMolt.Size = New System.Drawing.Size(56, 24)
        txtMolt.TabIndex = 12
        txtMolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        txtMolt.Visible = False
        '
        'cmdPortoFranco
        '
        cmdPortoFranco.BackColor = System.Drawing.Color.Red
        cmdPortoFranco.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdPortoFranco.ForeColor = System.Drawing.Color.White
        cmdPortoFranco.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        cmdPortoFranco.Location = New System.Drawing.Point(1102, 9)
        cmdPortoFranco.Name = "cmdPortoFranco"
        cmdPortoFranco.Size = New System.Drawing.Size(84, 35)
        cmdPortoFranco.TabIndex = 238
        cmdPortoFranco.Text = "Porto Franco"
        cmdPortoFranco.UseVisualStyleBackColor = False
        cmdPortoFranco.Visible = False
        '
        'CheckMoltiplicatore
        '
        CheckMoltiplicatore.AutoSize = True
        CheckMoltiplicatore.Location = New System.Drawing.Point(308, 7)
        CheckMoltiplicatore.Name = "CheckMoltiplicatore"
        CheckMoltiplicatore.Size = New System.Drawing.Size(121, 21)
        CheckMoltiplicatore.TabIndex = 235
        CheckMoltiplicatore.Text = "Moltiplicatore"
        CheckMoltiplicatore.UseVisualStyleBackColor = True
        CheckMoltiplicatore.Visible = False
        '
        'DettOrdine
        '
        DettOrdine.AllowUserToAddRows = False
        DettOrdine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DettOrdine.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DettOrdine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DettOrdine.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn1, DataGridViewTextBoxColumn2, DataGridViewTextBoxColumn5, DataGridViewTextBoxColumn6, Molt2, DataGridViewTextBoxColumn7, Qnt, Prezzo, Iva, Sconti, p1, DataGridViewTextBoxColumn8})
        DettOrdine.Location = New System.Drawing.Point(5, 17)
        DettOrdine.Name = "DettOrdine"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DettOrdine.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DettOrdine.RowHeadersVisible = False
        DettOrdine.RowHeadersWidth = 20
        DettOrdine.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DettOrdine.Size = New System.Drawing.Size(1177, 234)
        DettOrdine.TabIndex = 214
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewTextBoxColumn1.HeaderText = "ID"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        DataGridViewTextBoxColumn1.Visible = False
        DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        DataGridViewTextBoxColumn2.HeaderText = "Codice Articolo"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        DataGridViewTextBoxColumn5.HeaderText = "Descrizione Articolo"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn5.Width = 350
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle5
        DataGridViewTextBoxColumn6.HeaderText = "UM"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.Visible = False
        DataGridViewTextBoxColumn6.Width = 40
        '
        'Molt2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Molt2.DefaultCellStyle = DataGridViewCellStyle6
        Molt2.HeaderText = "MOLT"
        Molt2.Name = "Molt2"
        Molt2.Visible = False
        Molt2.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        DataGridViewTextBoxColumn7.HeaderText = "CF"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.Visible = False
        DataGridViewTextBoxColumn7.Width = 50
        '
        'Qnt
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Qnt.DefaultCellStyle = DataGridViewCellStyle8
        Qnt.HeaderText = "QNT"
        Qnt.Name = "Qnt"
        Qnt.Width = 50
        '
        'Prezzo
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Prezzo.DefaultCellStyle = DataGridViewCellStyle9
        Prezzo.HeaderText = "Prezzo"
        Prezzo.Name = "Prezzo"
        Prezzo.Width = 55
        '
        'Iva
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Iva.DefaultCellStyle = DataGridViewCellStyle10
        Iva.HeaderText = "Iva"
        Iva.Name = "Iva"
        Iva.Visible = False
        Iva.Width = 40
        '
        'Sconti
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Sconti.DefaultCellStyle = DataGridViewCellStyle11
        Sconti.HeaderText = "Sconti"
        Sconti.Name = "Sconti"
        '
        'p1
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        p1.DefaultCellStyle = DataGridViewCellStyle12
        p1.HeaderText = "%SC.E"
        p1.Name = "p1"
        p1.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle13
        DataGridViewTextBoxColumn8.HeaderText = "Note"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.Width = 350
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Enabled = False
        Label4.Location = New System.Drawing.Point(762, 8)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(60, 17)
        Label4.TabIndex = 220
        Label4.Text = "IDRIGA"
        Label4.Visible = False
        '
        'txtIDRiga
        '
        txtIDRiga.Enabled = False
        txtIDRiga.Location = New System.Drawing.Point(817, 4)
        txtIDRiga.MaxLength = 10
        txtIDRiga.Name = "txtIDRiga"
        txtIDRiga.ReadOnly = True
        txtIDRiga.Size = New System.Drawing.Size(50, 24)
        txtIDRiga.TabIndex = 219
        txtIDRiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        txtIDRiga.Visible = False
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Location = New System.Drawing.Point(81, 54)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(26, 17)
        Label27.TabIndex = 203
        Label27.Text = "CF"
        '
        'txtCF
        '
        txtCF.Location = New System.Drawing.Point(66, 71)
        txtCF.MaxLength = 10
        txtCF.Name = "txtCF"
        txtCF.Size = New System.Drawing.Size(50, 24)
        txtCF.TabIndex = 13
        txtCF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Label37.AutoSize = True
        Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.Location = New System.Drawing.Point(128, 54)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(46, 17)
        Label37.TabIndex = 189
        Label37.Text = "Q.TA"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Enabled = False
        Label5.Location = New System.Drawing.Point(179, 54)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(69, 17)
        Label5.TabIndex = 229
        Label5.Text = "Tot Q.TA"
        Label5.Visible = False
        '
        'txtQnt
        '
        txtQnt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtQnt.Location = New System.Drawing.Point(118, 71)
        txtQnt.MaxLength = 10
        txtQnt.Name = "txtQnt"
        txtQnt.Size = New System.Drawing.Size(56, 24)
        txtQnt.TabIndex = 14
        txtQnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNR
        '
        txtNR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        txtNR.Enabled = False
        txtNR.Location = New System.Drawing.Point(176, 71)
        txtNR.MaxLength = 10
        txtNR.Name = "txtNR"
        txtNR.Size = New System.Drawing.Size(67, 24)
        txtNR.TabIndex = 100
        txtNR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        txtNR.Visible = False
        '
        'txtCodArticolo
        '
        txtCodArticolo.BackColor = System.Drawing.SystemColors.Window
        txtCodArticolo.Location = New System.Drawing.Point(8, 26)
        txtCodArticolo.MaxLength = 250
        txtCodArticolo.Multiline = True
        txtCodArticolo.Name = "txtCodArticolo"
        txtCodArticolo.Size = New System.Drawing.Size(167, 21)
        txtCodArticolo.TabIndex = 8
        txtCodArticolo.TabStop = False
        '
        'Label3
        '
        Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label3.Location = New System.Drawing.Point(698, 51)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(106, 18)
        Label3.TabIndex = 218
        Label3.Text = "SCONTO EXTRA"
        Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSE
        '
        txtSE.Location = New System.Drawing.Point(719, 71)
        txtSE.MaxLength = 10
        txtSE.Name = "txtSE"
        txtSE.Size = New System.Drawing.Size(40, 24)
        txtSE.TabIndex = 24
        txtSE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(393, 103)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(41, 17)
        Label25.TabIndex = 208
        Label25.Text = "Note"
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Cursor = System.Windows.Forms.Cursors.Hand
        Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Label40.Location = New System.Drawing.Point(9, 9)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(64, 17)
        Label40.TabIndex = 183
        Label40.Text = "CODICE"
        '
        'txtDesArticolo
        '
        txtDesArticolo.Location = New System.Drawing.Point(180, 26)
        txtDesArticolo.Name = "txtDesArticolo"
        txtDesArticolo.Size = New System.Drawing.Size(707, 24)
        txtDesArticolo.TabIndex = 9
        txtDesArticolo.TabStop = False
        '
        'DataGridView1
        '
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToDeleteRows = False
        DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {IDMag, CodiceArt, DesArt, UM, Molt, CF, PrezzoUnit, PercIva})
        DataGridView1.Location = New System.Drawing.Point(4, 17)
        DataGridView1.Name = "DataGridView1"
        DataGridView1.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DataGridView1.Size = New System.Drawing.Size(784, 234)
        DataGridView1.TabIndex = 223
        DataGridView1.Visible = False
        '
        'IDMag
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        IDMag.DefaultCellStyle = DataGridViewCellStyle15
        IDMag.HeaderText = "IDMag"
        IDMag.Name = "IDMag"
        IDMag.ReadOnly = True
        IDMag.Visible = False
        '
        'CodiceArt
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CodiceArt.DefaultCellStyle = DataGridViewCellStyle16
        CodiceArt.HeaderText = "CodiceArt"
        CodiceArt.Name = "CodiceArt"
        CodiceArt.ReadOnly = True
        CodiceArt.Width = 150
        '
        'DesArt
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DesArt.DefaultCellStyle = DataGridViewCellStyle17
        DesArt.HeaderText = "DesArt"
        DesArt.Name = "DesArt"
        DesArt.ReadOnly = True
        DesArt.Width = 350
        '
        'UM
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        UM.DefaultCellStyle = DataGridViewCellStyle18
        UM.HeaderText = "UM"
        UM.Name = "UM"
        UM.ReadOnly = True
        UM.Width = 35
        '
        'Molt
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Molt.DefaultCellStyle = DataGridViewCellStyle19
        Molt.HeaderText = "MOLT"
        Molt.Name = "Molt"
        Molt.ReadOnly = True
        Molt.Visible = False
        Molt.Width = 40
        '
        'CF
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CF.DefaultCellStyle = DataGridViewCellStyle20
        CF.HeaderText = "CF"
        CF.Name = "CF"
        CF.ReadOnly = True
        CF.Width = 40
        '
        'PrezzoUnit
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        PrezzoUnit.DefaultCellStyle = DataGridViewCellStyle21
        PrezzoUnit.HeaderText = "PrezzoUnit"
        PrezzoUnit.Name = "PrezzoUnit"
        PrezzoUnit.ReadOnly = True
        PrezzoUnit.Width = 80
        '
        'PercIva
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        PercIva.DefaultCellStyle = DataGridViewCellStyle22
        PercIva.HeaderText = "%Iva"
        PercIva.Name = "PercIva"
        PercIva.ReadOnly = True
        PercIva.Width = 50
        '
        'Label46
        '
        Label46.AutoSize = True
        Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.Location = New System.Drawing.Point(5, 46)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(61, 17)
        Label46.TabIndex = 42
        Label46.Text = "Cliente"
        '
        'Label47
        '
        Label47.AutoSize = True
        Label47.Location = New System.Drawing.Point(5, 18)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(76, 17)
        Label47.TabIndex = 1
        Label47.Text = "Mandante"
        '
        'Label22
        '
        Label22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label22.AutoSize = True
        Label22.Enabled = False
        Label22.Location = New System.Drawing.Point(11, 267)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(53, 17)
        Label22.TabIndex = 249
        Label22.Text = "IDVett"
        Label22.Visible = False
        '
        'txtIDDVett
        '
        txtIDDVett.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtIDDVett.Enabled = False
        txtIDDVett.Location = New System.Drawing.Point(63, 259)
        txtIDDVett.MaxLength = 20
        txtIDDVett.Name = "txtIDDVett"
        txtIDDVett.Size = New System.Drawing.Size(45, 24)
        txtIDDVett.TabIndex = 247
        txtIDDVett.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        txtIDDVett.Visible = False
        '
        'CmdPrezziParticolari
        '
        CmdPrezziParticolari.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CmdPrezziParticolari.Image = CType(resources.GetObject("CmdPrezziParticolari.Image"), System.Drawing.Image)
        CmdPrezziParticolari.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        CmdPrezziParticolari.Location = New System.Drawing.Point(253, 94)
        CmdPrezziParticolari.Name = "CmdPrezziParticolari"
        CmdPrezziParticolari.Size = New System.Drawing.Size(131, 30)
        CmdPrezziParticolari.TabIndex = 248
        CmdPrezziParticolari.Text = "Prz. Particolari"
        CmdPrezziParticolari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        CmdPrezziParticolari.UseVisualStyleBackColor = True
        CmdPrezziParticolari.Visible = False
        '
        'Label20
        '
        Label20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label20.AutoSize = True
        Label20.Enabled = False
        Label20.Location = New System.Drawing.Point(7, 290)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(57, 17)
        Label20.TabIndex = 245
        Label20.Text = "IDDest"
        Label20.Visible = False
        '
        'cmdPrezziNettiDitta
        '
        cmdPrezziNettiDitta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdPrezziNettiDitta.Image = CType(resources.GetObject("cmdPrezziNettiDitta.Image"), System.Drawing.Image)
        cmdPrezziNettiDitta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        cmdPrezziNettiDitta.Location = New System.Drawing.Point(120, 94)
        cmdPrezziNettiDitta.Name = "cmdPrezziNettiDitta"
        cmdPrezziNettiDitta.Size = New System.Drawing.Size(126, 30)
        cmdPrezziNettiDitta.TabIndex = 247
        cmdPrezziNettiDitta.Text = "Prz. NettiDitta"
        cmdPrezziNettiDitta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        cmdPrezziNettiDitta.UseVisualStyleBackColor = True
        cmdPrezziNettiDitta.Visible = False
        '
        'cmdAzzera
        '
        cmdAzzera.Image = CType(resources.GetObject("cmdAzzera.Image"), System.Drawing.Image)
        cmdAzzera.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        cmdAzzera.Location = New System.Drawing.Point(921, 50)
        cmdAzzera.Name = "cmdAzzera"
        cmdAzzera.Size = New System.Drawing.Size(84, 30)
        cmdAzzera.TabIndex = 242
        cmdAzzera.Text = "Azzera"
        cmdAzzera.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        cmdAzzera.UseVisualStyleBackColor = True
        '
        'cmdPrezziNetti
        '
        cmdPrezziNetti.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdPrezziNetti.Image = CType(resources.GetObject("cmdPrezziNetti.Image"), System.Drawing.Image)
        cmdPrezziNetti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        cmdPrezziNetti.Location = New System.Drawing.Point(8, 94)
        cmdPrezziNetti.Name = "cmdPrezziNetti"
        cmdPrezziNetti.Size = New System.Drawing.Size(108, 30)
        cmdPrezziNetti.TabIndex = 239
        cmdPrezziNetti.Text = "Prezzi Netti"
        cmdPrezziNetti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        cmdPrezziNetti.UseVisualStyleBackColor = True
        cmdPrezziNetti.Visible = False
        '
        'txtIDDest
        '
        txtIDDest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtIDDest.Enabled = False
        txtIDDest.Location = New System.Drawing.Point(63, 287)
        txtIDDest.MaxLength = 20
        txtIDDest.Name = "txtIDDest"
        txtIDDest.Size = New System.Drawing.Size(45, 24)
        txtIDDest.TabIndex = 244
        txtIDDest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        txtIDDest.Visible = False
        '
        'cmdVarianti
        '
        cmdVarianti.BackColor = System.Drawing.Color.Lime
        cmdVarianti.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdVarianti.Image = CType(resources.GetObject("cmdVarianti.Image"), System.Drawing.Image)
        cmdVarianti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        cmdVarianti.Location = New System.Drawing.Point(1104, 4)
        cmdVarianti.Name = "cmdVarianti"
        cmdVarianti.Size = New System.Drawing.Size(84, 70)
        cmdVarianti.TabIndex = 28
        cmdVarianti.Text = "Varianti"
        cmdVarianti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        cmdVarianti.UseVisualStyleBackColor = False
        cmdVarianti.Visible = False
        '
        'Button2
        '
        Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Button2.Location = New System.Drawing.Point(1010, 50)
        Button2.Name = "Button2"
        Button2.Size = New System.Drawing.Size(84, 30)
        Button2.TabIndex = 233
        Button2.Text = "Storico"
        Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Button1.BackColor = System.Drawing.SystemColors.ControlLight
        Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Button1.Location = New System.Drawing.Point(1010, 11)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(84, 30)
        Button1.TabIndex = 232
        Button1.Text = "Prezzi"
        Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Button1.UseVisualStyleBackColor = False
        Button1.Visible = False
        '
        'cmdIns
        '
        cmdIns.BackColor = System.Drawing.Color.Lime
        cmdIns.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdIns.Image = CType(resources.GetObject("cmdIns.Image"), System.Drawing.Image)
        cmdIns.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        cmdIns.Location = New System.Drawing.Point(1103, 50)
        cmdIns.Name = "cmdIns"
        cmdIns.Size = New System.Drawing.Size(84, 70)
        cmdIns.TabIndex = 28
        cmdIns.Text = "Inserisci"
        cmdIns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        cmdIns.UseVisualStyleBackColor = False
        '
        'Label49
        '
        Label49.AutoSize = True
        Label49.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.Location = New System.Drawing.Point(131, 8)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(21, 14)
        Label49.TabIndex = 241
        Label49.Text = "ID"
        '
        'txtNumOrd
        '
        txtNumOrd.Enabled = False
        txtNumOrd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNumOrd.Location = New System.Drawing.Point(150, 3)
        txtNumOrd.MaxLength = 20
        txtNumOrd.Name = "txtNumOrd"
        txtNumOrd.ReadOnly = True
        txtNumOrd.Size = New System.Drawing.Size(45, 24)
        txtNumOrd.TabIndex = 160
        txtNumOrd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumOrdMand
        '
        txtNumOrdMand.Enabled = False
        txtNumOrdMand.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNumOrdMand.Location = New System.Drawing.Point(89, 2)
        txtNumOrdMand.MaxLength = 20
        txtNumOrdMand.Name = "txtNumOrdMand"
        txtNumOrdMand.ReadOnly = True
        txtNumOrdMand.Size = New System.Drawing.Size(40, 27)
        txtNumOrdMand.TabIndex = 237
        txtNumOrdMand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox8
        '
        GroupBox8.BackColor = System.Drawing.SystemColors.Control
        GroupBox8.Controls.Add(cbListino)
        GroupBox8.Controls.Add(CheckBox3)
        GroupBox8.Controls.Add(CheckBox1)
        GroupBox8.Controls.Add(CmdPrezziParticolari)
        GroupBox8.Controls.Add(cmdVarianti)
        GroupBox8.Controls.Add(lblF9)
        GroupBox8.Controls.Add(cmdPrezziNettiDitta)
        GroupBox8.Controls.Add(CheckConfezione)
        GroupBox8.Controls.Add(CheckBox2)
        GroupBox8.Controls.Add(cmdAzzera)
        GroupBox8.Controls.Add(Label48)
        GroupBox8.Controls.Add(txtMolt)
        GroupBox8.Controls.Add(cmdPrezziNetti)
        GroupBox8.Controls.Add(cmdPortoFranco)
        GroupBox8.Controls.Add(CheckMoltiplicatore)
        GroupBox8.Controls.Add(Button2)
        GroupBox8.Controls.Add(Button1)
        GroupBox8.Controls.Add(Label4)
        GroupBox8.Controls.Add(txtIDRiga)
        GroupBox8.Controls.Add(Label27)
        GroupBox8.Controls.Add(txtCF)
        GroupBox8.Controls.Add(cmdIns)
        GroupBox8.Controls.Add(Label37)
        GroupBox8.Controls.Add(Label5)
        GroupBox8.Controls.Add(txtQnt)
        GroupBox8.Controls.Add(txtNR)
        GroupBox8.Controls.Add(txtCodArticolo)
        GroupBox8.Controls.Add(Label3)
        GroupBox8.Controls.Add(cmdCan)
        GroupBox8.Controls.Add(txtSE)
        GroupBox8.Controls.Add(Label25)
        GroupBox8.Controls.Add(Label40)
        GroupBox8.Controls.Add(txtDesArticolo)
        GroupBox8.Controls.Add(cbUM)
        GroupBox8.Controls.Add(Label39)
        GroupBox8.Controls.Add(Label38)
        GroupBox8.Controls.Add(txtPercIva)
        GroupBox8.Controls.Add(txtPrezzo)
        GroupBox8.Controls.Add(Label36)
        GroupBox8.Controls.Add(Label28)
        GroupBox8.Controls.Add(txtSc1)
        GroupBox8.Controls.Add(Label26)
        GroupBox8.Controls.Add(txtSc2)
        GroupBox8.Controls.Add(txtSc3)
        GroupBox8.Controls.Add(txtSc4)
        GroupBox8.Controls.Add(txtNoteR)
        GroupBox8.Controls.Add(txtSc5)
        GroupBox8.Location = New System.Drawing.Point(6, 103)
        GroupBox8.Name = "GroupBox8"
        GroupBox8.Size = New System.Drawing.Size(1191, 125)
        GroupBox8.TabIndex = 100
        GroupBox8.TabStop = False
        '
        'cbListino
        '
        cbListino.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cbListino.FormattingEnabled = True
        cbListino.Items.AddRange(New Object() {"1", "2", "3", "4"})
        cbListino.Location = New System.Drawing.Point(893, 25)
        cbListino.Name = "cbListino"
        cbListino.Size = New System.Drawing.Size(40, 25)
        cbListino.TabIndex = 251
        cbListino.Text = "1"
        '
        'CheckBox3
        '
        CheckBox3.AutoSize = True
        CheckBox3.Checked = True
        CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        CheckBox3.Location = New System.Drawing.Point(769, 75)
        CheckBox3.Name = "CheckBox3"
        CheckBox3.Size = New System.Drawing.Size(18, 17)
        CheckBox3.TabIndex = 250
        CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        CheckBox1.AutoSize = True
        CheckBox1.Checked = True
        CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        CheckBox1.Location = New System.Drawing.Point(648, 75)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New System.Drawing.Size(18, 17)
        CheckBox1.TabIndex = 249
        CheckBox1.UseVisualStyleBackColor = True
        '
        'cmdCan
        '
        cmdCan.Enabled = False
        cmdCan.Image = CType(resources.GetObject("cmdCan.Image"), System.Drawing.Image)
        cmdCan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        cmdCan.Location = New System.Drawing.Point(923, 89)
        cmdCan.Name = "cmdCan"
        cmdCan.Size = New System.Drawing.Size(84, 30)
        cmdCan.TabIndex = 234
        cmdCan.Text = "Cancella"
        cmdCan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        cmdCan.UseVisualStyleBackColor = True
        '
        'cbUM
        '
        cbUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        cbUM.Enabled = False
        cbUM.FormattingEnabled = True
        cbUM.ItemHeight = 17
        cbUM.Location = New System.Drawing.Point(937, 26)
        cbUM.Name = "cbUM"
        cbUM.Size = New System.Drawing.Size(65, 25)
        cbUM.TabIndex = 11
        '
        'Label39
        '
        Label39.AutoSize = True
        Label39.Location = New System.Drawing.Point(182, 10)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(108, 17)
        Label39.TabIndex = 184
        Label39.Text = "DESCRIZIONE"
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.Enabled = False
        Label38.Location = New System.Drawing.Point(939, 10)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(68, 17)
        Label38.TabIndex = 188
        Label38.Text = "U.Misura"
        '
        'txtPercIva
        '
        txtPercIva.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        txtPercIva.Enabled = False
        txtPercIva.Location = New System.Drawing.Point(344, 71)
        txtPercIva.MaxLength = 10
        txtPercIva.Name = "txtPercIva"
        txtPercIva.Size = New System.Drawing.Size(40, 24)
        txtPercIva.TabIndex = 16
        txtPercIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        txtPercIva.Visible = False
        '
        'txtPrezzo
        '
        txtPrezzo.Location = New System.Drawing.Point(244, 71)
        txtPrezzo.MaxLength = 10
        txtPrezzo.Name = "txtPrezzo"
        txtPrezzo.Size = New System.Drawing.Size(97, 24)
        txtPrezzo.TabIndex = 15
        txtPrezzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Location = New System.Drawing.Point(262, 54)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(66, 17)
        Label36.TabIndex = 190
        Label36.Text = "PREZZO"
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Enabled = False
        Label28.Location = New System.Drawing.Point(349, 54)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(33, 17)
        Label28.TabIndex = 201
        Label28.Text = "IVA"
        Label28.Visible = False
        '
        'txtSc1
        '
        txtSc1.Location = New System.Drawing.Point(430, 71)
        txtSc1.MaxLength = 10
        txtSc1.Name = "txtSc1"
        txtSc1.Size = New System.Drawing.Size(40, 24)
        txtSc1.TabIndex = 17
        txtSc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label26.Location = New System.Drawing.Point(431, 51)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(239, 18)
        Label26.TabIndex = 205
        Label26.Text = "SCONTISTICA"
        Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSc2
        '
        txtSc2.Location = New System.Drawing.Point(472, 71)
        txtSc2.MaxLength = 10
        txtSc2.Name = "txtSc2"
        txtSc2.Size = New System.Drawing.Size(40, 24)
        txtSc2.TabIndex = 18
        txtSc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSc3
        '
        txtSc3.Location = New System.Drawing.Point(514, 71)
        txtSc3.MaxLength = 10
        txtSc3.Name = "txtSc3"
        txtSc3.Size = New System.Drawing.Size(40, 24)
        txtSc3.TabIndex = 19
        txtSc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSc4
        '
        txtSc4.Location = New System.Drawing.Point(556, 71)
        txtSc4.MaxLength = 10
        txtSc4.Name = "txtSc4"
        txtSc4.Size = New System.Drawing.Size(40, 24)
        txtSc4.TabIndex = 20
        txtSc4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNoteR
        '
        txtNoteR.Location = New System.Drawing.Point(430, 99)
        txtNoteR.MaxLength = 250
        txtNoteR.Multiline = True
        txtNoteR.Name = "txtNoteR"
        txtNoteR.Size = New System.Drawing.Size(487, 21)
        txtNoteR.TabIndex = 27
        '
        'txtSc5
        '
        txtSc5.Location = New System.Drawing.Point(598, 71)
        txtSc5.MaxLength = 10
        txtSc5.Name = "txtSc5"
        txtSc5.Size = New System.Drawing.Size(40, 24)
        txtSc5.TabIndex = 21
        txtSc5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button8
        '
        Button8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Button8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Button8.Location = New System.Drawing.Point(887, 10)
        Button8.Name = "Button8"
        Button8.Size = New System.Drawing.Size(80, 40)
        Button8.TabIndex = 171
        Button8.Text = "Apri"
        Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Button8.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Button4.Location = New System.Drawing.Point(808, 10)
        Button4.Name = "Button4"
        Button4.Size = New System.Drawing.Size(80, 40)
        Button4.TabIndex = 166
        Button4.Text = "Cerca"
        Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Button4.UseVisualStyleBackColor = False
        '
        'cmdStampaE
        '
        cmdStampaE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        cmdStampaE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        cmdStampaE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdStampaE.Image = CType(resources.GetObject("cmdStampaE.Image"), System.Drawing.Image)
        cmdStampaE.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cmdStampaE.Location = New System.Drawing.Point(1045, 10)
        cmdStampaE.Name = "cmdStampaE"
        cmdStampaE.Size = New System.Drawing.Size(80, 40)
        cmdStampaE.TabIndex = 161
        cmdStampaE.Text = "Stampa"
        cmdStampaE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdStampaE.UseVisualStyleBackColor = False
        '
        'cmdNuovaP
        '
        cmdNuovaP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        cmdNuovaP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        cmdNuovaP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdNuovaP.Image = CType(resources.GetObject("cmdNuovaP.Image"), System.Drawing.Image)
        cmdNuovaP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cmdNuovaP.Location = New System.Drawing.Point(966, 10)
        cmdNuovaP.Name = "cmdNuovaP"
        cmdNuovaP.Size = New System.Drawing.Size(80, 40)
        cmdNuovaP.TabIndex = 159
        cmdNuovaP.Text = "Nuovo"
        cmdNuovaP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdNuovaP.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Button3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Button3.Location = New System.Drawing.Point(1124, 10)
        Button3.Name = "Button3"
        Button3.Size = New System.Drawing.Size(80, 40)
        Button3.TabIndex = 160
        Button3.Text = "Chiudi "
        Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Button3.UseVisualStyleBackColor = False
        '
        'cmdDuplicaOrd
        '
        cmdDuplicaOrd.BackColor = System.Drawing.SystemColors.ControlLight
        cmdDuplicaOrd.Enabled = False
        cmdDuplicaOrd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdDuplicaOrd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdDuplicaOrd.Image = CType(resources.GetObject("cmdDuplicaOrd.Image"), System.Drawing.Image)
        cmdDuplicaOrd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cmdDuplicaOrd.Location = New System.Drawing.Point(649, 10)
        cmdDuplicaOrd.Name = "cmdDuplicaOrd"
        cmdDuplicaOrd.Size = New System.Drawing.Size(80, 40)
        cmdDuplicaOrd.TabIndex = 244
        cmdDuplicaOrd.Text = "Duplica"
        cmdDuplicaOrd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdDuplicaOrd.UseVisualStyleBackColor = False
        cmdDuplicaOrd.Visible = False
        '
        'cmdNuovoOrd
        '
        cmdNuovoOrd.BackColor = System.Drawing.SystemColors.ControlLight
        cmdNuovoOrd.Enabled = False
        cmdNuovoOrd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdNuovoOrd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdNuovoOrd.Image = CType(resources.GetObject("cmdNuovoOrd.Image"), System.Drawing.Image)
        cmdNuovoOrd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cmdNuovoOrd.Location = New System.Drawing.Point(728, 10)
        cmdNuovoOrd.Name = "cmdNuovoOrd"
        cmdNuovoOrd.Size = New System.Drawing.Size(80, 40)
        cmdNuovoOrd.TabIndex = 243
        cmdNuovoOrd.Text = "Nuovo"
        cmdNuovoOrd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdNuovoOrd.UseVisualStyleBackColor = False
        '
        'txtDataOrd
        '
        txtDataOrd.CalendarMonthBackground = System.Drawing.Color.Yellow
        txtDataOrd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        txtDataOrd.Location = New System.Drawing.Point(89, 26)
        txtDataOrd.Name = "txtDataOrd"
        txtDataOrd.Size = New System.Drawing.Size(107, 24)
        txtDataOrd.TabIndex = 6
        '
        'PictureBox5
        '
        PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        PictureBox5.Location = New System.Drawing.Point(138, -2)
        PictureBox5.Name = "PictureBox5"
        PictureBox5.Size = New System.Drawing.Size(20, 19)
        PictureBox5.TabIndex = 250
        PictureBox5.TabStop = False
        '
        'cmdEliminaOrdine
        '
        cmdEliminaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        cmdEliminaOrdine.Enabled = False
        cmdEliminaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdEliminaOrdine.Image = CType(resources.GetObject("cmdEliminaOrdine.Image"), System.Drawing.Image)
        cmdEliminaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cmdEliminaOrdine.Location = New System.Drawing.Point(1044, 10)
        cmdEliminaOrdine.Name = "cmdEliminaOrdine"
        cmdEliminaOrdine.Size = New System.Drawing.Size(80, 40)
        cmdEliminaOrdine.TabIndex = 162
        cmdEliminaOrdine.Text = "Elimina"
        cmdEliminaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdEliminaOrdine.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Button23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Button23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Button23.Image = CType(resources.GetObject("Button23.Image"), System.Drawing.Image)
        Button23.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Button23.Location = New System.Drawing.Point(1123, 10)
        Button23.Name = "Button23"
        Button23.Size = New System.Drawing.Size(80, 40)
        Button23.TabIndex = 11
        Button23.Text = "Chiudi"
        Button23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Button23.UseVisualStyleBackColor = False
        '
        'cmdSalvaOrdine
        '
        cmdSalvaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        cmdSalvaOrdine.Enabled = False
        cmdSalvaOrdine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdSalvaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdSalvaOrdine.Image = CType(resources.GetObject("cmdSalvaOrdine.Image"), System.Drawing.Image)
        cmdSalvaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cmdSalvaOrdine.Location = New System.Drawing.Point(886, 10)
        cmdSalvaOrdine.Name = "cmdSalvaOrdine"
        cmdSalvaOrdine.Size = New System.Drawing.Size(80, 40)
        cmdSalvaOrdine.TabIndex = 10
        cmdSalvaOrdine.Text = "Salva"
        cmdSalvaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdSalvaOrdine.UseVisualStyleBackColor = False
        '
        'cmdModificaOrdine
        '
        cmdModificaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        cmdModificaOrdine.Enabled = False
        cmdModificaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdModificaOrdine.Image = CType(resources.GetObject("cmdModificaOrdine.Image"), System.Drawing.Image)
        cmdModificaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cmdModificaOrdine.Location = New System.Drawing.Point(965, 10)
        cmdModificaOrdine.Name = "cmdModificaOrdine"
        cmdModificaOrdine.Size = New System.Drawing.Size(80, 40)
        cmdModificaOrdine.TabIndex = 163
        cmdModificaOrdine.Text = "Modifica"
        cmdModificaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdModificaOrdine.UseVisualStyleBackColor = False
        '
        'CheckBlok
        '
        CheckBlok.AutoSize = True
        CheckBlok.Checked = True
        CheckBlok.CheckState = System.Windows.Forms.CheckState.Checked
        CheckBlok.Location = New System.Drawing.Point(67, 18)
        CheckBlok.Name = "CheckBlok"
        CheckBlok.Size = New System.Drawing.Size(18, 17)
        CheckBlok.TabIndex = 248
        CheckBlok.UseVisualStyleBackColor = True
        '
        'txtIDCli
        '
        txtIDCli.Location = New System.Drawing.Point(535, 42)
        txtIDCli.MaxLength = 2
        txtIDCli.Name = "txtIDCli"
        txtIDCli.ReadOnly = True
        txtIDCli.Size = New System.Drawing.Size(45, 24)
        txtIDCli.TabIndex = 164
        txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDMan
        '
        txtIDMan.Location = New System.Drawing.Point(535, 14)
        txtIDMan.MaxLength = 2
        txtIDMan.Name = "txtIDMan"
        txtIDMan.ReadOnly = True
        txtIDMan.Size = New System.Drawing.Size(45, 24)
        txtIDMan.TabIndex = 163
        txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdStampa
        '
        cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        cmdStampa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdStampa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        cmdStampa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cmdStampa.Location = New System.Drawing.Point(489, 10)
        cmdStampa.Name = "cmdStampa"
        cmdStampa.Size = New System.Drawing.Size(80, 40)
        cmdStampa.TabIndex = 164
        cmdStampa.Text = "Stampa"
        cmdStampa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdStampa.UseVisualStyleBackColor = False
        '
        'PictureBox11
        '
        PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        PictureBox11.Location = New System.Drawing.Point(60, 44)
        PictureBox11.Name = "PictureBox11"
        PictureBox11.Size = New System.Drawing.Size(22, 17)
        PictureBox11.TabIndex = 266
        PictureBox11.TabStop = False
        PictureBox11.Visible = False
        '
        'ButtonChiudiGrid
        '
        ButtonChiudiGrid.BackColor = System.Drawing.Color.Red
        ButtonChiudiGrid.ForeColor = System.Drawing.Color.White
        ButtonChiudiGrid.Location = New System.Drawing.Point(767, 19)
        ButtonChiudiGrid.Name = "ButtonChiudiGrid"
        ButtonChiudiGrid.Size = New System.Drawing.Size(20, 22)
        ButtonChiudiGrid.TabIndex = 252
        ButtonChiudiGrid.Text = "X"
        ButtonChiudiGrid.UseVisualStyleBackColor = False
        ButtonChiudiGrid.Visible = False
        '
        'EnvironmentSettings1
        '
        DesignerSettings2.ApplicationConnection = Nothing
        DesignerSettings2.DefaultFont = New System.Drawing.Font("Arial", 10.0!)
        DesignerSettings2.Icon = Nothing
        DesignerSettings2.Restrictions = DesignerRestrictions2
        DesignerSettings2.Text = ""
        EnvironmentSettings1.DesignerSettings = DesignerSettings2
        EmailSettings2.Address = ""
        EmailSettings2.Host = ""
        EmailSettings2.MessageTemplate = ""
        EmailSettings2.Name = ""
        EmailSettings2.Password = ""
        EmailSettings2.UserName = ""
        EnvironmentSettings1.EmailSettings = EmailSettings2
        PreviewSettings2.Icon = CType(resources.GetObject("PreviewSettings1.Icon"), System.Drawing.Icon)
        PreviewSettings2.SaveInitialDirectory = Nothing
        PreviewSettings2.Text = ""
        EnvironmentSettings1.PreviewSettings = PreviewSettings2
        ReportSettings2.DefaultLanguage = FastReport.Language.Vb
        ReportSettings2.ImageLocationRoot = Nothing
        EnvironmentSettings1.ReportSettings = ReportSettings2
        EnvironmentSettings1.UIStyle = CType(11, FastReport.Utils.UIStyle)
        '
        'GridListaOrdini
        '
        GridListaOrdini.AllowUserToAddRows = False
        GridListaOrdini.AllowUserToDeleteRows = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        GridListaOrdini.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        GridListaOrdini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GridListaOrdini.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        GridListaOrdini.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridListaOrdini.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        GridListaOrdini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GridListaOrdini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn9, NumOrd, DataGridViewTextBoxColumn10, DataGridViewTextBoxColumn12, Cliente, DataGridViewTextBoxColumn11, DataGridViewTextBoxColumn13, DataGridViewTextBoxColumn14, IDOrdine, Attiva, DataGridViewTextBoxColumn16, codman})
        GridListaOrdini.Location = New System.Drawing.Point(5, 36)
        GridListaOrdini.MultiSelect = False
        GridListaOrdini.Name = "GridListaOrdini"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridListaOrdini.RowHeadersDefaultCellStyle = DataGridViewCellStyle25
        GridListaOrdini.RowTemplate.Height = 35
        GridListaOrdini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GridListaOrdini.Size = New System.Drawing.Size(1192, 345)
        GridListaOrdini.TabIndex = 43
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle26
        DataGridViewTextBoxColumn9.HeaderText = "ID"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.Visible = False
        DataGridViewTextBoxColumn9.Width = 50
        '
        'NumOrd
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        NumOrd.DefaultCellStyle = DataGridViewCellStyle27
        NumOrd.HeaderText = "Num."
        NumOrd.Name = "NumOrd"
        NumOrd.Width = 52
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.Format = "d"
        DataGridViewCellStyle28.NullValue = Nothing
        DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle28
        DataGridViewTextBoxColumn10.FillWeight = 40.0!
        DataGridViewTextBoxColumn10.HeaderText = "Data Promo"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle29
        DataGridViewTextBoxColumn12.HeaderText = "Mandante"
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn12.Width = 210
        '
        'Cliente
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Cliente.DefaultCellStyle = DataGridViewCellStyle30
        Cliente.HeaderText = "Cliente"
        Cliente.Name = "Cliente"
        Cliente.Width = 290
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle31
        DataGridViewTextBoxColumn11.HeaderText = "SELL IN"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.Width = 75
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle32
        DataGridViewTextBoxColumn13.HeaderText = ""
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.Width = 75
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.Aqua
        DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle33
        DataGridViewTextBoxColumn14.HeaderText = "SELL OUT"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.Width = 75
        '
        'IDOrdine
        '
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.Aqua
        IDOrdine.DefaultCellStyle = DataGridViewCellStyle34
        IDOrdine.HeaderText = ""
        IDOrdine.Name = "IDOrdine"
        IDOrdine.Width = 75
        '
        'Attiva
        '
        Attiva.HeaderText = "Attiva"
        Attiva.Name = "Attiva"
        Attiva.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Attiva.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Attiva.Width = 43
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle35
        DataGridViewTextBoxColumn16.HeaderText = "Note"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.Width = 150
        '
        'codman
        '
        codman.HeaderText = "codman"
        codman.Name = "codman"
        codman.Visible = False
        '
        'Label63
        '
        Label63.AutoSize = True
        Label63.Location = New System.Drawing.Point(644, 73)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(24, 17)
        Label63.TabIndex = 266
        Label63.Text = "ID"
        '
        'txtCerca3
        '
        txtCerca3.Location = New System.Drawing.Point(676, 68)
        txtCerca3.MaxLength = 6
        txtCerca3.Name = "txtCerca3"
        txtCerca3.Size = New System.Drawing.Size(85, 24)
        txtCerca3.TabIndex = 265
        txtCerca3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label59.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.ForeColor = System.Drawing.Color.Black
        Label59.Location = New System.Drawing.Point(5, 30)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(758, 18)
        Label59.TabIndex = 264
        Label59.Text = "APPLICA UN FILTRO E PREMI IL TASTO CERCA"
        '
        'Panel1
        '
        Panel1.BackColor = System.Drawing.Color.Yellow
        Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel1.Controls.Add(NB)
        Panel1.Location = New System.Drawing.Point(5, 13)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(276, 19)
        Panel1.TabIndex = 174
        '
        'NB
        '
        NB.AutoSize = True
        NB.BackColor = System.Drawing.Color.Yellow
        NB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NB.Location = New System.Drawing.Point(40, 1)
        NB.Name = "NB"
        NB.Size = New System.Drawing.Size(120, 16)
        NB.TabIndex = 74
        NB.Text = "Numero Promo: "
        NB.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCaric1
        '
        lblCaric1.AutoSize = True
        lblCaric1.BackColor = System.Drawing.Color.Yellow
        lblCaric1.Location = New System.Drawing.Point(532, 0)
        lblCaric1.Name = "lblCaric1"
        lblCaric1.Size = New System.Drawing.Size(207, 17)
        lblCaric1.TabIndex = 223
        lblCaric1.Text = "Caricamento dati in corso ..."
        lblCaric1.Visible = False
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.Location = New System.Drawing.Point(11, 11)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(120, 17)
        Label12.TabIndex = 0
        Label12.Text = "Ricerca per ... "
        '
        'DateAl
        '
        DateAl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DateAl.Location = New System.Drawing.Point(676, 95)
        DateAl.Name = "DateAl"
        DateAl.Size = New System.Drawing.Size(110, 24)
        DateAl.TabIndex = 167
        '
        'DateDal
        '
        DateDal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DateDal.Location = New System.Drawing.Point(525, 97)
        DateDal.Name = "DateDal"
        DateDal.Size = New System.Drawing.Size(110, 24)
        DateDal.TabIndex = 166
        '
        'cbCli
        '
        cbCli.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        cbCli.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        cbCli.FormattingEnabled = True
        cbCli.Location = New System.Drawing.Point(92, 96)
        cbCli.Name = "cbCli"
        cbCli.Size = New System.Drawing.Size(350, 25)
        cbCli.TabIndex = 163
        '
        'cbMan
        '
        cbMan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        cbMan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        cbMan.FormattingEnabled = True
        cbMan.Location = New System.Drawing.Point(92, 70)
        cbMan.Name = "cbMan"
        cbMan.Size = New System.Drawing.Size(350, 25)
        cbMan.TabIndex = 162
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Location = New System.Drawing.Point(644, 101)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(21, 17)
        Label33.TabIndex = 84
        Label33.Text = "Al"
        '
        'GroupBox3
        '
        GroupBox3.BackColor = System.Drawing.SystemColors.Control
        GroupBox3.Controls.Add(RadioButton3)
        GroupBox3.Controls.Add(RadioButton2)
        GroupBox3.Controls.Add(RadioButton1)
        GroupBox3.Controls.Add(cbTipoP)
        GroupBox3.Controls.Add(Label2)
        GroupBox3.Controls.Add(Label1)
        GroupBox3.Controls.Add(txtTitoloP)
        GroupBox3.Controls.Add(Label63)
        GroupBox3.Controls.Add(txtCerca3)
        GroupBox3.Controls.Add(Label59)
        GroupBox3.Controls.Add(lblCaric1)
        GroupBox3.Controls.Add(Label12)
        GroupBox3.Controls.Add(Button8)
        GroupBox3.Controls.Add(DateAl)
        GroupBox3.Controls.Add(DateDal)
        GroupBox3.Controls.Add(Button4)
        GroupBox3.Controls.Add(cbCli)
        GroupBox3.Controls.Add(cbMan)
        GroupBox3.Controls.Add(cmdStampaE)
        GroupBox3.Controls.Add(cmdNuovaP)
        GroupBox3.Controls.Add(Button3)
        GroupBox3.Controls.Add(Label33)
        GroupBox3.Controls.Add(Label32)
        GroupBox3.Controls.Add(txtCerca2)
        GroupBox3.Controls.Add(Label31)
        GroupBox3.Controls.Add(Label24)
        GroupBox3.Controls.Add(Label23)
        GroupBox3.Location = New System.Drawing.Point(1219, 52)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(1205, 181)
        GroupBox3.TabIndex = 212
        GroupBox3.TabStop = False
        '
        'RadioButton3
        '
        RadioButton3.AutoSize = True
        RadioButton3.Location = New System.Drawing.Point(792, 149)
        RadioButton3.Name = "RadioButton3"
        RadioButton3.Size = New System.Drawing.Size(122, 21)
        RadioButton3.TabIndex = 276
        RadioButton3.TabStop = True
        RadioButton3.Text = "PROMO Tutte"
        RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        RadioButton2.AutoSize = True
        RadioButton2.Location = New System.Drawing.Point(616, 151)
        RadioButton2.Name = "RadioButton2"
        RadioButton2.Size = New System.Drawing.Size(162, 21)
        RadioButton2.TabIndex = 275
        RadioButton2.TabStop = True
        RadioButton2.Text = "PROMO NON Attive"
        RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        RadioButton1.AutoSize = True
        RadioButton1.Checked = True
        RadioButton1.Location = New System.Drawing.Point(464, 152)
        RadioButton1.Name = "RadioButton1"
        RadioButton1.Size = New System.Drawing.Size(126, 21)
        RadioButton1.TabIndex = 274
        RadioButton1.TabStop = True
        RadioButton1.Text = "PROMO Attive"
        RadioButton1.UseVisualStyleBackColor = True
        '
        'cbTipoP
        '
        cbTipoP.FormattingEnabled = True
        cbTipoP.Items.AddRange(New Object() {"SUPER", "C&C"})
        cbTipoP.Location = New System.Drawing.Point(93, 149)
        cbTipoP.Name = "cbTipoP"
        cbTipoP.Size = New System.Drawing.Size(348, 25)
        cbTipoP.TabIndex = 270
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(7, 152)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(88, 17)
        Label2.TabIndex = 269
        Label2.Text = "Tipo Promo"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(5, 128)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(97, 17)
        Label1.TabIndex = 268
        Label1.Text = "Titolo Promo"
        '
        'txtTitoloP
        '
        txtTitoloP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtTitoloP.Location = New System.Drawing.Point(92, 123)
        txtTitoloP.Name = "txtTitoloP"
        txtTitoloP.Size = New System.Drawing.Size(350, 24)
        txtTitoloP.TabIndex = 267
        txtTitoloP.TabStop = False
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Location = New System.Drawing.Point(463, 101)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(30, 17)
        Label32.TabIndex = 82
        Label32.Text = "Dal"
        '
        'txtCerca2
        '
        txtCerca2.Location = New System.Drawing.Point(525, 69)
        txtCerca2.MaxLength = 6
        txtCerca2.Name = "txtCerca2"
        txtCerca2.Size = New System.Drawing.Size(85, 24)
        txtCerca2.TabIndex = 165
        txtCerca2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.Location = New System.Drawing.Point(460, 73)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(63, 17)
        Label31.TabIndex = 80
        Label31.Text = "Numero"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(7, 101)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(55, 17)
        Label24.TabIndex = 77
        Label24.Text = "Cliente"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(7, 74)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(76, 17)
        Label23.TabIndex = 75
        Label23.Text = "Mandante"
        '
        'GroupBox1
        '
        GroupBox1.BackColor = System.Drawing.SystemColors.Control
        GroupBox1.Controls.Add(cmdDuplicaOrd)
        GroupBox1.Controls.Add(cmdNuovoOrd)
        GroupBox1.Controls.Add(cmdEvadi)
        GroupBox1.Controls.Add(pgSending)
        GroupBox1.Controls.Add(sbStatus)
        GroupBox1.Controls.Add(Destinazioni)
        GroupBox1.Controls.Add(Trasporti)
        GroupBox1.Controls.Add(Button7)
        GroupBox1.Controls.Add(cmdPDF)
        GroupBox1.Controls.Add(cmdStampa)
        GroupBox1.Controls.Add(cmdInvia)
        GroupBox1.Controls.Add(cmdEliminaOrdine)
        GroupBox1.Controls.Add(Button23)
        GroupBox1.Controls.Add(cmdSalvaOrdine)
        GroupBox1.Controls.Add(cmdModificaOrdine)
        GroupBox1.Location = New System.Drawing.Point(4, -1)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(1205, 53)
        GroupBox1.TabIndex = 214
        GroupBox1.TabStop = False
        GroupBox1.Visible = False
        '
        'cmdEvadi
        '
        cmdEvadi.BackColor = System.Drawing.SystemColors.ControlLight
        cmdEvadi.Enabled = False
        cmdEvadi.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdEvadi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdEvadi.Image = CType(resources.GetObject("cmdEvadi.Image"), System.Drawing.Image)
        cmdEvadi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cmdEvadi.Location = New System.Drawing.Point(807, 10)
        cmdEvadi.Name = "cmdEvadi"
        cmdEvadi.Size = New System.Drawing.Size(80, 40)
        cmdEvadi.TabIndex = 242
        cmdEvadi.Text = "Evadi"
        cmdEvadi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdEvadi.UseVisualStyleBackColor = False
        cmdEvadi.Visible = False
        '
        'pgSending
        '
        pgSending.ForeColor = System.Drawing.Color.Yellow
        pgSending.Location = New System.Drawing.Point(248, 31)
        pgSending.Name = "pgSending"
        pgSending.Size = New System.Drawing.Size(157, 18)
        pgSending.TabIndex = 241
        pgSending.Visible = False
        '
        'sbStatus
        '
        sbStatus.BackColor = System.Drawing.Color.Yellow
        sbStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        sbStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        sbStatus.ForeColor = System.Drawing.Color.Blue
        sbStatus.Location = New System.Drawing.Point(248, 10)
        sbStatus.Name = "sbStatus"
        sbStatus.Size = New System.Drawing.Size(157, 18)
        sbStatus.TabIndex = 240
        sbStatus.Text = "In attesa ..."
        sbStatus.Visible = False
        '
        'Destinazioni
        '
        Destinazioni.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Destinazioni.Image = CType(resources.GetObject("Destinazioni.Image"), System.Drawing.Image)
        Destinazioni.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Destinazioni.Location = New System.Drawing.Point(162, 10)
        Destinazioni.Name = "Destinazioni"
        Destinazioni.Size = New System.Drawing.Size(80, 40)
        Destinazioni.TabIndex = 239
        Destinazioni.Text = "Desti.ni"
        Destinazioni.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Destinazioni.UseVisualStyleBackColor = False
        Destinazioni.Visible = False
        '
        'Trasporti
        '
        Trasporti.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Trasporti.Image = CType(resources.GetObject("Trasporti.Image"), System.Drawing.Image)
        Trasporti.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Trasporti.Location = New System.Drawing.Point(83, 10)
        Trasporti.Name = "Trasporti"
        Trasporti.Size = New System.Drawing.Size(80, 40)
        Trasporti.TabIndex = 238
        Trasporti.Text = "Trasporti"
        Trasporti.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Trasporti.UseVisualStyleBackColor = False
        Trasporti.Visible = False
        '
        'Button7
        '
        Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Button7.Location = New System.Drawing.Point(4, 10)
        Button7.Name = "Button7"
        Button7.Size = New System.Drawing.Size(80, 40)
        Button7.TabIndex = 167
        Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Button7.UseVisualStyleBackColor = True
        Button7.Visible = False
        '
        'cmdPDF
        '
        cmdPDF.Image = CType(resources.GetObject("cmdPDF.Image"), System.Drawing.Image)
        cmdPDF.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cmdPDF.Location = New System.Drawing.Point(409, 10)
        cmdPDF.Name = "cmdPDF"
        cmdPDF.Size = New System.Drawing.Size(80, 40)
        cmdPDF.TabIndex = 166
        cmdPDF.Text = "Crea Pdf"
        cmdPDF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdPDF.UseVisualStyleBackColor = True
        '
        'cmdInvia
        '
        cmdInvia.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        cmdInvia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdInvia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdInvia.Image = CType(resources.GetObject("cmdInvia.Image"), System.Drawing.Image)
        cmdInvia.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cmdInvia.Location = New System.Drawing.Point(569, 10)
        cmdInvia.Name = "cmdInvia"
        cmdInvia.Size = New System.Drawing.Size(80, 40)
        cmdInvia.TabIndex = 165
        cmdInvia.Text = "Invia"
        cmdInvia.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdInvia.UseVisualStyleBackColor = False
        cmdInvia.Visible = False
        '
        'GroupBox2
        '
        GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GroupBox2.Controls.Add(Panel1)
        GroupBox2.Controls.Add(GridListaOrdini)
        GroupBox2.Location = New System.Drawing.Point(1102, 207)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(1203, 395)
        GroupBox2.TabIndex = 213
        GroupBox2.TabStop = False
        '
        'Ordine
        '
        Ordine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Ordine.Controls.Add(Panel8)
        Ordine.Controls.Add(Panel7)
        Ordine.Controls.Add(Panel6)
        Ordine.Controls.Add(Panel5)
        Ordine.Controls.Add(Panel4)
        Ordine.Controls.Add(lblCaric)
        Ordine.Controls.Add(GroupBox4)
        Ordine.Controls.Add(cbCliente)
        Ordine.Controls.Add(cbMandante)
        Ordine.Controls.Add(Label46)
        Ordine.Controls.Add(Label47)
        Ordine.Controls.Add(GroupBox8)
        Ordine.Controls.Add(CheckBlok)
        Ordine.Controls.Add(txtIDCli)
        Ordine.Controls.Add(txtIDMan)
        Ordine.Controls.Add(PictureBox11)
        Ordine.Location = New System.Drawing.Point(4, 50)
        Ordine.Name = "Ordine"
        Ordine.Size = New System.Drawing.Size(1205, 552)
        Ordine.TabIndex = 211
        Ordine.TabStop = False
        Ordine.Visible = False
        '
        'Panel8
        '
        Panel8.BackColor = System.Drawing.Color.GreenYellow
        Panel8.Controls.Add(cbTipoPromo)
        Panel8.Controls.Add(Label7)
        Panel8.Location = New System.Drawing.Point(582, 68)
        Panel8.Name = "Panel8"
        Panel8.Size = New System.Drawing.Size(617, 32)
        Panel8.TabIndex = 271
        '
        'cbTipoPromo
        '
        cbTipoPromo.FormattingEnabled = True
        cbTipoPromo.Items.AddRange(New Object() {"SUPER", "C&C"})
        cbTipoPromo.Location = New System.Drawing.Point(156, 5)
        cbTipoPromo.Name = "cbTipoPromo"
        cbTipoPromo.Size = New System.Drawing.Size(450, 25)
        cbTipoPromo.TabIndex = 3
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.Location = New System.Drawing.Point(3, 8)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(171, 18)
        Label7.TabIndex = 44
        Label7.Text = "TIPO PROMOZIONE"
        '
        'Panel7
        '
        Panel7.BackColor = System.Drawing.Color.PaleGreen
        Panel7.Controls.Add(Label30)
        Panel7.Controls.Add(Label21)
        Panel7.Controls.Add(txtNumOrdMand)
        Panel7.Controls.Add(txtNumOrd)
        Panel7.Controls.Add(txtDataOrd)
        Panel7.Controls.Add(Label49)
        Panel7.Location = New System.Drawing.Point(991, 14)
        Panel7.Name = "Panel7"
        Panel7.Size = New System.Drawing.Size(208, 52)
        Panel7.TabIndex = 270
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.Location = New System.Drawing.Point(5, 29)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(54, 18)
        Label30.TabIndex = 238
        Label30.Text = "DATA"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.Location = New System.Drawing.Point(3, 5)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(81, 18)
        Label21.TabIndex = 44
        Label21.Text = "NUMERO"
        '
        'Panel6
        '
        Panel6.BackColor = System.Drawing.Color.GreenYellow
        Panel6.Controls.Add(txtTitoloPromo)
        Panel6.Controls.Add(Label18)
        Panel6.Location = New System.Drawing.Point(6, 68)
        Panel6.Name = "Panel6"
        Panel6.Size = New System.Drawing.Size(574, 32)
        Panel6.TabIndex = 269
        '
        'txtTitoloPromo
        '
        txtTitoloPromo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtTitoloPromo.Location = New System.Drawing.Point(170, 6)
        txtTitoloPromo.Name = "txtTitoloPromo"
        txtTitoloPromo.Size = New System.Drawing.Size(393, 24)
        txtTitoloPromo.TabIndex = 2
        txtTitoloPromo.TabStop = False
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.Location = New System.Drawing.Point(3, 8)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(193, 18)
        Label18.TabIndex = 44
        Label18.Text = "TITOLO PROMOZIONE"
        '
        'Panel5
        '
        Panel5.BackColor = System.Drawing.Color.GreenYellow
        Panel5.Controls.Add(Label17)
        Panel5.Controls.Add(txtDataSell_Out2)
        Panel5.Controls.Add(txtDataSell_Out1)
        Panel5.Location = New System.Drawing.Point(785, 14)
        Panel5.Name = "Panel5"
        Panel5.Size = New System.Drawing.Size(205, 52)
        Panel5.TabIndex = 268
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.Location = New System.Drawing.Point(3, 18)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(89, 18)
        Label17.TabIndex = 44
        Label17.Text = "SELL OUT"
        '
        'txtDataSell_Out2
        '
        txtDataSell_Out2.CalendarMonthBackground = System.Drawing.Color.Yellow
        txtDataSell_Out2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        txtDataSell_Out2.Location = New System.Drawing.Point(93, 28)
        txtDataSell_Out2.Name = "txtDataSell_Out2"
        txtDataSell_Out2.Size = New System.Drawing.Size(107, 24)
        txtDataSell_Out2.TabIndex = 10
        '
        'txtDataSell_Out1
        '
        txtDataSell_Out1.CalendarMonthBackground = System.Drawing.Color.Yellow
        txtDataSell_Out1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        txtDataSell_Out1.Location = New System.Drawing.Point(93, 4)
        txtDataSell_Out1.Name = "txtDataSell_Out1"
        txtDataSell_Out1.Size = New System.Drawing.Size(107, 24)
        txtDataSell_Out1.TabIndex = 9
        '
        'Panel4
        '
        Panel4.BackColor = System.Drawing.Color.SkyBlue
        Panel4.Controls.Add(Label6)
        Panel4.Controls.Add(txtDataSell_In2)
        Panel4.Controls.Add(txtDataSell_In1)
        Panel4.Location = New System.Drawing.Point(582, 14)
        Panel4.Name = "Panel4"
        Panel4.Size = New System.Drawing.Size(202, 52)
        Panel4.TabIndex = 267
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.Location = New System.Drawing.Point(5, 17)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(74, 18)
        Label6.TabIndex = 43
        Label6.Text = "SELL IN"
        '
        'txtDataSell_In2
        '
        txtDataSell_In2.CalendarMonthBackground = System.Drawing.Color.Yellow
        txtDataSell_In2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        txtDataSell_In2.Location = New System.Drawing.Point(90, 28)
        txtDataSell_In2.Name = "txtDataSell_In2"
        txtDataSell_In2.Size = New System.Drawing.Size(107, 24)
        txtDataSell_In2.TabIndex = 8
        '
        'txtDataSell_In1
        '
        txtDataSell_In1.CalendarMonthBackground = System.Drawing.Color.Yellow
        txtDataSell_In1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        txtDataSell_In1.Location = New System.Drawing.Point(90, 4)
        txtDataSell_In1.Name = "txtDataSell_In1"
        txtDataSell_In1.Size = New System.Drawing.Size(107, 24)
        txtDataSell_In1.TabIndex = 7
        '
        'lblCaric
        '
        lblCaric.AutoSize = True
        lblCaric.BackColor = System.Drawing.Color.Yellow
        lblCaric.Location = New System.Drawing.Point(499, 268)
        lblCaric.Name = "lblCaric"
        lblCaric.Size = New System.Drawing.Size(207, 17)
        lblCaric.TabIndex = 222
        lblCaric.Text = "Caricamento dati in corso ..."
        lblCaric.Visible = False
        '
        'GroupBox4
        '
        GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GroupBox4.Controls.Add(txtNoteOrd)
        GroupBox4.Controls.Add(ButtonChiudiGrid)
        GroupBox4.Controls.Add(Label42)
        GroupBox4.Controls.Add(PictureBox5)
        GroupBox4.Controls.Add(DataGridView1)
        GroupBox4.Controls.Add(DettOrdine)
        GroupBox4.Controls.Add(Label22)
        GroupBox4.Controls.Add(txtIDDVett)
        GroupBox4.Controls.Add(Label20)
        GroupBox4.Controls.Add(txtIDDest)
        GroupBox4.ForeColor = System.Drawing.Color.Black
        GroupBox4.Location = New System.Drawing.Point(6, 230)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(1187, 316)
        GroupBox4.TabIndex = 221
        GroupBox4.TabStop = False
        GroupBox4.Text = "Dettaglio Pomozione"
        '
        'txtNoteOrd
        '
        txtNoteOrd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtNoteOrd.Location = New System.Drawing.Point(54, 261)
        txtNoteOrd.MaxLength = 250
        txtNoteOrd.Multiline = True
        txtNoteOrd.Name = "txtNoteOrd"
        txtNoteOrd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        txtNoteOrd.Size = New System.Drawing.Size(1127, 45)
        txtNoteOrd.TabIndex = 271
        '
        'Label42
        '
        Label42.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label42.AutoSize = True
        Label42.ForeColor = System.Drawing.Color.Yellow
        Label42.Location = New System.Drawing.Point(5, 265)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(41, 17)
        Label42.TabIndex = 272
        Label42.Text = "Note"
        '
        'cbCliente
        '
        cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        cbCliente.BackColor = System.Drawing.SystemColors.Window
        cbCliente.FormattingEnabled = True
        cbCliente.ItemHeight = 17
        cbCliente.Location = New System.Drawing.Point(84, 42)
        cbCliente.Name = "cbCliente"
        cbCliente.Size = New System.Drawing.Size(450, 25)
        cbCliente.TabIndex = 1
        '
        'cbMandante
        '
        cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        cbMandante.BackColor = System.Drawing.SystemColors.Window
        cbMandante.FormattingEnabled = True
        cbMandante.ItemHeight = 17
        cbMandante.Location = New System.Drawing.Point(84, 14)
        cbMandante.Name = "cbMandante"
        cbMandante.Size = New System.Drawing.Size(450, 25)
        cbMandante.TabIndex = 0
        '
        'frmPromozioni
        '
        AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        BackColor = System.Drawing.SystemColors.Control
        ClientSize = New System.Drawing.Size(1924, 606)
        Controls.Add(GroupBox3)
        Controls.Add(GroupBox1)
        Controls.Add(GroupBox2)
        Controls.Add(Ordine)
        Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MaximizeBox = False
        MinimizeBox = False
        Name = "frmPromozioni"
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "Promozioni"
        CType(DettOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox8.ResumeLayout(False)
        GroupBox8.PerformLayout()
        CType(PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridListaOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        GroupBox1.ResumeLayout(False)
        GroupBox2.ResumeLayout(False)
        Ordine.ResumeLayout(False)
        Ordine.PerformLayout()
        Panel8.ResumeLayout(False)
        Panel8.PerformLayout()
        Panel7.ResumeLayout(False)
        Panel7.PerformLayout()
        Panel6.ResumeLayout(False)
        Panel6.PerformLayout()
        Panel5.ResumeLayout(False)
        Panel5.PerformLayout()
        Panel4.ResumeLayout(False)
        Panel4.PerformLayout()
        GroupBox4.ResumeLayout(False)
        GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


End Class

Partial Class frmPartite
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPartite))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxRate2 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Lista2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtNoteOrd = New System.Windows.Forms.TextBox()
        Me.GroupBoxRate = New System.Windows.Forms.GroupBox()
        Me.txtNumR = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Lista = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkPareggiato = New System.Windows.Forms.CheckBox()
        Me.cbPagamento = New System.Windows.Forms.ComboBox()
        Me.txtIDPag = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtPagamento = New System.Windows.Forms.TextBox()
        Me.txtDataRata = New System.Windows.Forms.DateTimePicker()
        Me.cbTipoMov = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtImp2Mov = New System.Windows.Forms.TextBox()
        Me.txtImpMov = New System.Windows.Forms.TextBox()
        Me.txtDescMov = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIDAge = New System.Windows.Forms.TextBox()
        Me.txtIDCli = New System.Windows.Forms.TextBox()
        Me.cbCliente = New System.Windows.Forms.ComboBox()
        Me.cbAgente = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtDataDoc = New System.Windows.Forms.DateTimePicker()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtNumDoc = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtIDP = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txtAnnoDoc = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbTipoDoc = New System.Windows.Forms.ComboBox()
        Me.cbMandante = New System.Windows.Forms.ComboBox()
        Me.txtIDMan = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtDataS2 = New System.Windows.Forms.TextBox()
        Me.txtDataS1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtData1 = New System.Windows.Forms.TextBox()
        Me.txtData2 = New System.Windows.Forms.TextBox()
        Me.txtNumDocRic = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NB = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkChiuse = New System.Windows.Forms.CheckBox()
        Me.chkAperte = New System.Windows.Forms.CheckBox()
        Me.txtIDAge1 = New System.Windows.Forms.TextBox()
        Me.cbAge = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbMan = New System.Windows.Forms.ComboBox()
        Me.txtIDMan1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtIDCli1 = New System.Windows.Forms.TextBox()
        Me.cbCli = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GridPartite = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodMan = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CodCli = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CodAge = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Chiusa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.cmdExcel = New System.Windows.Forms.Button()
        Me.ButtonCalcolatrice = New System.Windows.Forms.Button()
        Me.cmdPrrovvigioni = New System.Windows.Forms.Button()
        Me.RadioPerDitta = New System.Windows.Forms.RadioButton()
        Me.RadioPerClienti = New System.Windows.Forms.RadioButton()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdNuovaP = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBoxRate2.SuspendLayout()
        CType(Me.Lista2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxRate.SuspendLayout()
        CType(Me.Lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridPartite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBoxRate2)
        Me.GroupBox4.Controls.Add(Me.txtNoteOrd)
        Me.GroupBox4.Controls.Add(Me.GroupBoxRate)
        Me.GroupBox4.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Controls.Add(Me.GroupBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(441, 84)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1101, 598)
        Me.GroupBox4.TabIndex = 272
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'GroupBoxRate2
        '
        Me.GroupBoxRate2.Controls.Add(Me.Button2)
        Me.GroupBoxRate2.Controls.Add(Me.Lista2)
        Me.GroupBoxRate2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRate2.Location = New System.Drawing.Point(724, 200)
        Me.GroupBoxRate2.Name = "GroupBoxRate2"
        Me.GroupBoxRate2.Size = New System.Drawing.Size(330, 131)
        Me.GroupBoxRate2.TabIndex = 279
        Me.GroupBoxRate2.TabStop = False
        Me.GroupBoxRate2.Text = "Scadenze Caricate Aperte"
        Me.GroupBoxRate2.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(303, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 22)
        Me.Button2.TabIndex = 240
        Me.Button2.Text = "X"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Lista2
        '
        Me.Lista2.AllowUserToAddRows = False
        Me.Lista2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lista2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Lista2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn5})
        Me.Lista2.Location = New System.Drawing.Point(61, 17)
        Me.Lista2.Name = "Lista2"
        Me.Lista2.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Lista2.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Lista2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Lista2.Size = New System.Drawing.Size(263, 103)
        Me.Lista2.TabIndex = 239
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDMag"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn5.HeaderText = "DataRata"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'txtNoteOrd
        '
        Me.txtNoteOrd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteOrd.Location = New System.Drawing.Point(142, 365)
        Me.txtNoteOrd.MaxLength = 250
        Me.txtNoteOrd.Multiline = True
        Me.txtNoteOrd.Name = "txtNoteOrd"
        Me.txtNoteOrd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteOrd.Size = New System.Drawing.Size(562, 45)
        Me.txtNoteOrd.TabIndex = 12
        '
        'GroupBoxRate
        '
        Me.GroupBoxRate.Controls.Add(Me.txtNumR)
        Me.GroupBoxRate.Controls.Add(Me.Label55)
        Me.GroupBoxRate.Controls.Add(Me.Button8)
        Me.GroupBoxRate.Controls.Add(Me.Lista)
        Me.GroupBoxRate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRate.Location = New System.Drawing.Point(724, 20)
        Me.GroupBoxRate.Name = "GroupBoxRate"
        Me.GroupBoxRate.Size = New System.Drawing.Size(330, 146)
        Me.GroupBoxRate.TabIndex = 278
        Me.GroupBoxRate.TabStop = False
        Me.GroupBoxRate.Text = "Rate/Scadenze"
        Me.GroupBoxRate.Visible = False
        '
        'txtNumR
        '
        Me.txtNumR.Enabled = False
        Me.txtNumR.Location = New System.Drawing.Point(10, 99)
        Me.txtNumR.MaxLength = 100
        Me.txtNumR.Name = "txtNumR"
        Me.txtNumR.Size = New System.Drawing.Size(40, 28)
        Me.txtNumR.TabIndex = 241
        Me.txtNumR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(14, 82)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(46, 20)
        Me.Label55.TabIndex = 242
        Me.Label55.Text = "N.R."
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Red
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(303, 18)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 22)
        Me.Button8.TabIndex = 240
        Me.Button8.Text = "X"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Lista
        '
        Me.Lista.AllowUserToAddRows = False
        Me.Lista.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Lista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn19})
        Me.Lista.Location = New System.Drawing.Point(61, 17)
        Me.Lista.Name = "Lista"
        Me.Lista.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Lista.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.Lista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Lista.Size = New System.Drawing.Size(263, 114)
        Me.Lista.TabIndex = 239
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDMag"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn4.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn19.HeaderText = "DataRata"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkPareggiato)
        Me.GroupBox3.Controls.Add(Me.cbPagamento)
        Me.GroupBox3.Controls.Add(Me.txtIDPag)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txtPagamento)
        Me.GroupBox3.Controls.Add(Me.txtDataRata)
        Me.GroupBox3.Controls.Add(Me.cbTipoMov)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtImp2Mov)
        Me.GroupBox3.Controls.Add(Me.txtImpMov)
        Me.GroupBox3.Controls.Add(Me.txtDescMov)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtIDAge)
        Me.GroupBox3.Controls.Add(Me.txtIDCli)
        Me.GroupBox3.Controls.Add(Me.cbCliente)
        Me.GroupBox3.Controls.Add(Me.cbAgente)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 157)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(712, 270)
        Me.GroupBox3.TabIndex = 273
        Me.GroupBox3.TabStop = False
        '
        'chkPareggiato
        '
        Me.chkPareggiato.AutoSize = True
        Me.chkPareggiato.Location = New System.Drawing.Point(568, 75)
        Me.chkPareggiato.Name = "chkPareggiato"
        Me.chkPareggiato.Size = New System.Drawing.Size(196, 24)
        Me.chkPareggiato.TabIndex = 280
        Me.chkPareggiato.Text = "Pareggiato (Si/No)"
        Me.chkPareggiato.UseVisualStyleBackColor = True
        '
        'cbPagamento
        '
        Me.cbPagamento.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbPagamento.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPagamento.BackColor = System.Drawing.SystemColors.Window
        Me.cbPagamento.FormattingEnabled = True
        Me.cbPagamento.ItemHeight = 20
        Me.cbPagamento.Location = New System.Drawing.Point(135, 72)
        Me.cbPagamento.Name = "cbPagamento"
        Me.cbPagamento.Size = New System.Drawing.Size(376, 28)
        Me.cbPagamento.TabIndex = 6
        '
        'txtIDPag
        '
        Me.txtIDPag.Enabled = False
        Me.txtIDPag.Location = New System.Drawing.Point(514, 72)
        Me.txtIDPag.MaxLength = 2
        Me.txtIDPag.Name = "txtIDPag"
        Me.txtIDPag.ReadOnly = True
        Me.txtIDPag.Size = New System.Drawing.Size(45, 28)
        Me.txtIDPag.TabIndex = 278
        Me.txtIDPag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 78)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(105, 20)
        Me.Label23.TabIndex = 277
        Me.Label23.Text = "Pagamento"
        '
        'txtPagamento
        '
        Me.txtPagamento.Enabled = False
        Me.txtPagamento.Location = New System.Drawing.Point(287, 99)
        Me.txtPagamento.Name = "txtPagamento"
        Me.txtPagamento.Size = New System.Drawing.Size(110, 28)
        Me.txtPagamento.TabIndex = 276
        '
        'txtDataRata
        '
        Me.txtDataRata.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataRata.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDataRata.Location = New System.Drawing.Point(545, 99)
        Me.txtDataRata.Name = "txtDataRata"
        Me.txtDataRata.Size = New System.Drawing.Size(151, 28)
        Me.txtDataRata.TabIndex = 8
        '
        'cbTipoMov
        '
        Me.cbTipoMov.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoMov.FormattingEnabled = True
        Me.cbTipoMov.ItemHeight = 20
        Me.cbTipoMov.Items.AddRange(New Object() {"A - ATTIVO", "P - PASSIVO"})
        Me.cbTipoMov.Location = New System.Drawing.Point(136, 99)
        Me.cbTipoMov.Name = "cbTipoMov"
        Me.cbTipoMov.Size = New System.Drawing.Size(145, 28)
        Me.cbTipoMov.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 210)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 20)
        Me.Label9.TabIndex = 275
        Me.Label9.Text = "Note"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 20)
        Me.Label8.TabIndex = 272
        Me.Label8.Text = "Movimento"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(159, 20)
        Me.Label7.TabIndex = 271
        Me.Label7.Text = "Spese o Interessi"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 157)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 20)
        Me.Label6.TabIndex = 270
        Me.Label6.Text = "Importo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 20)
        Me.Label5.TabIndex = 269
        Me.Label5.Text = "Descrizione"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 20)
        Me.Label4.TabIndex = 268
        Me.Label4.Text = "Tipo Movimento"
        '
        'txtImp2Mov
        '
        Me.txtImp2Mov.Location = New System.Drawing.Point(136, 180)
        Me.txtImp2Mov.Name = "txtImp2Mov"
        Me.txtImp2Mov.Size = New System.Drawing.Size(100, 28)
        Me.txtImp2Mov.TabIndex = 11
        Me.txtImp2Mov.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImpMov
        '
        Me.txtImpMov.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpMov.Location = New System.Drawing.Point(136, 153)
        Me.txtImpMov.Name = "txtImpMov"
        Me.txtImpMov.Size = New System.Drawing.Size(100, 28)
        Me.txtImpMov.TabIndex = 10
        Me.txtImpMov.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDescMov
        '
        Me.txtDescMov.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescMov.Location = New System.Drawing.Point(136, 126)
        Me.txtDescMov.Name = "txtDescMov"
        Me.txtDescMov.Size = New System.Drawing.Size(562, 28)
        Me.txtDescMov.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(401, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(184, 20)
        Me.Label3.TabIndex = 263
        Me.Label3.Text = "Data Rata/Scadenza"
        '
        'txtIDAge
        '
        Me.txtIDAge.Enabled = False
        Me.txtIDAge.Location = New System.Drawing.Point(403, 46)
        Me.txtIDAge.MaxLength = 2
        Me.txtIDAge.Name = "txtIDAge"
        Me.txtIDAge.ReadOnly = True
        Me.txtIDAge.Size = New System.Drawing.Size(45, 28)
        Me.txtIDAge.TabIndex = 261
        Me.txtIDAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDCli
        '
        Me.txtIDCli.Enabled = False
        Me.txtIDCli.Location = New System.Drawing.Point(662, 19)
        Me.txtIDCli.MaxLength = 2
        Me.txtIDCli.Name = "txtIDCli"
        Me.txtIDCli.ReadOnly = True
        Me.txtIDCli.Size = New System.Drawing.Size(45, 28)
        Me.txtIDCli.TabIndex = 260
        Me.txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 20
        Me.cbCliente.Location = New System.Drawing.Point(136, 19)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(525, 28)
        Me.cbCliente.TabIndex = 4
        '
        'cbAgente
        '
        Me.cbAgente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgente.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgente.FormattingEnabled = True
        Me.cbAgente.ItemHeight = 20
        Me.cbAgente.Location = New System.Drawing.Point(135, 46)
        Me.cbAgente.Name = "cbAgente"
        Me.cbAgente.Size = New System.Drawing.Size(262, 28)
        Me.cbAgente.TabIndex = 5
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(3, 50)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(70, 20)
        Me.Label44.TabIndex = 259
        Me.Label44.Text = "Agente"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(4, 23)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 20)
        Me.Label46.TabIndex = 258
        Me.Label46.Text = "Cliente"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtDataDoc)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.txtNumDoc)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.txtIDP)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.txtAnnoDoc)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cbTipoDoc)
        Me.GroupBox1.Controls.Add(Me.cbMandante)
        Me.GroupBox1.Controls.Add(Me.txtIDMan)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(710, 120)
        Me.GroupBox1.TabIndex = 272
        Me.GroupBox1.TabStop = False
        '
        'txtDataDoc
        '
        Me.txtDataDoc.CalendarFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataDoc.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataDoc.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDataDoc.Location = New System.Drawing.Point(493, 50)
        Me.txtDataDoc.Name = "txtDataDoc"
        Me.txtDataDoc.Size = New System.Drawing.Size(145, 26)
        Me.txtDataDoc.TabIndex = 3
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gold
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(535, 78)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(168, 30)
        Me.Button3.TabIndex = 274
        Me.Button3.Text = "Visualizza Movimenti"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'txtNumDoc
        '
        Me.txtNumDoc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Location = New System.Drawing.Point(135, 82)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Size = New System.Drawing.Size(208, 31)
        Me.txtNumDoc.TabIndex = 2
        Me.txtNumDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Orange
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(352, 78)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(168, 30)
        Me.Button1.TabIndex = 273
        Me.Button1.Text = "Visualizza Scadenze"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtIDP
        '
        Me.txtIDP.Enabled = False
        Me.txtIDP.Location = New System.Drawing.Point(87, 17)
        Me.txtIDP.MaxLength = 2
        Me.txtIDP.Name = "txtIDP"
        Me.txtIDP.ReadOnly = True
        Me.txtIDP.Size = New System.Drawing.Size(45, 28)
        Me.txtIDP.TabIndex = 272
        Me.txtIDP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDP.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(690, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox1.TabIndex = 255
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txtAnnoDoc
        '
        Me.txtAnnoDoc.BackColor = System.Drawing.SystemColors.Control
        Me.txtAnnoDoc.Enabled = False
        Me.txtAnnoDoc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnnoDoc.Location = New System.Drawing.Point(644, 48)
        Me.txtAnnoDoc.Name = "txtAnnoDoc"
        Me.txtAnnoDoc.Size = New System.Drawing.Size(59, 31)
        Me.txtAnnoDoc.TabIndex = 275
        Me.txtAnnoDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 25)
        Me.Label2.TabIndex = 252
        Me.Label2.Text = "N° Doc."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(349, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 25)
        Me.Label1.TabIndex = 251
        Me.Label1.Text = "Data Doc."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 51)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(118, 25)
        Me.Label19.TabIndex = 249
        Me.Label19.Text = "Tipo Doc."
        '
        'cbTipoDoc
        '
        Me.cbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoDoc.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoDoc.FormattingEnabled = True
        Me.cbTipoDoc.Items.AddRange(New Object() {"FA - Fattura", "FS - Fattura Spese", "ND - Nota Debito", "IN - Insoluto", "NC - Nota Credito", "AC - Acconto "})
        Me.cbTipoDoc.Location = New System.Drawing.Point(135, 49)
        Me.cbTipoDoc.Name = "cbTipoDoc"
        Me.cbTipoDoc.Size = New System.Drawing.Size(208, 26)
        Me.cbTipoDoc.TabIndex = 1
        '
        'cbMandante
        '
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandante.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.ItemHeight = 18
        Me.cbMandante.Location = New System.Drawing.Point(133, 17)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(505, 26)
        Me.cbMandante.TabIndex = 0
        '
        'txtIDMan
        '
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDMan.Location = New System.Drawing.Point(640, 16)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.ReadOnly = True
        Me.txtIDMan.Size = New System.Drawing.Size(45, 31)
        Me.txtIDMan.TabIndex = 247
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(4, 20)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(121, 25)
        Me.Label47.TabIndex = 246
        Me.Label47.Text = "Mandante"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox5)
        Me.GroupBox6.Controls.Add(Me.GridPartite)
        Me.GroupBox6.Location = New System.Drawing.Point(111, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1101, 598)
        Me.GroupBox6.TabIndex = 276
        Me.GroupBox6.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.CheckBox2)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Controls.Add(Me.GroupBox2)
        Me.GroupBox5.Controls.Add(Me.txtNumDocRic)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.NB)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.chkChiuse)
        Me.GroupBox5.Controls.Add(Me.chkAperte)
        Me.GroupBox5.Controls.Add(Me.txtIDAge1)
        Me.GroupBox5.Controls.Add(Me.cbAge)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.cbMan)
        Me.GroupBox5.Controls.Add(Me.txtIDMan1)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.txtIDCli1)
        Me.GroupBox5.Controls.Add(Me.cbCli)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1080, 138)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(698, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 20)
        Me.Label24.TabIndex = 46
        Me.Label24.Text = "ENTRATE"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(790, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(74, 20)
        Me.Label25.TabIndex = 47
        Me.Label25.Text = "USCITE"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(876, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 20)
        Me.Label26.TabIndex = 289
        Me.Label26.Text = "SALDO"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(494, 107)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(236, 24)
        Me.CheckBox2.TabIndex = 288
        Me.CheckBox2.Text = "Descrizione con Agente"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button5)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.txtDataS2)
        Me.GroupBox7.Controls.Add(Me.txtDataS1)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Location = New System.Drawing.Point(701, 89)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(372, 45)
        Me.GroupBox7.TabIndex = 287
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Date Documenti"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(341, 15)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(23, 21)
        Me.Button5.TabIndex = 327
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(6, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(148, 20)
        Me.Label21.TabIndex = 288
        Me.Label21.Text = "Date Scadenze"
        '
        'txtDataS2
        '
        Me.txtDataS2.Location = New System.Drawing.Point(252, 16)
        Me.txtDataS2.Name = "txtDataS2"
        Me.txtDataS2.Size = New System.Drawing.Size(85, 28)
        Me.txtDataS2.TabIndex = 289
        Me.txtDataS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataS1
        '
        Me.txtDataS1.Location = New System.Drawing.Point(140, 16)
        Me.txtDataS1.Name = "txtDataS1"
        Me.txtDataS1.Size = New System.Drawing.Size(85, 28)
        Me.txtDataS1.TabIndex = 288
        Me.txtDataS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(108, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 20)
        Me.Label18.TabIndex = 283
        Me.Label18.Text = "Dal"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(231, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 20)
        Me.Label20.TabIndex = 282
        Me.Label20.Text = "Al"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txtData1)
        Me.GroupBox2.Controls.Add(Me.txtData2)
        Me.GroupBox2.Location = New System.Drawing.Point(701, 42)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(372, 45)
        Me.GroupBox2.TabIndex = 286
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Date Documenti"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(341, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(23, 21)
        Me.Button4.TabIndex = 326
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(6, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(162, 20)
        Me.Label22.TabIndex = 289
        Me.Label22.Text = "Date Documenti"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(231, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 20)
        Me.Label13.TabIndex = 275
        Me.Label13.Text = "Al"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(108, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 20)
        Me.Label14.TabIndex = 276
        Me.Label14.Text = "Dal"
        '
        'txtData1
        '
        Me.txtData1.Location = New System.Drawing.Point(140, 16)
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(85, 28)
        Me.txtData1.TabIndex = 277
        Me.txtData1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtData2
        '
        Me.txtData2.Location = New System.Drawing.Point(252, 16)
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(85, 28)
        Me.txtData2.TabIndex = 278
        Me.txtData2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumDocRic
        '
        Me.txtNumDocRic.Location = New System.Drawing.Point(121, 103)
        Me.txtNumDocRic.Name = "txtNumDocRic"
        Me.txtNumDocRic.Size = New System.Drawing.Size(101, 28)
        Me.txtNumDocRic.TabIndex = 281
        Me.txtNumDocRic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 106)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 20)
        Me.Label17.TabIndex = 280
        Me.Label17.Text = "Num. Doc."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(962, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 22)
        Me.Label16.TabIndex = 279
        Me.Label16.Text = "N°Partite"
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.Location = New System.Drawing.Point(1042, 23)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(23, 20)
        Me.NB.TabIndex = 46
        Me.NB.Text = "#"
        Me.NB.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(10, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 20)
        Me.Label15.TabIndex = 274
        Me.Label15.Text = "Filtri"
        '
        'chkChiuse
        '
        Me.chkChiuse.AutoSize = True
        Me.chkChiuse.Location = New System.Drawing.Point(360, 105)
        Me.chkChiuse.Name = "chkChiuse"
        Me.chkChiuse.Size = New System.Drawing.Size(155, 24)
        Me.chkChiuse.TabIndex = 271
        Me.chkChiuse.Text = "Partite Chiuse"
        Me.chkChiuse.UseVisualStyleBackColor = True
        '
        'chkAperte
        '
        Me.chkAperte.AutoSize = True
        Me.chkAperte.Checked = True
        Me.chkAperte.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAperte.Location = New System.Drawing.Point(229, 105)
        Me.chkAperte.Name = "chkAperte"
        Me.chkAperte.Size = New System.Drawing.Size(154, 24)
        Me.chkAperte.TabIndex = 270
        Me.chkAperte.Text = "Partite Aperte"
        Me.chkAperte.UseVisualStyleBackColor = True
        '
        'txtIDAge1
        '
        Me.txtIDAge1.Enabled = False
        Me.txtIDAge1.Location = New System.Drawing.Point(638, 75)
        Me.txtIDAge1.MaxLength = 2
        Me.txtIDAge1.Name = "txtIDAge1"
        Me.txtIDAge1.ReadOnly = True
        Me.txtIDAge1.Size = New System.Drawing.Size(45, 28)
        Me.txtIDAge1.TabIndex = 269
        Me.txtIDAge1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbAge
        '
        Me.cbAge.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAge.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAge.BackColor = System.Drawing.SystemColors.Window
        Me.cbAge.FormattingEnabled = True
        Me.cbAge.ItemHeight = 20
        Me.cbAge.Location = New System.Drawing.Point(121, 75)
        Me.cbAge.Name = "cbAge"
        Me.cbAge.Size = New System.Drawing.Size(515, 28)
        Me.cbAge.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 78)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 20)
        Me.Label12.TabIndex = 268
        Me.Label12.Text = "Agente"
        '
        'cbMan
        '
        Me.cbMan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMan.BackColor = System.Drawing.SystemColors.Window
        Me.cbMan.FormattingEnabled = True
        Me.cbMan.ItemHeight = 20
        Me.cbMan.Location = New System.Drawing.Point(121, 20)
        Me.cbMan.Name = "cbMan"
        Me.cbMan.Size = New System.Drawing.Size(515, 28)
        Me.cbMan.TabIndex = 0
        '
        'txtIDMan1
        '
        Me.txtIDMan1.Enabled = False
        Me.txtIDMan1.Location = New System.Drawing.Point(638, 19)
        Me.txtIDMan1.MaxLength = 2
        Me.txtIDMan1.Name = "txtIDMan1"
        Me.txtIDMan1.ReadOnly = True
        Me.txtIDMan1.Size = New System.Drawing.Size(45, 28)
        Me.txtIDMan1.TabIndex = 266
        Me.txtIDMan1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(141, 20)
        Me.Label11.TabIndex = 265
        Me.Label11.Text = "Ditta Mandante"
        '
        'txtIDCli1
        '
        Me.txtIDCli1.Enabled = False
        Me.txtIDCli1.Location = New System.Drawing.Point(638, 47)
        Me.txtIDCli1.MaxLength = 2
        Me.txtIDCli1.Name = "txtIDCli1"
        Me.txtIDCli1.ReadOnly = True
        Me.txtIDCli1.Size = New System.Drawing.Size(45, 28)
        Me.txtIDCli1.TabIndex = 263
        Me.txtIDCli1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCli
        '
        Me.cbCli.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCli.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCli.BackColor = System.Drawing.SystemColors.Window
        Me.cbCli.FormattingEnabled = True
        Me.cbCli.ItemHeight = 20
        Me.cbCli.Location = New System.Drawing.Point(121, 47)
        Me.cbCli.Name = "cbCli"
        Me.cbCli.Size = New System.Drawing.Size(515, 28)
        Me.cbCli.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 20)
        Me.Label10.TabIndex = 262
        Me.Label10.Text = "Cliente"
        '
        'GridPartite
        '
        Me.GridPartite.AllowUserToAddRows = False
        Me.GridPartite.AllowUserToDeleteRows = False
        Me.GridPartite.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridPartite.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridPartite.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridPartite.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.CodMan, Me.CodCli, Me.CodAge, Me.Chiusa})
        Me.GridPartite.Location = New System.Drawing.Point(11, 156)
        Me.GridPartite.MultiSelect = False
        Me.GridPartite.Name = "GridPartite"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridPartite.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridPartite.RowHeadersVisible = False
        Me.GridPartite.RowHeadersWidth = 5
        Me.GridPartite.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridPartite.Size = New System.Drawing.Size(1080, 433)
        Me.GridPartite.TabIndex = 45
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 50
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "IDRiga"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn18.HeaderText = "DATA SCADENZA"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 90
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn20.HeaderText = "DESCRIZIONE (tipo-numero-data-pagamento)"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 635
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn21.HeaderText = "ENTRATA"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 95
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn22.HeaderText = "USCITA"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 98
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn23.HeaderText = "TOTALE"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 105
        '
        'CodMan
        '
        Me.CodMan.HeaderText = "CodMan"
        Me.CodMan.Name = "CodMan"
        Me.CodMan.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CodMan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CodMan.Visible = False
        '
        'CodCli
        '
        Me.CodCli.HeaderText = "CodCli"
        Me.CodCli.Name = "CodCli"
        Me.CodCli.Visible = False
        '
        'CodAge
        '
        Me.CodAge.HeaderText = "CodAge"
        Me.CodAge.Name = "CodAge"
        Me.CodAge.Visible = False
        '
        'Chiusa
        '
        Me.Chiusa.HeaderText = "Sel."
        Me.Chiusa.Name = "Chiusa"
        Me.Chiusa.Width = 35
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.cmdExcel)
        Me.GroupBox8.Controls.Add(Me.ButtonCalcolatrice)
        Me.GroupBox8.Controls.Add(Me.cmdPrrovvigioni)
        Me.GroupBox8.Controls.Add(Me.RadioPerDitta)
        Me.GroupBox8.Controls.Add(Me.RadioPerClienti)
        Me.GroupBox8.Controls.Add(Me.cmdAnnulla)
        Me.GroupBox8.Controls.Add(Me.cmdStampa)
        Me.GroupBox8.Controls.Add(Me.cmdElimina)
        Me.GroupBox8.Controls.Add(Me.cmdModifica)
        Me.GroupBox8.Controls.Add(Me.cmdSalva)
        Me.GroupBox8.Controls.Add(Me.cmdNuovaP)
        Me.GroupBox8.Controls.Add(Me.cmdCerca)
        Me.GroupBox8.Controls.Add(Me.Button9)
        Me.GroupBox8.Location = New System.Drawing.Point(5, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(100, 598)
        Me.GroupBox8.TabIndex = 257
        Me.GroupBox8.TabStop = False
        '
        'cmdExcel
        '
        Me.cmdExcel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExcel.Image = CType(resources.GetObject("cmdExcel.Image"), System.Drawing.Image)
        Me.cmdExcel.Location = New System.Drawing.Point(9, 390)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(40, 40)
        Me.cmdExcel.TabIndex = 249
        Me.cmdExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdExcel.UseVisualStyleBackColor = False
        '
        'ButtonCalcolatrice
        '
        Me.ButtonCalcolatrice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCalcolatrice.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCalcolatrice.Image = CType(resources.GetObject("ButtonCalcolatrice.Image"), System.Drawing.Image)
        Me.ButtonCalcolatrice.Location = New System.Drawing.Point(9, 488)
        Me.ButtonCalcolatrice.Name = "ButtonCalcolatrice"
        Me.ButtonCalcolatrice.Size = New System.Drawing.Size(80, 50)
        Me.ButtonCalcolatrice.TabIndex = 248
        Me.ButtonCalcolatrice.UseVisualStyleBackColor = True
        '
        'cmdPrrovvigioni
        '
        Me.cmdPrrovvigioni.BackColor = System.Drawing.Color.Lime
        Me.cmdPrrovvigioni.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrrovvigioni.Image = CType(resources.GetObject("cmdPrrovvigioni.Image"), System.Drawing.Image)
        Me.cmdPrrovvigioni.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdPrrovvigioni.Location = New System.Drawing.Point(9, 338)
        Me.cmdPrrovvigioni.Name = "cmdPrrovvigioni"
        Me.cmdPrrovvigioni.Size = New System.Drawing.Size(84, 45)
        Me.cmdPrrovvigioni.TabIndex = 247
        Me.cmdPrrovvigioni.Text = "Provvigioni"
        Me.cmdPrrovvigioni.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdPrrovvigioni.UseVisualStyleBackColor = False
        '
        'RadioPerDitta
        '
        Me.RadioPerDitta.AutoSize = True
        Me.RadioPerDitta.Location = New System.Drawing.Point(10, 49)
        Me.RadioPerDitta.Name = "RadioPerDitta"
        Me.RadioPerDitta.Size = New System.Drawing.Size(108, 24)
        Me.RadioPerDitta.TabIndex = 246
        Me.RadioPerDitta.Text = "per ditta"
        Me.RadioPerDitta.UseVisualStyleBackColor = True
        '
        'RadioPerClienti
        '
        Me.RadioPerClienti.AutoSize = True
        Me.RadioPerClienti.Checked = True
        Me.RadioPerClienti.Location = New System.Drawing.Point(9, 24)
        Me.RadioPerClienti.Name = "RadioPerClienti"
        Me.RadioPerClienti.Size = New System.Drawing.Size(125, 24)
        Me.RadioPerClienti.TabIndex = 245
        Me.RadioPerClienti.TabStop = True
        Me.RadioPerClienti.Text = "per cliente"
        Me.RadioPerClienti.UseVisualStyleBackColor = True
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAnnulla.Enabled = False
        Me.cmdAnnulla.Image = CType(resources.GetObject("cmdAnnulla.Image"), System.Drawing.Image)
        Me.cmdAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAnnulla.Location = New System.Drawing.Point(9, 202)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(84, 30)
        Me.cmdAnnulla.TabIndex = 244
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAnnulla.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.Location = New System.Drawing.Point(50, 390)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(40, 40)
        Me.cmdStampa.TabIndex = 238
        Me.cmdStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'cmdElimina
        '
        Me.cmdElimina.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdElimina.Enabled = False
        Me.cmdElimina.Image = CType(resources.GetObject("cmdElimina.Image"), System.Drawing.Image)
        Me.cmdElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdElimina.Location = New System.Drawing.Point(9, 123)
        Me.cmdElimina.Name = "cmdElimina"
        Me.cmdElimina.Size = New System.Drawing.Size(84, 45)
        Me.cmdElimina.TabIndex = 237
        Me.cmdElimina.Text = "Elimina"
        Me.cmdElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdElimina.UseVisualStyleBackColor = False
        '
        'cmdModifica
        '
        Me.cmdModifica.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdModifica.Enabled = False
        Me.cmdModifica.Image = CType(resources.GetObject("cmdModifica.Image"), System.Drawing.Image)
        Me.cmdModifica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdModifica.Location = New System.Drawing.Point(9, 170)
        Me.cmdModifica.Name = "cmdModifica"
        Me.cmdModifica.Size = New System.Drawing.Size(84, 30)
        Me.cmdModifica.TabIndex = 236
        Me.cmdModifica.Text = "Modifica"
        Me.cmdModifica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdModifica.UseVisualStyleBackColor = False
        '
        'cmdSalva
        '
        Me.cmdSalva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSalva.Enabled = False
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalva.Location = New System.Drawing.Point(9, 291)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(84, 45)
        Me.cmdSalva.TabIndex = 0
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'cmdNuovaP
        '
        Me.cmdNuovaP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuovaP.Image = CType(resources.GetObject("cmdNuovaP.Image"), System.Drawing.Image)
        Me.cmdNuovaP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNuovaP.Location = New System.Drawing.Point(9, 244)
        Me.cmdNuovaP.Name = "cmdNuovaP"
        Me.cmdNuovaP.Size = New System.Drawing.Size(84, 45)
        Me.cmdNuovaP.TabIndex = 1
        Me.cmdNuovaP.Text = "Nuovo"
        Me.cmdNuovaP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNuovaP.UseVisualStyleBackColor = False
        '
        'cmdCerca
        '
        Me.cmdCerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCerca.Image = CType(resources.GetObject("cmdCerca.Image"), System.Drawing.Image)
        Me.cmdCerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCerca.Location = New System.Drawing.Point(9, 76)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(84, 45)
        Me.cmdCerca.TabIndex = 2
        Me.cmdCerca.Text = "Cerca"
        Me.cmdCerca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCerca.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(9, 551)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(80, 40)
        Me.Button9.TabIndex = 233
        Me.Button9.Text = "Chiudi"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = False
        '
        'frmPartite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1226, 606)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox6)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPartite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione Partite"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBoxRate2.ResumeLayout(False)
        CType(Me.Lista2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxRate.ResumeLayout(False)
        Me.GroupBoxRate.PerformLayout()
        CType(Me.Lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.GridPartite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

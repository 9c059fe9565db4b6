Partial Class frmVelinatura
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVelinatura))
        Me.Elenco = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtIDPag = New System.Windows.Forms.TextBox()
        Me.txtCodAge = New System.Windows.Forms.TextBox()
        Me.txtCodCli = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtImpAg = New System.Windows.Forms.TextBox()
        Me.txtPercAg = New System.Windows.Forms.TextBox()
        Me.txtImpAz = New System.Windows.Forms.TextBox()
        Me.txtPercAz = New System.Windows.Forms.TextBox()
        Me.txtTotImporto = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtData = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNum = New System.Windows.Forms.TextBox()
        Me.txtTipo = New System.Windows.Forms.TextBox()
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
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Imponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImpAz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.incAz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDOrdine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.incAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.difTar1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.incAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDFat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDAge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDPag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scontistica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UltimoPag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtIDMan = New System.Windows.Forms.TextBox()
        Me.txtIDCli = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txtData4 = New System.Windows.Forms.DateTimePicker()
        Me.txtData3 = New System.Windows.Forms.DateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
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
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbCliente = New System.Windows.Forms.ComboBox()
        Me.txtIDAge = New System.Windows.Forms.TextBox()
        Me.cbAgente = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtIDRiga = New System.Windows.Forms.TextBox()
        Me.cmdDuplica = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdRicalcolo = New System.Windows.Forms.Button()
        Me.txtIDFat = New System.Windows.Forms.TextBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Elenco.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Elenco
        '
        Me.Elenco.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Elenco.Controls.Add(Me.GroupBox1)
        Me.Elenco.Controls.Add(Me.lblTot4)
        Me.Elenco.Controls.Add(Me.lblTot3)
        Me.Elenco.Controls.Add(Me.lblTot2)
        Me.Elenco.Controls.Add(Me.lblTot1)
        Me.Elenco.Controls.Add(Me.NB)
        Me.Elenco.Controls.Add(Me.GridOrdini)
        Me.Elenco.Location = New System.Drawing.Point(110, 161)
        Me.Elenco.Name = "Elenco"
        Me.Elenco.Size = New System.Drawing.Size(1110, 432)
        Me.Elenco.TabIndex = 167
        Me.Elenco.TabStop = False
        Me.Elenco.Text = "Elenco Documenti in archivio"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtIDPag)
        Me.GroupBox1.Controls.Add(Me.txtCodAge)
        Me.GroupBox1.Controls.Add(Me.txtCodCli)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtImpAg)
        Me.GroupBox1.Controls.Add(Me.txtPercAg)
        Me.GroupBox1.Controls.Add(Me.txtImpAz)
        Me.GroupBox1.Controls.Add(Me.txtPercAz)
        Me.GroupBox1.Controls.Add(Me.txtTotImporto)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtData)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtNum)
        Me.GroupBox1.Controls.Add(Me.txtTipo)
        Me.GroupBox1.Location = New System.Drawing.Point(390, 164)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 213)
        Me.GroupBox1.TabIndex = 168
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(196, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "IDPag"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(196, 45)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Codge"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(197, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 13)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "CodCli"
        '
        'txtIDPag
        '
        Me.txtIDPag.Location = New System.Drawing.Point(247, 70)
        Me.txtIDPag.Name = "txtIDPag"
        Me.txtIDPag.Size = New System.Drawing.Size(83, 21)
        Me.txtIDPag.TabIndex = 16
        '
        'txtCodAge
        '
        Me.txtCodAge.Location = New System.Drawing.Point(247, 42)
        Me.txtCodAge.Name = "txtCodAge"
        Me.txtCodAge.Size = New System.Drawing.Size(83, 21)
        Me.txtCodAge.TabIndex = 15
        '
        'txtCodCli
        '
        Me.txtCodCli.Location = New System.Drawing.Point(247, 15)
        Me.txtCodCli.Name = "txtCodCli"
        Me.txtCodCli.Size = New System.Drawing.Size(83, 21)
        Me.txtCodCli.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 160)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Ag"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 132)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Az"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Imponibile"
        '
        'txtImpAg
        '
        Me.txtImpAg.Location = New System.Drawing.Point(95, 156)
        Me.txtImpAg.Name = "txtImpAg"
        Me.txtImpAg.Size = New System.Drawing.Size(83, 21)
        Me.txtImpAg.TabIndex = 10
        '
        'txtPercAg
        '
        Me.txtPercAg.Location = New System.Drawing.Point(53, 156)
        Me.txtPercAg.Name = "txtPercAg"
        Me.txtPercAg.Size = New System.Drawing.Size(36, 21)
        Me.txtPercAg.TabIndex = 9
        '
        'txtImpAz
        '
        Me.txtImpAz.Location = New System.Drawing.Point(95, 129)
        Me.txtImpAz.Name = "txtImpAz"
        Me.txtImpAz.Size = New System.Drawing.Size(83, 21)
        Me.txtImpAz.TabIndex = 8
        '
        'txtPercAz
        '
        Me.txtPercAz.Location = New System.Drawing.Point(53, 129)
        Me.txtPercAz.Name = "txtPercAz"
        Me.txtPercAz.Size = New System.Drawing.Size(36, 21)
        Me.txtPercAz.TabIndex = 7
        '
        'txtTotImporto
        '
        Me.txtTotImporto.Location = New System.Drawing.Point(95, 102)
        Me.txtTotImporto.Name = "txtTotImporto"
        Me.txtTotImporto.Size = New System.Drawing.Size(83, 21)
        Me.txtTotImporto.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Data"
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(53, 74)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(83, 21)
        Me.txtData.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Num"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Tipo"
        '
        'txtNum
        '
        Me.txtNum.Location = New System.Drawing.Point(53, 47)
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(141, 21)
        Me.txtNum.TabIndex = 1
        '
        'txtTipo
        '
        Me.txtTipo.Location = New System.Drawing.Point(53, 20)
        Me.txtTipo.Name = "txtTipo"
        Me.txtTipo.Size = New System.Drawing.Size(50, 21)
        Me.txtTipo.TabIndex = 0
        '
        'lblTot4
        '
        Me.lblTot4.AutoSize = True
        Me.lblTot4.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot4.Location = New System.Drawing.Point(923, 28)
        Me.lblTot4.Name = "lblTot4"
        Me.lblTot4.Size = New System.Drawing.Size(90, 13)
        Me.lblTot4.TabIndex = 49
        Me.lblTot4.Text = "Importo AG1"
        Me.lblTot4.Visible = False
        '
        'lblTot3
        '
        Me.lblTot3.AutoSize = True
        Me.lblTot3.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot3.Location = New System.Drawing.Point(681, 28)
        Me.lblTot3.Name = "lblTot3"
        Me.lblTot3.Size = New System.Drawing.Size(82, 13)
        Me.lblTot3.TabIndex = 48
        Me.lblTot3.Text = "Importo AG"
        '
        'lblTot2
        '
        Me.lblTot2.AutoSize = True
        Me.lblTot2.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot2.Location = New System.Drawing.Point(440, 28)
        Me.lblTot2.Name = "lblTot2"
        Me.lblTot2.Size = New System.Drawing.Size(81, 13)
        Me.lblTot2.TabIndex = 47
        Me.lblTot2.Text = "Importo AZ"
        '
        'lblTot1
        '
        Me.lblTot1.AutoSize = True
        Me.lblTot1.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTot1.Location = New System.Drawing.Point(203, 26)
        Me.lblTot1.Name = "lblTot1"
        Me.lblTot1.Size = New System.Drawing.Size(77, 13)
        Me.lblTot1.TabIndex = 46
        Me.lblTot1.Text = "Imponibile"
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.BackColor = System.Drawing.Color.Yellow
        Me.NB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Location = New System.Drawing.Point(15, 26)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(52, 13)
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOrdini.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridOrdini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridOrdini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataD, Me.NumOrd, Me.DataGridViewTextBoxColumn12, Me.Cliente, Me.Imponibile, Me.PercAz, Me.ImpAz, Me.incAz, Me.PercAg, Me.IDOrdine, Me.incAg, Me.Target3, Me.difTar1, Me.incAg1, Me.IDMan, Me.IDCli, Me.IDFat, Me.IDAge, Me.IDPag, Me.Scontistica, Me.Stato, Me.IDRiga, Me.UltimoPag})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridOrdini.DefaultCellStyle = DataGridViewCellStyle21
        Me.GridOrdini.Location = New System.Drawing.Point(6, 56)
        Me.GridOrdini.Name = "GridOrdini"
        Me.GridOrdini.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOrdini.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridOrdini.RowHeadersVisible = False
        Me.GridOrdini.RowHeadersWidth = 30
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridOrdini.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.GridOrdini.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.GridOrdini.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOrdini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridOrdini.Size = New System.Drawing.Size(1098, 370)
        Me.GridOrdini.TabIndex = 44
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn10.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataD
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataD.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataD.HeaderText = "Data"
        Me.DataD.Name = "DataD"
        Me.DataD.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataD.Width = 80
        '
        'NumOrd
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumOrd.DefaultCellStyle = DataGridViewCellStyle6
        Me.NumOrd.HeaderText = "Num"
        Me.NumOrd.Name = "NumOrd"
        Me.NumOrd.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn12.HeaderText = "Mandante"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.Width = 210
        '
        'Cliente
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Cliente.DefaultCellStyle = DataGridViewCellStyle8
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Width = 210
        '
        'Imponibile
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Red
        Me.Imponibile.DefaultCellStyle = DataGridViewCellStyle9
        Me.Imponibile.HeaderText = "Imponibile"
        Me.Imponibile.Name = "Imponibile"
        Me.Imponibile.Width = 85
        '
        'PercAz
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PercAz.DefaultCellStyle = DataGridViewCellStyle10
        Me.PercAz.HeaderText = "%Az"
        Me.PercAz.Name = "PercAz"
        Me.PercAz.Width = 90
        '
        'ImpAz
        '
        Me.ImpAz.HeaderText = "ImpAz"
        Me.ImpAz.Name = "ImpAz"
        '
        'incAz
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.incAz.DefaultCellStyle = DataGridViewCellStyle11
        Me.incAz.HeaderText = "incAz"
        Me.incAz.Name = "incAz"
        Me.incAz.Width = 80
        '
        'PercAg
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PercAg.DefaultCellStyle = DataGridViewCellStyle12
        Me.PercAg.HeaderText = "%Ag"
        Me.PercAg.Name = "PercAg"
        '
        'IDOrdine
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IDOrdine.DefaultCellStyle = DataGridViewCellStyle13
        Me.IDOrdine.HeaderText = "ImpAg"
        Me.IDOrdine.Name = "IDOrdine"
        '
        'incAg
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.incAg.DefaultCellStyle = DataGridViewCellStyle14
        Me.incAg.HeaderText = "incAg"
        Me.incAg.Name = "incAg"
        Me.incAg.Width = 80
        '
        'Target3
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Target3.DefaultCellStyle = DataGridViewCellStyle15
        Me.Target3.HeaderText = "%Ag1"
        Me.Target3.Name = "Target3"
        '
        'difTar1
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.difTar1.DefaultCellStyle = DataGridViewCellStyle16
        Me.difTar1.HeaderText = "ImpAg1"
        Me.difTar1.Name = "difTar1"
        Me.difTar1.Width = 80
        '
        'incAg1
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        Me.incAg1.DefaultCellStyle = DataGridViewCellStyle17
        Me.incAg1.HeaderText = "incAg1"
        Me.incAg1.Name = "incAg1"
        Me.incAg1.Width = 80
        '
        'IDMan
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IDMan.DefaultCellStyle = DataGridViewCellStyle18
        Me.IDMan.HeaderText = "IDM"
        Me.IDMan.Name = "IDMan"
        Me.IDMan.Width = 40
        '
        'IDCli
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IDCli.DefaultCellStyle = DataGridViewCellStyle19
        Me.IDCli.HeaderText = "IDC"
        Me.IDCli.Name = "IDCli"
        Me.IDCli.Width = 40
        '
        'IDFat
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IDFat.DefaultCellStyle = DataGridViewCellStyle20
        Me.IDFat.HeaderText = "IDF"
        Me.IDFat.Name = "IDFat"
        Me.IDFat.Width = 40
        '
        'IDAge
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IDAge.DefaultCellStyle = DataGridViewCellStyle22
        Me.IDAge.HeaderText = "IDA"
        Me.IDAge.Name = "IDAge"
        Me.IDAge.Width = 40
        '
        'IDPag
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IDPag.DefaultCellStyle = DataGridViewCellStyle23
        Me.IDPag.HeaderText = "Pagamento"
        Me.IDPag.Name = "IDPag"
        Me.IDPag.Width = 200
        '
        'Scontistica
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Scontistica.DefaultCellStyle = DataGridViewCellStyle24
        Me.Scontistica.HeaderText = "Scontistica"
        Me.Scontistica.Name = "Scontistica"
        Me.Scontistica.Width = 110
        '
        'Stato
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Stato.DefaultCellStyle = DataGridViewCellStyle25
        Me.Stato.HeaderText = "St."
        Me.Stato.Name = "Stato"
        Me.Stato.Width = 30
        '
        'IDRiga
        '
        Me.IDRiga.HeaderText = "IDRiga"
        Me.IDRiga.Name = "IDRiga"
        Me.IDRiga.Visible = False
        '
        'UltimoPag
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.UltimoPag.DefaultCellStyle = DataGridViewCellStyle26
        Me.UltimoPag.HeaderText = "DataUlt.Pag."
        Me.UltimoPag.Name = "UltimoPag"
        Me.UltimoPag.Width = 80
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtIDMan)
        Me.GroupBox3.Controls.Add(Me.txtIDCli)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.txtData4)
        Me.GroupBox3.Controls.Add(Me.txtData3)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label20)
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
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.cbCliente)
        Me.GroupBox3.Controls.Add(Me.txtIDAge)
        Me.GroupBox3.Controls.Add(Me.cbAgente)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Location = New System.Drawing.Point(110, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1110, 148)
        Me.GroupBox3.TabIndex = 165
        Me.GroupBox3.TabStop = False
        '
        'txtIDMan
        '
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Location = New System.Drawing.Point(481, 26)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.ReadOnly = True
        Me.txtIDMan.Size = New System.Drawing.Size(45, 21)
        Me.txtIDMan.TabIndex = 276
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDCli
        '
        Me.txtIDCli.Enabled = False
        Me.txtIDCli.Location = New System.Drawing.Point(481, 53)
        Me.txtIDCli.MaxLength = 2
        Me.txtIDCli.Name = "txtIDCli"
        Me.txtIDCli.ReadOnly = True
        Me.txtIDCli.Size = New System.Drawing.Size(45, 21)
        Me.txtIDCli.TabIndex = 273
        Me.txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 274
        Me.Label1.Text = "Agente"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(1020, 54)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox1.TabIndex = 306
        Me.CheckBox1.Text = "Seleziona"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txtData4
        '
        Me.txtData4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData4.Location = New System.Drawing.Point(902, 51)
        Me.txtData4.Name = "txtData4"
        Me.txtData4.Size = New System.Drawing.Size(112, 21)
        Me.txtData4.TabIndex = 305
        '
        'txtData3
        '
        Me.txtData3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData3.Location = New System.Drawing.Point(746, 51)
        Me.txtData3.Name = "txtData3"
        Me.txtData3.Size = New System.Drawing.Size(112, 21)
        Me.txtData3.TabIndex = 304
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(873, 55)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 13)
        Me.Label21.TabIndex = 303
        Me.Label21.Text = "al"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(534, 51)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(137, 13)
        Me.Label20.TabIndex = 302
        Me.Label20.Text = "Intervallo Data Incassi"
        '
        'ComputateAll
        '
        Me.ComputateAll.AutoSize = True
        Me.ComputateAll.Location = New System.Drawing.Point(943, 110)
        Me.ComputateAll.Name = "ComputateAll"
        Me.ComputateAll.Size = New System.Drawing.Size(163, 17)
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
        Me.Label2.Size = New System.Drawing.Size(519, 13)
        Me.Label2.TabIndex = 300
        Me.Label2.Text = "LE COLONNE CHE HANNO INTESTAZIONE COLORE VERDE POSSO ESSERE EDITATE"
        '
        'txtNumDocRic
        '
        Me.txtNumDocRic.Location = New System.Drawing.Point(769, 80)
        Me.txtNumDocRic.Name = "txtNumDocRic"
        Me.txtNumDocRic.Size = New System.Drawing.Size(153, 21)
        Me.txtNumDocRic.TabIndex = 299
        Me.txtNumDocRic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(644, 84)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 13)
        Me.Label17.TabIndex = 298
        Me.Label17.Text = "Num. Documento"
        '
        'ComputateT
        '
        Me.ComputateT.AutoSize = True
        Me.ComputateT.Location = New System.Drawing.Point(834, 110)
        Me.ComputateT.Name = "ComputateT"
        Me.ComputateT.Size = New System.Drawing.Size(109, 17)
        Me.ComputateT.TabIndex = 297
        Me.ComputateT.Text = "Computate (T)"
        Me.ComputateT.UseVisualStyleBackColor = True
        '
        'NonComputate
        '
        Me.NonComputate.AutoSize = True
        Me.NonComputate.Checked = True
        Me.NonComputate.Location = New System.Drawing.Point(529, 110)
        Me.NonComputate.Name = "NonComputate"
        Me.NonComputate.Size = New System.Drawing.Size(118, 17)
        Me.NonComputate.TabIndex = 296
        Me.NonComputate.TabStop = True
        Me.NonComputate.Text = "Non Computate "
        Me.NonComputate.UseVisualStyleBackColor = True
        '
        'ComputateP
        '
        Me.ComputateP.AutoSize = True
        Me.ComputateP.Location = New System.Drawing.Point(647, 110)
        Me.ComputateP.Name = "ComputateP"
        Me.ComputateP.Size = New System.Drawing.Size(187, 17)
        Me.ComputateP.TabIndex = 295
        Me.ComputateP.Text = "Computate parzialmente (P)"
        Me.ComputateP.UseVisualStyleBackColor = True
        '
        'DaFatture
        '
        Me.DaFatture.AutoSize = True
        Me.DaFatture.Location = New System.Drawing.Point(531, 82)
        Me.DaFatture.Name = "DaFatture"
        Me.DaFatture.Size = New System.Drawing.Size(82, 17)
        Me.DaFatture.TabIndex = 294
        Me.DaFatture.Text = "da Fatture"
        Me.DaFatture.UseVisualStyleBackColor = True
        '
        'txtData2
        '
        Me.txtData2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData2.Location = New System.Drawing.Point(901, 20)
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(112, 21)
        Me.txtData2.TabIndex = 293
        '
        'txtData1
        '
        Me.txtData1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData1.Location = New System.Drawing.Point(745, 20)
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(112, 21)
        Me.txtData1.TabIndex = 292
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(533, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 13)
        Me.Label5.TabIndex = 283
        Me.Label5.Text = "Intervallo Data Documenti" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(11, 30)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 13)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Mandante"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(697, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 281
        Me.Label3.Text = "dal"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(872, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 13)
        Me.Label4.TabIndex = 282
        Me.Label4.Text = "al"
        '
        'cbMandante
        '
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.Location = New System.Drawing.Point(79, 26)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(400, 21)
        Me.cbMandante.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(26, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 272
        Me.Label10.Text = "Cliente"
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 13
        Me.cbCliente.Location = New System.Drawing.Point(79, 53)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(400, 21)
        Me.cbCliente.TabIndex = 3
        '
        'txtIDAge
        '
        Me.txtIDAge.Enabled = False
        Me.txtIDAge.Location = New System.Drawing.Point(481, 81)
        Me.txtIDAge.MaxLength = 2
        Me.txtIDAge.Name = "txtIDAge"
        Me.txtIDAge.ReadOnly = True
        Me.txtIDAge.Size = New System.Drawing.Size(45, 21)
        Me.txtIDAge.TabIndex = 275
        Me.txtIDAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbAgente
        '
        Me.cbAgente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgente.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgente.FormattingEnabled = True
        Me.cbAgente.ItemHeight = 13
        Me.cbAgente.Location = New System.Drawing.Point(79, 81)
        Me.cbAgente.Name = "cbAgente"
        Me.cbAgente.Size = New System.Drawing.Size(400, 21)
        Me.cbAgente.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Ricerca per ... "
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(696, 53)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 13)
        Me.Label22.TabIndex = 307
        Me.Label22.Text = "dal"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtIDRiga)
        Me.GroupBox2.Controls.Add(Me.cmdDuplica)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Button1)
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
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Enabled = False
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(4, 474)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(40, 40)
        Me.Button5.TabIndex = 286
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(25, 371)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 12)
        Me.Label19.TabIndex = 285
        Me.Label19.Text = "NumDoc"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(29, 340)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 12)
        Me.Label18.TabIndex = 284
        Me.Label18.Text = "IdDoc"
        '
        'txtIDRiga
        '
        Me.txtIDRiga.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIDRiga.Enabled = False
        Me.txtIDRiga.Location = New System.Drawing.Point(4, 348)
        Me.txtIDRiga.MaxLength = 2
        Me.txtIDRiga.Name = "txtIDRiga"
        Me.txtIDRiga.ReadOnly = True
        Me.txtIDRiga.Size = New System.Drawing.Size(90, 21)
        Me.txtIDRiga.TabIndex = 283
        Me.txtIDRiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdDuplica
        '
        Me.cmdDuplica.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdDuplica.Enabled = False
        Me.cmdDuplica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDuplica.Image = CType(resources.GetObject("cmdDuplica.Image"), System.Drawing.Image)
        Me.cmdDuplica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDuplica.Location = New System.Drawing.Point(4, 439)
        Me.cmdDuplica.Name = "cmdDuplica"
        Me.cmdDuplica.Size = New System.Drawing.Size(90, 30)
        Me.cmdDuplica.TabIndex = 282
        Me.cmdDuplica.Text = "Duplica R."
        Me.cmdDuplica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdDuplica.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(10, 154)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 35)
        Me.Button2.TabIndex = 280
        Me.Button2.Text = "ord. per Data"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(10, 117)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 35)
        Me.Button1.TabIndex = 279
        Me.Button1.Text = "ord. per Data"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'cmdElimina
        '
        Me.cmdElimina.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdElimina.Enabled = False
        Me.cmdElimina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdElimina.Image = CType(resources.GetObject("cmdElimina.Image"), System.Drawing.Image)
        Me.cmdElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdElimina.Location = New System.Drawing.Point(4, 406)
        Me.cmdElimina.Name = "cmdElimina"
        Me.cmdElimina.Size = New System.Drawing.Size(90, 30)
        Me.cmdElimina.TabIndex = 278
        Me.cmdElimina.Text = "Elimina R."
        Me.cmdElimina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdElimina.UseVisualStyleBackColor = False
        '
        'cmdRicalcolo
        '
        Me.cmdRicalcolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRicalcolo.Enabled = False
        Me.cmdRicalcolo.Image = CType(resources.GetObject("cmdRicalcolo.Image"), System.Drawing.Image)
        Me.cmdRicalcolo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRicalcolo.Location = New System.Drawing.Point(6, 227)
        Me.cmdRicalcolo.Name = "cmdRicalcolo"
        Me.cmdRicalcolo.Size = New System.Drawing.Size(84, 30)
        Me.cmdRicalcolo.TabIndex = 277
        Me.cmdRicalcolo.Text = "Ricalcolo"
        Me.cmdRicalcolo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdRicalcolo.UseVisualStyleBackColor = False
        '
        'txtIDFat
        '
        Me.txtIDFat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIDFat.Enabled = False
        Me.txtIDFat.Location = New System.Drawing.Point(4, 379)
        Me.txtIDFat.MaxLength = 2
        Me.txtIDFat.Name = "txtIDFat"
        Me.txtIDFat.ReadOnly = True
        Me.txtIDFat.Size = New System.Drawing.Size(89, 21)
        Me.txtIDFat.TabIndex = 276
        Me.txtIDFat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button14.Location = New System.Drawing.Point(6, 292)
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
        Me.cmdSalva.Location = New System.Drawing.Point(5, 259)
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
        Me.cmdStampa.Location = New System.Drawing.Point(10, 518)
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
        Me.cmdChiudi.Location = New System.Drawing.Point(10, 550)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(534, 150)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(156, 22)
        Me.ProgressBar1.TabIndex = 196
        Me.ProgressBar1.Visible = False
        '
        'frmVelinatura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1224, 606)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Elenco)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVelinatura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Velinatura Saldo Provvigioni"
        Me.Elenco.ResumeLayout(False)
        Me.Elenco.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

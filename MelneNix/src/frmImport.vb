Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImport))
        OpenFileDialog1 = New OpenFileDialog()
        cbMandante = New ComboBox()
        txtIDMan = New TextBox()
        Label47 = New Label()
        lblCaric = New Label()
        PB1 = New ProgressBar()
        Label1 = New Label()
        Label2 = New Label()
        txtFile = New TextBox()
        CheckBox1 = New CheckBox()
        GroupBox1 = New GroupBox()
        cbCliente = New ComboBox()
        Label4 = New Label()
        cbAgente = New ComboBox()
        txtIDCli = New TextBox()
        Label3 = New Label()
        txtIDAge = New TextBox()
        lblnumerorigheordine = New Label()
        GroupBox3 = New GroupBox()
        Label9 = New Label()
        txtPercAge1 = New TextBox()
        Label8 = New Label()
        txtPercAge = New TextBox()
        Label7 = New Label()
        Label6 = New Label()
        txtPercIva = New TextBox()
        GroupBoxRate = New GroupBox()
        Label11 = New Label()
        listaFatture = New DataGridView()
        DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn()
        Data = New DataGridViewTextBoxColumn()
        Imponibile = New DataGridViewTextBoxColumn()
        IDCLI = New DataGridViewTextBoxColumn()
        NomCli = New DataGridViewTextBoxColumn()
        Lista = New DataGridView()
        DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn19 = New DataGridViewTextBoxColumn()
        GroupBox7 = New GroupBox()
        Label18 = New Label()
        Label16 = New Label()
        Label17 = New Label()
        ChMetel = New CheckBox()
        CheckBox2 = New CheckBox()
        GroupBox8 = New GroupBox()
        Label5 = New Label()
        Button1 = New Button()
        Button23 = New Button()
        GroupBox9 = New GroupBox()
        btnAnnulla = New Button()
        GroupBoxElvirix = New GroupBox()
        Button10 = New Button()
        GroupBoxWelnevio = New GroupBox()
        Button4 = New Button()
        GroupBoxZalmeto = New GroupBox()
        Button8 = New Button()
        Button7 = New Button()
        Button5 = New Button()
        Button6 = New Button()
        GroupBoxTornedor = New GroupBox()
        Button11 = New Button()
        Button2 = New Button()
        PictureBox6 = New PictureBox()
        CheckBox3 = New CheckBox()
        CheckBox4 = New CheckBox()
        CheckBox5 = New CheckBox()
        GroupBox4 = New GroupBox()
        Label10 = New Label()
        GroupBoxPromo = New GroupBox()
        Button12 = New Button()
        Button9 = New Button()
        Button3 = New Button()
        GroupBox1.SuspendLayout()
        GroupBox3.SuspendLayout()
        GroupBoxRate.SuspendLayout()
        CType(listaFatture, ComponentModel.ISupportInitialize).BeginInit()
        CType(Lista, ComponentModel.ISupportInitialize).BeginInit()
        GroupBox7.SuspendLayout()
        GroupBox8.SuspendLayout()
        GroupBox9.SuspendLayout()
        GroupBoxElvirix.SuspendLayout()
        GroupBoxWelnevio.SuspendLayout()
        GroupBoxZalmeto.SuspendLayout()
        GroupBoxTornedor.SuspendLayout()
        CType(PictureBox6, ComponentModel.ISupportInitialize).BeginInit()
        GroupBox4.SuspendLayout()
        GroupBoxPromo.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cbMandante
        '
        cbMandante.AutoCompleteMode = AutoCompleteMode.Suggest
        cbMandante.AutoCompleteSource = AutoCompleteSource.ListItems
        cbMandante.BackColor = SystemColors.Window
        cbMandante.FormattingEnabled = True
        cbMandante.ItemHeight = 13
        cbMandante.Location = New Point(95, 15)
        cbMandante.Name = "cbMandante"
        cbMandante.Size = New Size(652, 21)
        cbMandante.TabIndex = 0
        '
        'txtIDMan
        '
        txtIDMan.BackColor = Color.FromArgb(224, 224, 224)
        txtIDMan.Enabled = False
        txtIDMan.Location = New Point(748, 15)
        txtIDMan.MaxLength = 2
        txtIDMan.Name = "txtIDMan"
        txtIDMan.Size = New Size(53, 21)
        txtIDMan.TabIndex = 172
        txtIDMan.TextAlign = HorizontalAlignment.Center
        '
        'Label47
        '
        Label47.AutoSize = True
        Label47.Location = New Point(5, 19)
        Label47.Name = "Label47"
        Label47.Size = New Size(69, 13)
        Label47.TabIndex = 173
        Label47.Text = "Label47"
        '
        'lblCaric
        '
        lblCaric.AutoSize = True
        lblCaric.BackColor = Color.Yellow
        lblCaric.Location = New Point(254, 0)
        lblCaric.Name = "lblCaric"
        lblCaric.Size = New Size(170, 13)
        lblCaric.TabIndex = 223
        lblCaric.Text = "Caricamento ... "
        lblCaric.Visible = False
        '
        'PB1
        '
        PB1.Location = New Point(13, 22)
        PB1.Name = "PB1"
        PB1.Size = New Size(783, 26)
        PB1.TabIndex = 224
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New Point(513, 1)
        Label1.Name = "Label1"
        Label1.Size = New Size(14, 13)
        Label1.TabIndex = 225
        Label1.Text = "a"
        Label1.TextAlign = ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New Point(570, 1)
        Label2.Name = "Label2"
        Label2.Size = New Size(14, 13)
        Label2.TabIndex = 226
        Label2.Text = "a"
        Label2.TextAlign = ContentAlignment.MiddleCenter
        '
        'txtFile
        '
        txtFile.Enabled = False
        txtFile.Location = New Point(307, 193)
        txtFile.MaxLength = 2
        txtFile.Name = "txtFile"
        txtFile.Size = New Size(550, 21)
        txtFile.TabIndex = 3
        txtFile.TextAlign = HorizontalAlignment.Center
        '
        'CheckBox1
        '
        CheckBox1.AutoSize = True
        CheckBox1.Location = New Point(134, 241)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New Size(192, 17)
        CheckBox1.TabIndex = 230
        CheckBox1.Text = "CheckBox1"
        CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(cbCliente)
        GroupBox1.Controls.Add(Label4)
        GroupBox1.Controls.Add(cbAgente)
        GroupBox1.Controls.Add(txtIDCli)
        GroupBox1.Controls.Add(Label3)
        GroupBox1.Controls.Add(txtIDAge)
        GroupBox1.Controls.Add(cbMandante)
        GroupBox1.Controls.Add(lblnumerorigheordine)
        GroupBox1.Controls.Add(Label47)
        GroupBox1.Controls.Add(txtIDMan)
        GroupBox1.Location = New Point(124, 1)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(808, 118)
        GroupBox1.TabIndex = 0
        GroupBox1.TabStop = False
        '
        'cbCliente
        '
        cbCliente.AutoCompleteMode = AutoCompleteMode.Suggest
        cbCliente.AutoCompleteSource = AutoCompleteSource.ListItems
        cbCliente.BackColor = SystemColors.Window
        cbCliente.FormattingEnabled = True
        cbCliente.ItemHeight = 13
        cbCliente.Location = New Point(95, 83)
        cbCliente.Name = "cbCliente"
        cbCliente.Size = New Size(652, 21)
        cbCliente.TabIndex = 2
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New Point(7, 87)
        Label4.Name = "Label4"
        Label4.Size = New Size(47, 13)
        Label4.TabIndex = 173
        Label4.Text = "Label4"
        '
        'cbAgente
        '
        cbAgente.AutoCompleteMode = AutoCompleteMode.Suggest
        cbAgente.AutoCompleteSource = AutoCompleteSource.ListItems
        cbAgente.BackColor = SystemColors.Window
        cbAgente.FormattingEnabled = True
        cbAgente.ItemHeight = 13
        cbAgente.Location = New Point(95, 49)
        cbAgente.Name = "cbAgente"
        cbAgente.Size = New Size(652, 21)
        cbAgente.TabIndex = 1
        '
        'txtIDCli
        '
        txtIDCli.BackColor = Color.FromArgb(224, 224, 224)
        txtIDCli.Enabled = False
        txtIDCli.Location = New Point(748, 83)
        txtIDCli.MaxLength = 2
        txtIDCli.Name = "txtIDCli"
        txtIDCli.Size = New Size(53, 21)
        txtIDCli.TabIndex = 172
        txtIDCli.TextAlign = HorizontalAlignment.Center
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New Point(9, 53)
        Label3.Name = "Label3"
        Label3.Size = New Size(47, 13)
        Label3.TabIndex = 176
        Label3.Text = "Label3"
        '
        'txtIDAge
        '
        txtIDAge.BackColor = Color.FromArgb(224, 224, 224)
        txtIDAge.Enabled = False
        txtIDAge.Location = New Point(748, 49)
        txtIDAge.MaxLength = 2
        txtIDAge.Name = "txtIDAge"
        txtIDAge.Size = New Size(53, 21)
        txtIDAge.TabIndex = 175
        txtIDAge.TextAlign = HorizontalAlignment.Center
        '
        'lblnumerorigheordine
        '
        lblnumerorigheordine.AutoSize = True
        lblnumerorigheordine.Location = New Point(71, 87)
        lblnumerorigheordine.Name = "lblnumerorigheordine"
        lblnumerorigheordine.Size = New Size(16, 13)
        lblnumerorigheordine.TabIndex = 241
        lblnumerorigheordine.Text = "lblnumerorigheordine"
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(Label9)
        GroupBox3.Controls.Add(txtPercAge1)
        GroupBox3.Controls.Add(Label8)
        GroupBox3.Controls.Add(txtPercAge)
        GroupBox3.Controls.Add(Label7)
        GroupBox3.Controls.Add(Label6)
        GroupBox3.Controls.Add(txtPercIva)
        GroupBox3.Location = New Point(124, 122)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New Size(808, 53)
        GroupBox3.TabIndex = 235
        GroupBox3.TabStop = False
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New Point(349, 22)
        Label9.Name = "Label9"
        Label9.Size = New Size(89, 13)
        Label9.TabIndex = 185
        Label9.Text = "Imp.Iniziale"
        '
        'txtPercAge1
        '
        txtPercAge1.Enabled = False
        txtPercAge1.Location = New Point(472, 18)
        txtPercAge1.MaxLength = 2
        txtPercAge1.Name = "txtPercAge1"
        txtPercAge1.Size = New Size(45, 21)
        txtPercAge1.TabIndex = 184
        txtPercAge1.Text = "a"
        txtPercAge1.TextAlign = HorizontalAlignment.Center
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New Point(192, 22)
        Label8.Name = "Label8"
        Label8.Size = New Size(63, 13)
        Label8.TabIndex = 183
        Label8.Text = "Label8"
        '
        'txtPercAge
        '
        txtPercAge.Enabled = False
        txtPercAge.Location = New Point(276, 18)
        txtPercAge.MaxLength = 2
        txtPercAge.Name = "txtPercAge"
        txtPercAge.Size = New Size(45, 21)
        txtPercAge.TabIndex = 182
        txtPercAge.Text = "0"
        txtPercAge.TextAlign = HorizontalAlignment.Center
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New Point(535, 22)
        Label7.Name = "Label7"
        Label7.Size = New Size(198, 13)
        Label7.TabIndex = 181
        Label7.Text = "Data Rateo"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New Point(14, 22)
        Label6.Name = "Label6"
        Label6.Size = New Size(42, 13)
        Label6.TabIndex = 180
        Label6.Text = "Imp.Iniziale"
        '
        'txtPercIva
        '
        txtPercIva.Enabled = False
        txtPercIva.Location = New Point(95, 19)
        txtPercIva.MaxLength = 2
        txtPercIva.Name = "txtPercIva"
        txtPercIva.Size = New Size(45, 21)
        txtPercIva.TabIndex = 179
        txtPercIva.Text = "22"
        txtPercIva.TextAlign = HorizontalAlignment.Center
        '
        'GroupBoxRate
        '
        GroupBoxRate.Controls.Add(Label11)
        GroupBoxRate.Controls.Add(listaFatture)
        GroupBoxRate.Controls.Add(Lista)
        GroupBoxRate.Font = New Drawing.Font("Tahoma", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxRate.Location = New Point(124, 339)
        GroupBoxRate.Name = "GroupBoxRate"
        GroupBoxRate.Size = New Size(808, 162)
        GroupBoxRate.TabIndex = 237
        GroupBoxRate.TabStop = False
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Font = New Drawing.Font("Tahoma", 7.2!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = Color.LimeGreen
        Label11.Location = New Point(9, 1)
        Label11.Name = "Label11"
        Label11.Size = New Size(196, 12)
        Label11.TabIndex = 244
        Label11.Text = "Label11"
        '
        'listaFatture
        '
        listaFatture.AllowUserToAddRows = False
        listaFatture.BackgroundColor = Color.FromArgb(224, 224, 224)
        listaFatture.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        listaFatture.Columns.AddRange(New DataGridViewColumn() {DataGridViewTextBoxColumn1, DataGridViewTextBoxColumn2, DataGridViewTextBoxColumn5, Data, Imponibile, IDCLI, NomCli})
        listaFatture.Location = New Point(13, 20)
        listaFatture.Name = "listaFatture"
        listaFatture.ReadOnly = True
        DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = Color.FromArgb(255, 255, 192)
        DataGridViewCellStyle1.Font = New Drawing.Font("Tahoma", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = DataGridViewTriState.[True]
        listaFatture.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        listaFatture.RowHeadersWidth = 20
        listaFatture.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        listaFatture.Size = New Size(573, 136)
        listaFatture.TabIndex = 240
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = Color.FromArgb(255, 255, 192)
        DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        DataGridViewTextBoxColumn1.HeaderText = "Qta"
        DataGridViewTextBoxColumn1.Name = "QtaAcc"
        DataGridViewTextBoxColumn1.ReadOnly = True
        DataGridViewTextBoxColumn1.Width = 45
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle3.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = Color.FromArgb(255, 255, 192)
        DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        DataGridViewTextBoxColumn2.HeaderText = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.Name = "Ccf"
        DataGridViewTextBoxColumn2.ReadOnly = True
        DataGridViewTextBoxColumn2.Width = 40
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle4.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = Color.FromArgb(255, 255, 192)
        DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        DataGridViewTextBoxColumn5.HeaderText = "Numerore Fatt"
        DataGridViewTextBoxColumn5.Name = "Flo"
        DataGridViewTextBoxColumn5.ReadOnly = True
        DataGridViewTextBoxColumn5.Width = 120
        '
        'Data
        '
        DataGridViewCellStyle5.Alignment = DataGridViewContentAlignment.MiddleCenter
        Data.DefaultCellStyle = DataGridViewCellStyle5
        Data.HeaderText = "Data"
        Data.Name = "Data"
        Data.ReadOnly = True
        Data.Width = 80
        '
        'Imponibile
        '
        DataGridViewCellStyle6.Alignment = DataGridViewContentAlignment.MiddleRight
        Imponibile.DefaultCellStyle = DataGridViewCellStyle6
        Imponibile.HeaderText = "Imponibile"
        Imponibile.Name = "Imponibile"
        Imponibile.ReadOnly = True
        Imponibile.Width = 80
        '
        'IDCLI
        '
        DataGridViewCellStyle7.Alignment = DataGridViewContentAlignment.MiddleCenter
        IDCLI.DefaultCellStyle = DataGridViewCellStyle7
        IDCLI.HeaderText = "IDCLI"
        IDCLI.Name = "IDCLI"
        IDCLI.ReadOnly = True
        IDCLI.Width = 40
        '
        'NomCli
        '
        DataGridViewCellStyle8.Alignment = DataGridViewContentAlignment.MiddleLeft
        NomCli.DefaultCellStyle = DataGridViewCellStyle8
        NomCli.HeaderText = "NomCli"
        NomCli.Name = "NomCli"
        NomCli.ReadOnly = True
        '
        'Lista
        '
        Lista.AllowUserToAddRows = False
        Lista.BackgroundColor = Color.FromArgb(224, 224, 224)
        Lista.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Lista.Columns.AddRange(New DataGridViewColumn() {DataGridViewTextBoxColumn3, DataGridViewTextBoxColumn4, DataGridViewTextBoxColumn19})
        Lista.Location = New Point(590, 20)
        Lista.Name = "Lista"
        Lista.ReadOnly = True
        DataGridViewCellStyle9.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = Color.FromArgb(255, 255, 192)
        DataGridViewCellStyle9.Font = New Drawing.Font("Tahoma", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = DataGridViewTriState.[True]
        Lista.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Lista.RowHeadersWidth = 15
        Lista.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Lista.Size = New Size(209, 136)
        Lista.TabIndex = 239
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle10.BackColor = Color.FromArgb(255, 255, 192)
        DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle10
        DataGridViewTextBoxColumn3.HeaderText = "Cliente Fatt."
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle11.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = Color.FromArgb(255, 255, 192)
        DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle11
        DataGridViewTextBoxColumn4.HeaderText = "Capelli"
        DataGridViewTextBoxColumn4.Name = "NomAge"
        DataGridViewTextBoxColumn4.ReadOnly = True
        DataGridViewTextBoxColumn4.Width = 90
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle12.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = Color.FromArgb(255, 255, 192)
        DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle12
        DataGridViewTextBoxColumn19.HeaderText = "DataGridViewTextBoxColumn19"
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        DataGridViewTextBoxColumn19.ReadOnly = True
        DataGridViewTextBoxColumn19.Width = 80
        '
        'GroupBox7
        '
        GroupBox7.Controls.Add(Label18)
        GroupBox7.Controls.Add(Label16)
        GroupBox7.Controls.Add(Label17)
        GroupBox7.ForeColor = Color.Black
        GroupBox7.Location = New Point(297, 565)
        GroupBox7.Name = "GroupBox7"
        GroupBox7.Size = New Size(598, 55)
        GroupBox7.TabIndex = 242
        GroupBox7.TabStop = False
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Location = New Point(491, 23)
        Label18.Name = "Label18"
        Label18.Size = New Size(87, 13)
        Label18.TabIndex = 238
        Label18.Text = "Cliente "
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Font = New Drawing.Font("Tahoma", 8.25!, Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = Color.OliveDrab
        Label16.Location = New Point(9, 0)
        Label16.Name = "Label16"
        Label16.Size = New Size(222, 13)
        Label16.TabIndex = 237
        Label16.Text = "Rilascio"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New Point(4, 23)
        Label17.Name = "Label17"
        Label17.Size = New Size(495, 13)
        Label17.TabIndex = 234
        Label17.Text = "Mario Esempio"
        '
        'ChMetel
        '
        ChMetel.AutoSize = True
        ChMetel.Location = New Point(762, 237)
        ChMetel.Name = "ChMetel"
        ChMetel.Size = New Size(111, 17)
        ChMetel.TabIndex = 243
        ChMetel.Text = "FIU e Cassette"
        ChMetel.UseVisualStyleBackColor = True
        ChMetel.Visible = False
        '
        'CheckBox2
        '
        CheckBox2.AutoSize = True
        CheckBox2.Location = New Point(6, 20)
        CheckBox2.Name = "CheckBox2"
        CheckBox2.Size = New Size(152, 17)
        CheckBox2.TabIndex = 287
        CheckBox2.Text = "CheckBox2"
        CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        GroupBox8.Controls.Add(Label5)
        GroupBox8.Controls.Add(lblCaric)
        GroupBox8.Controls.Add(PB1)
        GroupBox8.Controls.Add(Label1)
        GroupBox8.Controls.Add(Label2)
        GroupBox8.Location = New Point(123, 503)
        GroupBox8.Name = "GroupBox8"
        GroupBox8.Size = New Size(808, 58)
        GroupBox8.TabIndex = 288
        GroupBox8.TabStop = False
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New Point(755, 2)
        Label5.Name = "Label5"
        Label5.Size = New Size(14, 13)
        Label5.TabIndex = 227
        Label5.Text = "a"
        Label5.TextAlign = ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Button1.Image = CType(resources.GetObject("Button1.Image"), Image)
        Button1.ImageAlign = ContentAlignment.MiddleLeft
        Button1.Location = New Point(8, 521)
        Button1.Name = "Button1"
        Button1.Size = New Size(85, 45)
        Button1.TabIndex = 289
        Button1.Text = "Campione"
        Button1.TextAlign = ContentAlignment.MiddleRight
        Button1.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Button23.BackColor = Color.FromArgb(224, 224, 224)
        Button23.Font = New Drawing.Font("Tahoma", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button23.ForeColor = Color.FromArgb(0, 0, 64)
        Button23.Image = CType(resources.GetObject("Button23.Image"), Image)
        Button23.ImageAlign = ContentAlignment.MiddleLeft
        Button23.Location = New Point(8, 569)
        Button23.Name = "Button23"
        Button23.Size = New Size(84, 45)
        Button23.TabIndex = 290
        Button23.Text = "Button23"
        Button23.TextAlign = ContentAlignment.MiddleRight
        Button23.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        GroupBox9.Controls.Add(Button1)
        GroupBox9.Controls.Add(Button23)
        GroupBox9.Controls.Add(btnAnnulla)
        GroupBox9.Location = New Point(17, 1)
        GroupBox9.Name = "GroupBox9"
        GroupBox9.Size = New Size(100, 621)
        GroupBox9.TabIndex = 291
        GroupBox9.TabStop = False
        '
        'btnAnnulla
        '
        btnAnnulla.BackColor = Color.FromArgb(224, 224, 224)
        btnAnnulla.Font = New Drawing.Font("Tahoma", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnAnnulla.ForeColor = Color.FromArgb(0, 0, 64)
        btnAnnulla.Image = CType(resources.GetObject("btnAnnulla.Image"), Image)
        btnAnnulla.ImageAlign = ContentAlignment.MiddleLeft
        btnAnnulla.Location = New Point(10, 520)
        btnAnnulla.Name = "btnAnnulla"
        btnAnnulla.Size = New Size(84, 45)
        btnAnnulla.TabIndex = 293
        btnAnnulla.Text = "btnAnnulla"
        btnAnnulla.TextAlign = ContentAlignment.MiddleRight
        btnAnnulla.UseVisualStyleBackColor = False
        btnAnnulla.Visible = False
        '
        'GroupBoxElvirix
        '
        GroupBoxElvirix.Controls.Add(Button10)
        GroupBoxElvirix.Location = New Point(5, 459)
        GroupBoxElvirix.Name = "GroupBoxElvirix"
        GroupBoxElvirix.Size = New Size(100, 77)
        GroupBoxElvirix.TabIndex = 302
        GroupBoxElvirix.TabStop = False
        GroupBoxElvirix.Text = "ASSIC.    ESEMPIO Dott."
        GroupBoxElvirix.Visible = False
        '
        'Button10
        '
        Button10.Image = CType(resources.GetObject("Button10.Image"), Image)
        Button10.ImageAlign = ContentAlignment.MiddleLeft
        Button10.Location = New Point(7, 25)
        Button10.Name = "Button10"
        Button10.Size = New Size(84, 45)
        Button10.TabIndex = 295
        Button10.Text = "Campione"
        Button10.TextAlign = ContentAlignment.MiddleRight
        Button10.UseVisualStyleBackColor = True
        '
        'GroupBoxWelnevio
        '
        GroupBoxWelnevio.Controls.Add(Button4)
        GroupBoxWelnevio.Location = New Point(10, 11)
        GroupBoxWelnevio.Name = "GroupBoxWelnevio"
        GroupBoxWelnevio.Size = New Size(100, 85)
        GroupBoxWelnevio.TabIndex = 300
        GroupBoxWelnevio.TabStop = False
        GroupBoxWelnevio.Text = "Maria   "
        GroupBoxWelnevio.Visible = False
        '
        'Button4
        '
        Button4.Image = CType(resources.GetObject("Button4.Image"), Image)
        Button4.ImageAlign = ContentAlignment.MiddleLeft
        Button4.Location = New Point(7, 25)
        Button4.Name = "Button4"
        Button4.Size = New Size(84, 45)
        Button4.TabIndex = 295
        Button4.Text = "Preleva"
        Button4.TextAlign = ContentAlignment.MiddleRight
        Button4.UseVisualStyleBackColor = True
        '
        'GroupBoxZalmeto
        '
        GroupBoxZalmeto.Controls.Add(Button8)
        GroupBoxZalmeto.Controls.Add(Button7)
        GroupBoxZalmeto.Controls.Add(Button5)
        GroupBoxZalmeto.Controls.Add(Button6)
        GroupBoxZalmeto.Enabled = False
        GroupBoxZalmeto.Location = New Point(7, 267)
        GroupBoxZalmeto.Name = "GroupBoxZalmeto"
        GroupBoxZalmeto.Size = New Size(100, 204)
        GroupBoxZalmeto.TabIndex = 298
        GroupBoxZalmeto.TabStop = False
        GroupBoxZalmeto.Text = "Luca Esempio"
        GroupBoxZalmeto.Visible = False
        '
        'Button8
        '
        Button8.Image = CType(resources.GetObject("Button8.Image"), Image)
        Button8.ImageAlign = ContentAlignment.MiddleLeft
        Button8.Location = New Point(6, 165)
        Button8.Name = "Button8"
        Button8.Size = New Size(84, 30)
        Button8.TabIndex = 299
        Button8.Text = "Button8"
        Button8.TextAlign = ContentAlignment.MiddleRight
        Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Button7.Image = CType(resources.GetObject("Button7.Image"), Image)
        Button7.ImageAlign = ContentAlignment.MiddleLeft
        Button7.Location = New Point(6, 129)
        Button7.Name = "Button7"
        Button7.Size = New Size(84, 30)
        Button7.TabIndex = 298
        Button7.Text = "SI"
        Button7.TextAlign = ContentAlignment.MiddleRight
        Button7.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Button5.Image = CType(resources.GetObject("Button5.Image"), Image)
        Button5.ImageAlign = ContentAlignment.MiddleLeft
        Button5.Location = New Point(6, 23)
        Button5.Name = "Button5"
        Button5.Size = New Size(84, 61)
        Button5.TabIndex = 296
        Button5.Text = "Reinvia"
        Button5.TextAlign = ContentAlignment.MiddleRight
        Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Button6.Image = CType(resources.GetObject("Button6.Image"), Image)
        Button6.ImageAlign = ContentAlignment.MiddleLeft
        Button6.Location = New Point(6, 90)
        Button6.Name = "Button6"
        Button6.Size = New Size(84, 33)
        Button6.TabIndex = 297
        Button6.Text = "Button6"
        Button6.TextAlign = ContentAlignment.MiddleRight
        Button6.UseVisualStyleBackColor = True
        '
        'GroupBoxTornedor
        '
        GroupBoxTornedor.Controls.Add(Button11)
        GroupBoxTornedor.Location = New Point(113, 349)
        GroupBoxTornedor.Name = "GroupBoxTornedor"
        GroupBoxTornedor.Size = New Size(100, 85)
        GroupBoxTornedor.TabIndex = 304
        GroupBoxTornedor.TabStop = False
        GroupBoxTornedor.Text = "GroupBoxTornedor"
        GroupBoxTornedor.Visible = False
        '
        'Button11
        '
        Button11.Image = CType(resources.GetObject("Button11.Image"), Image)
        Button11.ImageAlign = ContentAlignment.MiddleLeft
        Button11.Location = New Point(6, 23)
        Button11.Name = "Button11"
        Button11.Size = New Size(84, 45)
        Button11.TabIndex = 295
        Button11.Text = "Campione"
        Button11.TextAlign = ContentAlignment.MiddleRight
        Button11.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Button2.Image = CType(resources.GetObject("Button2.Image"), Image)
        Button2.ImageAlign = ContentAlignment.MiddleLeft
        Button2.Location = New Point(199, 191)
        Button2.Name = "Button2"
        Button2.Size = New Size(102, 30)
        Button2.TabIndex = 293
        Button2.Text = "Estrai"
        Button2.TextAlign = ContentAlignment.MiddleRight
        Button2.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        PictureBox6.ErrorImage = CType(resources.GetObject("PictureBox6.ErrorImage"), Image)
        PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), Image)
        PictureBox6.Location = New Point(903, 585)
        PictureBox6.Name = "PictureBox6"
        PictureBox6.Size = New Size(23, 22)
        PictureBox6.TabIndex = 294
        PictureBox6.TabStop = False
        PictureBox6.Tag = ""
        '
        'CheckBox3
        '
        CheckBox3.AutoSize = True
        CheckBox3.Location = New Point(196, 20)
        CheckBox3.Name = "CheckBox3"
        CheckBox3.Size = New Size(165, 17)
        CheckBox3.TabIndex = 295
        CheckBox3.Text = "CheckBox3"
        CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        CheckBox4.AutoSize = True
        CheckBox4.Location = New Point(402, 20)
        CheckBox4.Name = "CheckBox4"
        CheckBox4.Size = New Size(161, 17)
        CheckBox4.TabIndex = 296
        CheckBox4.Text = "SI"
        CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        CheckBox5.AutoSize = True
        CheckBox5.Location = New Point(604, 20)
        CheckBox5.Name = "CheckBox5"
        CheckBox5.Size = New Size(161, 17)
        CheckBox5.TabIndex = 297
        CheckBox5.Text = "Ferrazzano"
        CheckBox5.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        GroupBox4.Controls.Add(Label10)
        GroupBox4.Controls.Add(CheckBox3)
        GroupBox4.Controls.Add(CheckBox5)
        GroupBox4.Controls.Add(CheckBox4)
        GroupBox4.Controls.Add(CheckBox2)
        GroupBox4.Location = New Point(128, 265)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New Size(808, 66)
        GroupBox4.TabIndex = 298
        GroupBox4.TabStop = False
        GroupBox4.Visible = False
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New Point(28, 41)
        Label10.Name = "Label10"
        Label10.Size = New Size(57, 13)
        Label10.TabIndex = 298
        Label10.Text = "Rilascio"
        '
        'GroupBoxPromo
        '
        GroupBoxPromo.Controls.Add(Button12)
        GroupBoxPromo.Controls.Add(Button9)
        GroupBoxPromo.Controls.Add(Button3)
        GroupBoxPromo.Enabled = False
        GroupBoxPromo.Location = New Point(10, 100)
        GroupBoxPromo.Name = "GroupBoxPromo"
        GroupBoxPromo.Size = New Size(97, 171)
        GroupBoxPromo.TabIndex = 303
        GroupBoxPromo.TabStop = False
        GroupBoxPromo.Text = "GroupBoxPromo"
        GroupBoxPromo.Visible = False
        '
        'Button12
        '
        Button12.Enabled = False
        Button12.Image = CType(resources.GetObject("Button12.Image"), Image)
        Button12.ImageAlign = ContentAlignment.MiddleLeft
        Button12.Location = New Point(5, 116)
        Button12.Name = "Button12"
        Button12.Size = New Size(84, 45)
        Button12.TabIndex = 297
        Button12.Text = "Button12"
        Button12.TextAlign = ContentAlignment.MiddleRight
        Button12.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Button9.Enabled = False
        Button9.Image = CType(resources.GetObject("Button9.Image"), Image)
        Button9.ImageAlign = ContentAlignment.MiddleLeft
        Button9.Location = New Point(6, 69)
        Button9.Name = "Button9"
        Button9.Size = New Size(84, 45)
        Button9.TabIndex = 296
        Button9.Text = "Rimuovi File"
        Button9.TextAlign = ContentAlignment.MiddleRight
        Button9.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Button3.Enabled = False
        Button3.Image = CType(resources.GetObject("Button3.Image"), Image)
        Button3.ImageAlign = ContentAlignment.MiddleLeft
        Button3.Location = New Point(6, 23)
        Button3.Name = "Button3"
        Button3.Size = New Size(84, 45)
        Button3.TabIndex = 294
        Button3.Text = "Button3"
        Button3.TextAlign = ContentAlignment.MiddleRight
        Button3.UseVisualStyleBackColor = True
        '
        'frmImport
        '
        Me.AutoScaleDimensions = New SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(944, 628)
        Me.Controls.Add(GroupBoxElvirix)
        Me.Controls.Add(GroupBoxPromo)
        Me.Controls.Add(GroupBoxZalmeto)
        Me.Controls.Add(GroupBoxTornedor)
        Me.Controls.Add(GroupBox4)
        Me.Controls.Add(GroupBoxWelnevio)
        Me.Controls.Add(PictureBox6)
        Me.Controls.Add(Button2)
        Me.Controls.Add(GroupBox9)
        Me.Controls.Add(GroupBox8)
        Me.Controls.Add(ChMetel)
        Me.Controls.Add(GroupBox7)
        Me.Controls.Add(GroupBoxRate)
        Me.Controls.Add(GroupBox3)
        Me.Controls.Add(GroupBox1)
        Me.Controls.Add(CheckBox1)
        Me.Controls.Add(txtFile)
        Me.Font = New Drawing.Font("Tahoma", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Icon = CType(resources.GetObject("$this.Icon"), Drawing.Icon)
        MaximizeBox = False
        MinimizeBox = False
        Me.Name = "frmImport"
        StartPosition = FormStartPosition.CenterScreen
        Text = "frmImport"
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        GroupBoxRate.ResumeLayout(False)
        GroupBoxRate.PerformLayout()
        CType(listaFatture, ComponentModel.ISupportInitialize).EndInit()
        CType(Lista, ComponentModel.ISupportInitialize).EndInit()
        GroupBox7.ResumeLayout(False)
        GroupBox7.PerformLayout()
        GroupBox8.ResumeLayout(False)
        GroupBox8.PerformLayout()
        GroupBox9.ResumeLayout(False)
        GroupBoxElvirix.ResumeLayout(False)
        GroupBoxWelnevio.ResumeLayout(False)
        GroupBoxZalmeto.ResumeLayout(False)
        GroupBoxTornedor.ResumeLayout(False)
        CType(PictureBox6, ComponentModel.ISupportInitialize).EndInit()
        GroupBox4.ResumeLayout(False)
        GroupBox4.PerformLayout()
        GroupBoxPromo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class

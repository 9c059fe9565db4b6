Partial Class frmStatistiche
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificato in Progettazione Windows Form.  
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStatistiche))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.optFatture = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.optOrdini = New System.Windows.Forms.RadioButton()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.chkCifre = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.cbFamiglia = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RaggruppaElencoArticoli = New System.Windows.Forms.Button()
        Me.chkDate = New System.Windows.Forms.CheckBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.cbStagione = New System.Windows.Forms.ComboBox()
        Me.txtProvincia = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CbZona = New System.Windows.Forms.ComboBox()
        Me.Zona = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbCategoria = New System.Windows.Forms.ComboBox()
        Me.txtData2 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtData1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbTipoStat = New System.Windows.Forms.ComboBox()
        Me.txtCerca2 = New System.Windows.Forms.TextBox()
        Me.txtCerca1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cbMandante = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbCliente = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbAgente = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Elenco = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblTot2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblTot1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.NB = New System.Windows.Forms.Label()
        Me.lblCaric = New System.Windows.Forms.Label()
        Me.GridOrdini = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prov = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDOrdine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.difTar1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.difTar2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.difTar3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Elenco.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.GridOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'GroupBox2
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.optFatture)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.optOrdini)
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 588)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        'Button1
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Enabled = False
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(10, 492)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 40)
        Me.Button1.TabIndex = 321
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button1, "Esporta Lista in Excel")
        Me.Button1.UseVisualStyleBackColor = False
        'Button7
        Me.Button7.Location = New System.Drawing.Point(10, 158)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(80, 31)
        Me.Button7.TabIndex = 320
        Me.Button7.Text = "X Famiglie"
        Me.Button7.UseVisualStyleBackColor = True
        'Button6
        Me.Button6.Enabled = False
        Me.Button6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(10, 95)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(84, 30)
        Me.Button6.TabIndex = 319
        Me.Button6.Text = "Grafico"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = True
        'Button5
        Me.Button5.BackColor = System.Drawing.SystemColors.Window
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.Location = New System.Drawing.Point(10, 256)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(81, 65)
        Me.Button5.TabIndex = 250
        Me.Button5.Text = "Ordinato Fatturato Clienti"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.UseVisualStyleBackColor = False
        'Button4
        Me.Button4.BackColor = System.Drawing.SystemColors.Window
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(10, 191)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(81, 65)
        Me.Button4.TabIndex = 249
        Me.Button4.Text = "Ordinato Fatturato Mandanti"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = False
        'Button3
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(10, 399)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(81, 75)
        Me.Button3.TabIndex = 248
        Me.Button3.Text = "Ordinato Fatturato per Cliente"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        'Button2
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(10, 325)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(81, 75)
        Me.Button2.TabIndex = 247
        Me.Button2.Text = "Ordinato Fatturato per Mandante"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Yellow
        Me.Label9.Location = New System.Drawing.Point(10, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 20)
        Me.Label9.TabIndex = 246
        Me.Label9.Text = "Righe"
        Me.Label9.Visible = False
        'optFatture
        Me.optFatture.AutoSize = True
        Me.optFatture.Location = New System.Drawing.Point(10, 72)
        Me.optFatture.Name = "optFatture"
        Me.optFatture.Size = New System.Drawing.Size(118, 24)
        Me.optFatture.TabIndex = 243
        Me.optFatture.Text = "su fatture"
        Me.optFatture.UseVisualStyleBackColor = True
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Yellow
        Me.Label8.Location = New System.Drawing.Point(10, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 20)
        Me.Label8.TabIndex = 245
        Me.Label8.Text = "Clienti"
        Me.Label8.Visible = False
        'optOrdini
        Me.optOrdini.AutoSize = True
        Me.optOrdini.Checked = True
        Me.optOrdini.Location = New System.Drawing.Point(10, 51)
        Me.optOrdini.Name = "optOrdini"
        Me.optOrdini.Size = New System.Drawing.Size(109, 24)
        Me.optOrdini.TabIndex = 242
        Me.optOrdini.TabStop = True
        Me.optOrdini.Text = "su ordini"
        Me.optOrdini.UseVisualStyleBackColor = True
        'cmdCerca
        Me.cmdCerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCerca.Image = CType(resources.GetObject("cmdCerca.Image"), System.Drawing.Image)
        Me.cmdCerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCerca.Location = New System.Drawing.Point(10, 17)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(84, 30)
        Me.cmdCerca.TabIndex = 2
        Me.cmdCerca.Text = "Cerca"
        Me.cmdCerca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCerca.UseVisualStyleBackColor = False
        'cmdChiudi
        Me.cmdChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChiudi.Image = CType(resources.GetObject("cmdChiudi.Image"), System.Drawing.Image)
        Me.cmdChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdChiudi.Location = New System.Drawing.Point(11, 538)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(80, 40)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.Button9)
        Me.GroupBox3.Controls.Add(Me.chkCifre)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox3.Controls.Add(Me.cbFamiglia)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.RaggruppaElencoArticoli)
        Me.GroupBox3.Controls.Add(Me.chkDate)
        Me.GroupBox3.Controls.Add(Me.Label56)
        Me.GroupBox3.Controls.Add(Me.cbStagione)
        Me.GroupBox3.Controls.Add(Me.txtProvincia)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.CbZona)
        Me.GroupBox3.Controls.Add(Me.Zona)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.cbCategoria)
        Me.GroupBox3.Controls.Add(Me.txtData2)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtData1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.cbTipoStat)
        Me.GroupBox3.Controls.Add(Me.txtCerca2)
        Me.GroupBox3.Controls.Add(Me.txtCerca1)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.cbMandante)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.cbCliente)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.cbAgente)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(109, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1110, 158)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        'Button9
        Me.Button9.Enabled = False
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(380, 74)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(96, 30)
        Me.Button9.TabIndex = 325
        Me.Button9.Text = "Raggruppa"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        'chkCifre
        Me.chkCifre.AutoSize = True
        Me.chkCifre.Location = New System.Drawing.Point(581, 127)
        Me.chkCifre.Name = "chkCifre"
        Me.chkCifre.Size = New System.Drawing.Size(138, 24)
        Me.chkCifre.TabIndex = 324
        Me.chkCifre.Text = "Per Importo"
        Me.chkCifre.UseVisualStyleBackColor = True
        Me.chkCifre.Visible = False
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(109, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 20)
        Me.Label12.TabIndex = 322
        Me.Label12.Text = "dal"
        'Button8
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(478, 124)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(96, 30)
        Me.Button8.TabIndex = 321
        Me.Button8.Text = "Raggruppa"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        'cbFamiglia
        Me.cbFamiglia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbFamiglia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbFamiglia.BackColor = System.Drawing.SystemColors.Window
        Me.cbFamiglia.FormattingEnabled = True
        Me.cbFamiglia.ItemHeight = 20
        Me.cbFamiglia.Location = New System.Drawing.Point(804, 124)
        Me.cbFamiglia.Name = "cbFamiglia"
        Me.cbFamiglia.Size = New System.Drawing.Size(295, 28)
        Me.cbFamiglia.TabIndex = 320
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(693, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 20)
        Me.Label5.TabIndex = 319
        Me.Label5.Text = "Nome Famiglia"
        'RaggruppaElencoArticoli
        Me.RaggruppaElencoArticoli.Enabled = False
        Me.RaggruppaElencoArticoli.Image = CType(resources.GetObject("RaggruppaElencoArticoli.Image"), System.Drawing.Image)
        Me.RaggruppaElencoArticoli.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RaggruppaElencoArticoli.Location = New System.Drawing.Point(380, 124)
        Me.RaggruppaElencoArticoli.Name = "RaggruppaElencoArticoli"
        Me.RaggruppaElencoArticoli.Size = New System.Drawing.Size(96, 30)
        Me.RaggruppaElencoArticoli.TabIndex = 318
        Me.RaggruppaElencoArticoli.Text = "Raggruppa"
        Me.RaggruppaElencoArticoli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RaggruppaElencoArticoli.UseVisualStyleBackColor = True
        'chkDate
        Me.chkDate.AutoSize = True
        Me.chkDate.Location = New System.Drawing.Point(7, 129)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(142, 24)
        Me.chkDate.TabIndex = 317
        Me.chkDate.Text = "Escludi Date"
        Me.chkDate.UseVisualStyleBackColor = True
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(562, 99)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(138, 20)
        Me.Label56.TabIndex = 301
        Me.Label56.Text = "Stagione/Linea"
        'cbStagione
        Me.cbStagione.FormattingEnabled = True
        Me.cbStagione.Location = New System.Drawing.Point(672, 95)
        Me.cbStagione.Name = "cbStagione"
        Me.cbStagione.Size = New System.Drawing.Size(428, 28)
        Me.cbStagione.TabIndex = 10
        'txtProvincia
        Me.txtProvincia.Location = New System.Drawing.Point(1055, 15)
        Me.txtProvincia.MaxLength = 2
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(45, 28)
        Me.txtProvincia.TabIndex = 298
        Me.txtProvincia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(985, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 20)
        Me.Label7.TabIndex = 297
        Me.Label7.Text = "Provincia"
        'CbZona
        Me.CbZona.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CbZona.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CbZona.BackColor = System.Drawing.SystemColors.Window
        Me.CbZona.FormattingEnabled = True
        Me.CbZona.ItemHeight = 20
        Me.CbZona.Location = New System.Drawing.Point(672, 16)
        Me.CbZona.Name = "CbZona"
        Me.CbZona.Size = New System.Drawing.Size(299, 28)
        Me.CbZona.TabIndex = 5
        'Zona
        Me.Zona.AutoSize = True
        Me.Zona.Location = New System.Drawing.Point(562, 20)
        Me.Zona.Name = "Zona"
        Me.Zona.Size = New System.Drawing.Size(118, 20)
        Me.Zona.TabIndex = 295
        Me.Zona.Text = "Zona Cliente"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(562, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(157, 20)
        Me.Label6.TabIndex = 293
        Me.Label6.Text = "Categoria Cliente"
        'cbCategoria
        Me.cbCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCategoria.BackColor = System.Drawing.SystemColors.Window
        Me.cbCategoria.FormattingEnabled = True
        Me.cbCategoria.ItemHeight = 20
        Me.cbCategoria.Location = New System.Drawing.Point(672, 43)
        Me.cbCategoria.Name = "cbCategoria"
        Me.cbCategoria.Size = New System.Drawing.Size(428, 28)
        Me.cbCategoria.TabIndex = 7
        'txtData2
        Me.txtData2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData2.Location = New System.Drawing.Point(268, 126)
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(105, 28)
        Me.txtData2.TabIndex = 291
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(247, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 20)
        Me.Label4.TabIndex = 282
        Me.Label4.Text = "al"
        'txtData1
        Me.txtData1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData1.Location = New System.Drawing.Point(136, 126)
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(105, 28)
        Me.txtData1.TabIndex = 290
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 20)
        Me.Label2.TabIndex = 289
        Me.Label2.Text = "Tipo Statistica"
        'cbTipoStat
        Me.cbTipoStat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbTipoStat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbTipoStat.DisplayMember = "Ordinato"
        Me.cbTipoStat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoStat.FormattingEnabled = True
        Me.cbTipoStat.Location = New System.Drawing.Point(112, 16)
        Me.cbTipoStat.Name = "cbTipoStat"
        Me.cbTipoStat.Size = New System.Drawing.Size(442, 28)
        Me.cbTipoStat.TabIndex = 284
        Me.cbTipoStat.Text = "ORDINATO"
        'txtCerca2
        Me.txtCerca2.Location = New System.Drawing.Point(891, 69)
        Me.txtCerca2.Name = "txtCerca2"
        Me.txtCerca2.Size = New System.Drawing.Size(209, 28)
        Me.txtCerca2.TabIndex = 9
        'txtCerca1
        Me.txtCerca1.Location = New System.Drawing.Point(672, 69)
        Me.txtCerca1.Name = "txtCerca1"
        Me.txtCerca1.Size = New System.Drawing.Size(135, 28)
        Me.txtCerca1.TabIndex = 8
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(562, 73)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(137, 20)
        Me.Label24.TabIndex = 287
        Me.Label24.Text = "Codice Articolo"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(813, 73)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(107, 20)
        Me.Label31.TabIndex = 288
        Me.Label31.Text = "Descrizione"
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(141, 20)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Ditta Mandante"
        'cbMandante
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.Location = New System.Drawing.Point(112, 43)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(442, 28)
        Me.cbMandante.TabIndex = 2
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 20)
        Me.Label10.TabIndex = 272
        Me.Label10.Text = "Cliente"
        'cbCliente
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 20
        Me.cbCliente.Location = New System.Drawing.Point(112, 69)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(442, 28)
        Me.cbCliente.TabIndex = 3
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(273, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 20)
        Me.Label3.TabIndex = 281
        Me.Label3.Text = "dal"
        'cbAgente
        Me.cbAgente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgente.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgente.FormattingEnabled = True
        Me.cbAgente.ItemHeight = 20
        Me.cbAgente.Location = New System.Drawing.Point(112, 95)
        Me.cbAgente.Name = "cbAgente"
        Me.cbAgente.Size = New System.Drawing.Size(442, 28)
        Me.cbAgente.TabIndex = 4
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TabIndex = 274
        Me.Label1.Text = "Agente"
        'Elenco
        Me.Elenco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Elenco.Controls.Add(Me.Panel4)
        Me.Elenco.Controls.Add(Me.Panel2)
        Me.Elenco.Controls.Add(Me.Panel1)
        Me.Elenco.Controls.Add(Me.lblCaric)
        Me.Elenco.Controls.Add(Me.GridOrdini)
        Me.Elenco.Location = New System.Drawing.Point(109, 172)
        Me.Elenco.Name = "Elenco"
        Me.Elenco.Size = New System.Drawing.Size(1110, 423)
        Me.Elenco.TabIndex = 164
        Me.Elenco.TabStop = False
        Me.Elenco.Text = "Elenco"
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.Yellow
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblTot2)
        Me.Panel4.Location = New System.Drawing.Point(685, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(414, 19)
        Me.Panel4.TabIndex = 227
        'lblTot2
        Me.lblTot2.AutoSize = True
        Me.lblTot2.BackColor = System.Drawing.Color.Yellow
        Me.lblTot2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot2.Location = New System.Drawing.Point(40, 1)
        Me.lblTot2.Name = "lblTot2"
        Me.lblTot2.Size = New System.Drawing.Size(56, 19)
        Me.lblTot2.TabIndex = 47
        Me.lblTot2.Text = "Totale"
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.Yellow
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblTot1)
        Me.Panel2.Location = New System.Drawing.Point(276, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(403, 19)
        Me.Panel2.TabIndex = 225
        'lblTot1
        Me.lblTot1.AutoSize = True
        Me.lblTot1.BackColor = System.Drawing.Color.Yellow
        Me.lblTot1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot1.Location = New System.Drawing.Point(40, 1)
        Me.lblTot1.Name = "lblTot1"
        Me.lblTot1.Size = New System.Drawing.Size(88, 19)
        Me.lblTot1.TabIndex = 46
        Me.lblTot1.Text = "Imponibile"
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.NB)
        Me.Panel1.Location = New System.Drawing.Point(7, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(265, 19)
        Me.Panel1.TabIndex = 224
        'NB
        Me.NB.AutoSize = True
        Me.NB.BackColor = System.Drawing.Color.Yellow
        Me.NB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Location = New System.Drawing.Point(40, 1)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(81, 19)
        Me.NB.TabIndex = 45
        Me.NB.Text = "N° Ordini"
        'lblCaric
        Me.lblCaric.AutoSize = True
        Me.lblCaric.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric.Location = New System.Drawing.Point(461, -2)
        Me.lblCaric.Name = "lblCaric"
        Me.lblCaric.Size = New System.Drawing.Size(253, 20)
        Me.lblCaric.TabIndex = 223
        Me.lblCaric.Text = "Caricamento dati in corso ..."
        Me.lblCaric.Visible = False
        'GridOrdini
        Me.GridOrdini.AllowUserToAddRows = False
        Me.GridOrdini.AllowUserToDeleteRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridOrdini.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.GridOrdini.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOrdini.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridOrdini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridOrdini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.NumOrd, Me.DataGridViewTextBoxColumn12, Me.Cliente, Me.Prov, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.Pagamento, Me.DataGridViewTextBoxColumn16, Me.IDOrdine, Me.Target3, Me.difTar1, Me.difTar2, Me.difTar3})
        Me.GridOrdini.Location = New System.Drawing.Point(7, 41)
        Me.GridOrdini.MultiSelect = False
        Me.GridOrdini.Name = "GridOrdini"
        Me.GridOrdini.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOrdini.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridOrdini.RowHeadersVisible = False
        Me.GridOrdini.RowHeadersWidth = 5
        Me.GridOrdini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridOrdini.Size = New System.Drawing.Size(1093, 373)
        Me.GridOrdini.TabIndex = 44
        'DataGridViewTextBoxColumn9
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        'DataGridViewTextBoxColumn10
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Format = "d"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn10.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Ord."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        'DataGridViewTextBoxColumn11
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Eva."
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 80
        'NumOrd
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumOrd.DefaultCellStyle = DataGridViewCellStyle13
        Me.NumOrd.HeaderText = "Num.Ord."
        Me.NumOrd.Name = "NumOrd"
        Me.NumOrd.ReadOnly = True
        Me.NumOrd.Width = 70
        'DataGridViewTextBoxColumn12
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn12.HeaderText = "Mandante"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.Width = 210
        'Cliente
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Cliente.DefaultCellStyle = DataGridViewCellStyle15
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.ReadOnly = True
        Me.Cliente.Width = 230
        'Prov
        Me.Prov.HeaderText = "Prov."
        Me.Prov.Name = "Prov"
        Me.Prov.ReadOnly = True
        Me.Prov.Width = 40
        'DataGridViewTextBoxColumn13
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn13.HeaderText = "Imponibile"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 85
        'DataGridViewTextBoxColumn14
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn14.HeaderText = "Totale Ord."
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 90
        'Pagamento
        Me.Pagamento.HeaderText = "Pagamento"
        Me.Pagamento.Name = "Pagamento"
        Me.Pagamento.ReadOnly = True
        'DataGridViewTextBoxColumn16
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn16.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        'IDOrdine
        Me.IDOrdine.HeaderText = "IDOrdine"
        Me.IDOrdine.Name = "IDOrdine"
        Me.IDOrdine.ReadOnly = True
        Me.IDOrdine.Visible = False
        'Target3
        Me.Target3.HeaderText = "Target3"
        Me.Target3.Name = "Target3"
        Me.Target3.ReadOnly = True
        Me.Target3.Visible = False
        'difTar1
        Me.difTar1.HeaderText = "difTar1"
        Me.difTar1.Name = "difTar1"
        Me.difTar1.ReadOnly = True
        Me.difTar1.Visible = False
        Me.difTar1.Width = 80
        'difTar2
        Me.difTar2.HeaderText = "difTar2"
        Me.difTar2.Name = "difTar2"
        Me.difTar2.ReadOnly = True
        Me.difTar2.Visible = False
        Me.difTar2.Width = 80
        'difTar3
        Me.difTar3.HeaderText = "difTar3"
        Me.difTar3.Name = "difTar3"
        Me.difTar3.ReadOnly = True
        Me.difTar3.Visible = False
        Me.difTar3.Width = 80
        'Button10
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button10.Enabled = False
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(51, 492)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(40, 40)
        Me.Button10.TabIndex = 322
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button10, "Esporta Lista in Excel")
        Me.Button10.UseVisualStyleBackColor = False
        'frmStatistiche
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1229, 606)
        Me.Controls.Add(Me.Elenco)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmStatistiche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistiche"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Elenco.ResumeLayout(False)
        Me.Elenco.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GridOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

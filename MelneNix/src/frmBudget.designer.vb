Partial Class frmBudget
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBudget))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdNuovo = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.txtIDAge = New System.Windows.Forms.TextBox()
        Me.cbAgente = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIDCli = New System.Windows.Forms.TextBox()
        Me.cbCliente = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtData = New System.Windows.Forms.DateTimePicker()
        Me.txtIDMan = New System.Windows.Forms.TextBox()
        Me.cbCompetenza = New System.Windows.Forms.ComboBox()
        Me.cbMandante = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtIDRiga = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtTotF = New System.Windows.Forms.TextBox()
        Me.txtTotO = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtPercF6 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtPercF5 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPercF4 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtImportoF6 = New System.Windows.Forms.TextBox()
        Me.txtImportoF5 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtImportoF4 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPerc6 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtPerc5 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtPerc4 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtImporto6 = New System.Windows.Forms.TextBox()
        Me.txtImporto5 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtImporto4 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPercF3 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPercF2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPercF1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtImportoF3 = New System.Windows.Forms.TextBox()
        Me.txtImportoF2 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtImportoF1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPerc3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPerc2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPerc1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtImporto3 = New System.Windows.Forms.TextBox()
        Me.txtImporto2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtImporto1 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtIDAgeR = New System.Windows.Forms.TextBox()
        Me.txtIDManR = New System.Windows.Forms.TextBox()
        Me.txtIDCliR = New System.Windows.Forms.TextBox()
        Me.cbClienteR = New System.Windows.Forms.ComboBox()
        Me.cbMandanteR = New System.Windows.Forms.ComboBox()
        Me.cbAgenteR = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GridTarget = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numinc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Client = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Agente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbCompetenza1 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridTarget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdAnnulla)
        Me.GroupBox2.Controls.Add(Me.cmdElimina)
        Me.GroupBox2.Controls.Add(Me.cmdModifica)
        Me.GroupBox2.Controls.Add(Me.cmdSalva)
        Me.GroupBox2.Controls.Add(Me.cmdNuovo)
        Me.GroupBox2.Controls.Add(Me.cmdStampa)
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 588)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAnnulla.Enabled = False
        Me.cmdAnnulla.Image = CType(resources.GetObject("cmdAnnulla.Image"), System.Drawing.Image)
        Me.cmdAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAnnulla.Location = New System.Drawing.Point(8, 302)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(84, 30)
        Me.cmdAnnulla.TabIndex = 247
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAnnulla.UseVisualStyleBackColor = False
        '
        'cmdElimina
        '
        Me.cmdElimina.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdElimina.Enabled = False
        Me.cmdElimina.Image = CType(resources.GetObject("cmdElimina.Image"), System.Drawing.Image)
        Me.cmdElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdElimina.Location = New System.Drawing.Point(8, 186)
        Me.cmdElimina.Name = "cmdElimina"
        Me.cmdElimina.Size = New System.Drawing.Size(84, 30)
        Me.cmdElimina.TabIndex = 246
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
        Me.cmdModifica.Location = New System.Drawing.Point(8, 222)
        Me.cmdModifica.Name = "cmdModifica"
        Me.cmdModifica.Size = New System.Drawing.Size(84, 30)
        Me.cmdModifica.TabIndex = 245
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
        Me.cmdSalva.Location = New System.Drawing.Point(8, 371)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(84, 30)
        Me.cmdSalva.TabIndex = 243
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'cmdNuovo
        '
        Me.cmdNuovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuovo.Image = CType(resources.GetObject("cmdNuovo.Image"), System.Drawing.Image)
        Me.cmdNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNuovo.Location = New System.Drawing.Point(8, 337)
        Me.cmdNuovo.Name = "cmdNuovo"
        Me.cmdNuovo.Size = New System.Drawing.Size(84, 30)
        Me.cmdNuovo.TabIndex = 244
        Me.cmdNuovo.Text = "Nuovo"
        Me.cmdNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNuovo.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampa.Enabled = False
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStampa.Location = New System.Drawing.Point(9, 456)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(84, 45)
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
        Me.cmdCerca.Location = New System.Drawing.Point(10, 16)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(84, 30)
        Me.cmdCerca.TabIndex = 2
        Me.cmdCerca.Text = "Cerca"
        Me.cmdCerca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCerca.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.Image = CType(resources.GetObject("cmdChiudi.Image"), System.Drawing.Image)
        Me.cmdChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdChiudi.Location = New System.Drawing.Point(9, 533)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 45)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox15)
        Me.GroupBox6.Controls.Add(Me.CheckBox14)
        Me.GroupBox6.Controls.Add(Me.CheckBox13)
        Me.GroupBox6.Controls.Add(Me.txtIDAge)
        Me.GroupBox6.Controls.Add(Me.cbAgente)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.txtIDCli)
        Me.GroupBox6.Controls.Add(Me.cbCliente)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.txtData)
        Me.GroupBox6.Controls.Add(Me.txtIDMan)
        Me.GroupBox6.Controls.Add(Me.cbCompetenza)
        Me.GroupBox6.Controls.Add(Me.cbMandante)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.txtIDRiga)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1082, 109)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Checked = True
        Me.CheckBox15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox15.Location = New System.Drawing.Point(621, 79)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox15.TabIndex = 313
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Location = New System.Drawing.Point(621, 51)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox14.TabIndex = 312
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Location = New System.Drawing.Point(621, 23)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox13.TabIndex = 311
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'txtIDAge
        '
        Me.txtIDAge.Enabled = False
        Me.txtIDAge.Location = New System.Drawing.Point(570, 74)
        Me.txtIDAge.MaxLength = 2
        Me.txtIDAge.Name = "txtIDAge"
        Me.txtIDAge.ReadOnly = True
        Me.txtIDAge.Size = New System.Drawing.Size(45, 21)
        Me.txtIDAge.TabIndex = 244
        Me.txtIDAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbAgente
        '
        Me.cbAgente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgente.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgente.FormattingEnabled = True
        Me.cbAgente.ItemHeight = 13
        Me.cbAgente.Location = New System.Drawing.Point(89, 74)
        Me.cbAgente.Name = "cbAgente"
        Me.cbAgente.Size = New System.Drawing.Size(480, 21)
        Me.cbAgente.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 243
        Me.Label3.Text = "AGENTE"
        '
        'txtIDCli
        '
        Me.txtIDCli.Enabled = False
        Me.txtIDCli.Location = New System.Drawing.Point(570, 46)
        Me.txtIDCli.MaxLength = 2
        Me.txtIDCli.Name = "txtIDCli"
        Me.txtIDCli.ReadOnly = True
        Me.txtIDCli.Size = New System.Drawing.Size(45, 21)
        Me.txtIDCli.TabIndex = 241
        Me.txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 13
        Me.cbCliente.Location = New System.Drawing.Point(89, 46)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(480, 21)
        Me.cbCliente.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 240
        Me.Label1.Text = "CLIENTE"
        '
        'txtData
        '
        Me.txtData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData.Location = New System.Drawing.Point(694, 19)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(124, 21)
        Me.txtData.TabIndex = 238
        '
        'txtIDMan
        '
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Location = New System.Drawing.Point(570, 19)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.ReadOnly = True
        Me.txtIDMan.Size = New System.Drawing.Size(45, 21)
        Me.txtIDMan.TabIndex = 237
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCompetenza
        '
        Me.cbCompetenza.FormattingEnabled = True
        Me.cbCompetenza.Items.AddRange(New Object() {"2018", "2019", "2020", "2021", "2022", "2023", "2024"})
        Me.cbCompetenza.Location = New System.Drawing.Point(760, 48)
        Me.cbCompetenza.Name = "cbCompetenza"
        Me.cbCompetenza.Size = New System.Drawing.Size(58, 21)
        Me.cbCompetenza.TabIndex = 236
        '
        'cbMandante
        '
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.ItemHeight = 13
        Me.cbMandante.Location = New System.Drawing.Point(89, 19)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(480, 21)
        Me.cbMandante.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(643, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 13)
        Me.Label13.TabIndex = 235
        Me.Label13.Text = "COMPETENZA"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(824, 23)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(27, 13)
        Me.Label40.TabIndex = 220
        Me.Label40.Text = "NR."
        '
        'txtIDRiga
        '
        Me.txtIDRiga.BackColor = System.Drawing.SystemColors.Window
        Me.txtIDRiga.Location = New System.Drawing.Point(861, 21)
        Me.txtIDRiga.MaxLength = 250
        Me.txtIDRiga.Multiline = True
        Me.txtIDRiga.Name = "txtIDRiga"
        Me.txtIDRiga.Size = New System.Drawing.Size(67, 21)
        Me.txtIDRiga.TabIndex = 219
        Me.txtIDRiga.TabStop = False
        Me.txtIDRiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(637, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 222
        Me.Label2.Text = "DATA"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(7, 23)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(82, 13)
        Me.Label47.TabIndex = 225
        Me.Label47.Text = "MANDANTE *"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Controls.Add(Me.CheckBox7)
        Me.GroupBox3.Controls.Add(Me.CheckBox8)
        Me.GroupBox3.Controls.Add(Me.CheckBox9)
        Me.GroupBox3.Controls.Add(Me.CheckBox10)
        Me.GroupBox3.Controls.Add(Me.CheckBox11)
        Me.GroupBox3.Controls.Add(Me.CheckBox12)
        Me.GroupBox3.Controls.Add(Me.CheckBox6)
        Me.GroupBox3.Controls.Add(Me.CheckBox5)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.txtTotF)
        Me.GroupBox3.Controls.Add(Me.txtTotO)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.txtPercF6)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.txtPercF5)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.txtPercF4)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.txtImportoF6)
        Me.GroupBox3.Controls.Add(Me.txtImportoF5)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.txtImportoF4)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtPerc6)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.txtPerc5)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.txtPerc4)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.txtImporto6)
        Me.GroupBox3.Controls.Add(Me.txtImporto5)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.txtImporto4)
        Me.GroupBox3.Controls.Add(Me.TextBox9)
        Me.GroupBox3.Controls.Add(Me.TextBox8)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtPercF3)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtPercF2)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txtPercF1)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtImportoF3)
        Me.GroupBox3.Controls.Add(Me.txtImportoF2)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtImportoF1)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtPerc3)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtPerc2)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txtPerc1)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtImporto3)
        Me.GroupBox3.Controls.Add(Me.txtImporto2)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtImporto1)
        Me.GroupBox3.Location = New System.Drawing.Point(908, 17)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1104, 431)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Importi Target"
        Me.GroupBox3.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(581, 399)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(28, 20)
        Me.PictureBox3.TabIndex = 312
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(547, 399)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(28, 20)
        Me.PictureBox4.TabIndex = 311
        Me.PictureBox4.TabStop = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Location = New System.Drawing.Point(632, 220)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 310
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Location = New System.Drawing.Point(632, 251)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 309
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.Location = New System.Drawing.Point(632, 283)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 308
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.Location = New System.Drawing.Point(632, 309)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 307
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Location = New System.Drawing.Point(633, 337)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 306
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Location = New System.Drawing.Point(634, 368)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox12.TabIndex = 305
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Location = New System.Drawing.Point(282, 366)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 304
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Location = New System.Drawing.Point(282, 338)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 303
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(282, 311)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 302
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(282, 284)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 301
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(282, 253)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 300
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(282, 223)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 299
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(232, 397)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(28, 20)
        Me.PictureBox2.TabIndex = 298
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(198, 397)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 20)
        Me.PictureBox1.TabIndex = 297
        Me.PictureBox1.TabStop = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(356, 400)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 13)
        Me.Label36.TabIndex = 296
        Me.Label36.Text = "TOTALE"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(3, 400)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 13)
        Me.Label35.TabIndex = 295
        Me.Label35.Text = "TOTALE"
        '
        'txtTotF
        '
        Me.txtTotF.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotF.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotF.Location = New System.Drawing.Point(433, 397)
        Me.txtTotF.Name = "txtTotF"
        Me.txtTotF.Size = New System.Drawing.Size(109, 20)
        Me.txtTotF.TabIndex = 294
        Me.txtTotF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotO
        '
        Me.txtTotO.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotO.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotO.Location = New System.Drawing.Point(83, 397)
        Me.txtTotO.Name = "txtTotO"
        Me.txtTotO.Size = New System.Drawing.Size(109, 20)
        Me.txtTotO.TabIndex = 293
        Me.txtTotO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(553, 366)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 13)
        Me.Label29.TabIndex = 292
        Me.Label29.Text = "%"
        '
        'txtPercF6
        '
        Me.txtPercF6.Location = New System.Drawing.Point(578, 362)
        Me.txtPercF6.Name = "txtPercF6"
        Me.txtPercF6.Size = New System.Drawing.Size(48, 21)
        Me.txtPercF6.TabIndex = 23
        Me.txtPercF6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(553, 337)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 13)
        Me.Label30.TabIndex = 290
        Me.Label30.Text = "%"
        '
        'txtPercF5
        '
        Me.txtPercF5.Location = New System.Drawing.Point(578, 333)
        Me.txtPercF5.Name = "txtPercF5"
        Me.txtPercF5.Size = New System.Drawing.Size(48, 21)
        Me.txtPercF5.TabIndex = 21
        Me.txtPercF5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(553, 308)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 13)
        Me.Label31.TabIndex = 288
        Me.Label31.Text = "%"
        '
        'txtPercF4
        '
        Me.txtPercF4.Location = New System.Drawing.Point(578, 304)
        Me.txtPercF4.Name = "txtPercF4"
        Me.txtPercF4.Size = New System.Drawing.Size(48, 21)
        Me.txtPercF4.TabIndex = 19
        Me.txtPercF4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(353, 366)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 13)
        Me.Label32.TabIndex = 286
        Me.Label32.Text = "Importo 6"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(353, 337)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 13)
        Me.Label33.TabIndex = 285
        Me.Label33.Text = "Importo 5"
        '
        'txtImportoF6
        '
        Me.txtImportoF6.Location = New System.Drawing.Point(433, 362)
        Me.txtImportoF6.Name = "txtImportoF6"
        Me.txtImportoF6.Size = New System.Drawing.Size(109, 21)
        Me.txtImportoF6.TabIndex = 22
        Me.txtImportoF6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportoF5
        '
        Me.txtImportoF5.Location = New System.Drawing.Point(433, 333)
        Me.txtImportoF5.Name = "txtImportoF5"
        Me.txtImportoF5.Size = New System.Drawing.Size(109, 21)
        Me.txtImportoF5.TabIndex = 20
        Me.txtImportoF5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(353, 308)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(63, 13)
        Me.Label34.TabIndex = 284
        Me.Label34.Text = "IV° TRIM."
        '
        'txtImportoF4
        '
        Me.txtImportoF4.Location = New System.Drawing.Point(433, 304)
        Me.txtImportoF4.Name = "txtImportoF4"
        Me.txtImportoF4.Size = New System.Drawing.Size(109, 21)
        Me.txtImportoF4.TabIndex = 18
        Me.txtImportoF4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(203, 366)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 13)
        Me.Label17.TabIndex = 280
        Me.Label17.Text = "%"
        '
        'txtPerc6
        '
        Me.txtPerc6.Location = New System.Drawing.Point(228, 362)
        Me.txtPerc6.Name = "txtPerc6"
        Me.txtPerc6.Size = New System.Drawing.Size(48, 21)
        Me.txtPerc6.TabIndex = 11
        Me.txtPerc6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(203, 337)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 13)
        Me.Label20.TabIndex = 278
        Me.Label20.Text = "%"
        '
        'txtPerc5
        '
        Me.txtPerc5.Location = New System.Drawing.Point(228, 333)
        Me.txtPerc5.Name = "txtPerc5"
        Me.txtPerc5.Size = New System.Drawing.Size(48, 21)
        Me.txtPerc5.TabIndex = 9
        Me.txtPerc5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(203, 308)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 13)
        Me.Label21.TabIndex = 276
        Me.Label21.Text = "%"
        '
        'txtPerc4
        '
        Me.txtPerc4.Location = New System.Drawing.Point(228, 304)
        Me.txtPerc4.Name = "txtPerc4"
        Me.txtPerc4.Size = New System.Drawing.Size(48, 21)
        Me.txtPerc4.TabIndex = 7
        Me.txtPerc4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 366)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 13)
        Me.Label22.TabIndex = 274
        Me.Label22.Text = "Importo 6"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 337)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 13)
        Me.Label27.TabIndex = 273
        Me.Label27.Text = "Importo 5"
        '
        'txtImporto6
        '
        Me.txtImporto6.Location = New System.Drawing.Point(83, 362)
        Me.txtImporto6.Name = "txtImporto6"
        Me.txtImporto6.Size = New System.Drawing.Size(109, 21)
        Me.txtImporto6.TabIndex = 10
        Me.txtImporto6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImporto5
        '
        Me.txtImporto5.Location = New System.Drawing.Point(83, 333)
        Me.txtImporto5.Name = "txtImporto5"
        Me.txtImporto5.Size = New System.Drawing.Size(109, 21)
        Me.txtImporto5.TabIndex = 8
        Me.txtImporto5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 308)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 13)
        Me.Label28.TabIndex = 272
        Me.Label28.Text = "IV° TRIM."
        '
        'txtImporto4
        '
        Me.txtImporto4.Location = New System.Drawing.Point(83, 304)
        Me.txtImporto4.Name = "txtImporto4"
        Me.txtImporto4.Size = New System.Drawing.Size(109, 21)
        Me.txtImporto4.TabIndex = 6
        Me.txtImporto4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox9.Enabled = False
        Me.TextBox9.Location = New System.Drawing.Point(356, 188)
        Me.TextBox9.MaxLength = 2
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(270, 21)
        Me.TextBox9.TabIndex = 268
        Me.TextBox9.Text = "su FATTURE"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New System.Drawing.Point(6, 189)
        Me.TextBox8.MaxLength = 2
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(270, 21)
        Me.TextBox8.TabIndex = 267
        Me.TextBox8.Text = "su ORDINI"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(553, 277)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 266
        Me.Label10.Text = "%"
        '
        'txtPercF3
        '
        Me.txtPercF3.Location = New System.Drawing.Point(578, 273)
        Me.txtPercF3.Name = "txtPercF3"
        Me.txtPercF3.Size = New System.Drawing.Size(48, 21)
        Me.txtPercF3.TabIndex = 17
        Me.txtPercF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(553, 250)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 264
        Me.Label11.Text = "%"
        '
        'txtPercF2
        '
        Me.txtPercF2.Location = New System.Drawing.Point(578, 246)
        Me.txtPercF2.Name = "txtPercF2"
        Me.txtPercF2.Size = New System.Drawing.Size(48, 21)
        Me.txtPercF2.TabIndex = 15
        Me.txtPercF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(553, 221)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 262
        Me.Label12.Text = "%"
        '
        'txtPercF1
        '
        Me.txtPercF1.Location = New System.Drawing.Point(578, 217)
        Me.txtPercF1.Name = "txtPercF1"
        Me.txtPercF1.Size = New System.Drawing.Size(48, 21)
        Me.txtPercF1.TabIndex = 13
        Me.txtPercF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(353, 279)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 260
        Me.Label14.Text = "III° TRIM."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(353, 250)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.TabIndex = 259
        Me.Label15.Text = "II° TRIM."
        '
        'txtImportoF3
        '
        Me.txtImportoF3.Location = New System.Drawing.Point(433, 275)
        Me.txtImportoF3.Name = "txtImportoF3"
        Me.txtImportoF3.Size = New System.Drawing.Size(109, 21)
        Me.txtImportoF3.TabIndex = 16
        Me.txtImportoF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportoF2
        '
        Me.txtImportoF2.Location = New System.Drawing.Point(433, 246)
        Me.txtImportoF2.Name = "txtImportoF2"
        Me.txtImportoF2.Size = New System.Drawing.Size(109, 21)
        Me.txtImportoF2.TabIndex = 14
        Me.txtImportoF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(353, 221)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 13)
        Me.Label16.TabIndex = 258
        Me.Label16.Text = "I° TRIM."
        '
        'txtImportoF1
        '
        Me.txtImportoF1.Location = New System.Drawing.Point(433, 217)
        Me.txtImportoF1.Name = "txtImportoF1"
        Me.txtImportoF1.Size = New System.Drawing.Size(109, 21)
        Me.txtImportoF1.TabIndex = 12
        Me.txtImportoF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(203, 281)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 13)
        Me.Label9.TabIndex = 254
        Me.Label9.Text = "%"
        '
        'txtPerc3
        '
        Me.txtPerc3.Location = New System.Drawing.Point(228, 277)
        Me.txtPerc3.Name = "txtPerc3"
        Me.txtPerc3.Size = New System.Drawing.Size(48, 21)
        Me.txtPerc3.TabIndex = 5
        Me.txtPerc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(203, 252)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 252
        Me.Label8.Text = "%"
        '
        'txtPerc2
        '
        Me.txtPerc2.Location = New System.Drawing.Point(228, 248)
        Me.txtPerc2.Name = "txtPerc2"
        Me.txtPerc2.Size = New System.Drawing.Size(48, 21)
        Me.txtPerc2.TabIndex = 3
        Me.txtPerc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(203, 223)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 250
        Me.Label7.Text = "%"
        '
        'txtPerc1
        '
        Me.txtPerc1.Location = New System.Drawing.Point(228, 219)
        Me.txtPerc1.Name = "txtPerc1"
        Me.txtPerc1.Size = New System.Drawing.Size(48, 21)
        Me.txtPerc1.TabIndex = 1
        Me.txtPerc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 281)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 248
        Me.Label6.Text = "III° TRIM."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 252)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 247
        Me.Label5.Text = "II° TRIM."
        '
        'txtImporto3
        '
        Me.txtImporto3.Location = New System.Drawing.Point(83, 277)
        Me.txtImporto3.Name = "txtImporto3"
        Me.txtImporto3.Size = New System.Drawing.Size(109, 21)
        Me.txtImporto3.TabIndex = 4
        Me.txtImporto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImporto2
        '
        Me.txtImporto2.Location = New System.Drawing.Point(83, 248)
        Me.txtImporto2.Name = "txtImporto2"
        Me.txtImporto2.Size = New System.Drawing.Size(109, 21)
        Me.txtImporto2.TabIndex = 2
        Me.txtImporto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 223)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 244
        Me.Label4.Text = "I° TRIM."
        '
        'txtImporto1
        '
        Me.txtImporto1.Location = New System.Drawing.Point(83, 219)
        Me.txtImporto1.Name = "txtImporto1"
        Me.txtImporto1.Size = New System.Drawing.Size(109, 21)
        Me.txtImporto1.TabIndex = 0
        Me.txtImporto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox4)
        Me.GroupBox5.Controls.Add(Me.GridTarget)
        Me.GroupBox5.Location = New System.Drawing.Point(110, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1104, 590)
        Me.GroupBox5.TabIndex = 246
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Elenco Budget"
        Me.GroupBox5.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.cbCompetenza1)
        Me.GroupBox4.Controls.Add(Me.txtIDAgeR)
        Me.GroupBox4.Controls.Add(Me.txtIDManR)
        Me.GroupBox4.Controls.Add(Me.txtIDCliR)
        Me.GroupBox4.Controls.Add(Me.cbClienteR)
        Me.GroupBox4.Controls.Add(Me.cbMandanteR)
        Me.GroupBox4.Controls.Add(Me.cbAgenteR)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1082, 109)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        '
        'txtIDAgeR
        '
        Me.txtIDAgeR.Enabled = False
        Me.txtIDAgeR.Location = New System.Drawing.Point(539, 72)
        Me.txtIDAgeR.MaxLength = 2
        Me.txtIDAgeR.Name = "txtIDAgeR"
        Me.txtIDAgeR.ReadOnly = True
        Me.txtIDAgeR.Size = New System.Drawing.Size(45, 21)
        Me.txtIDAgeR.TabIndex = 272
        Me.txtIDAgeR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDManR
        '
        Me.txtIDManR.Enabled = False
        Me.txtIDManR.Location = New System.Drawing.Point(538, 16)
        Me.txtIDManR.MaxLength = 2
        Me.txtIDManR.Name = "txtIDManR"
        Me.txtIDManR.ReadOnly = True
        Me.txtIDManR.Size = New System.Drawing.Size(45, 21)
        Me.txtIDManR.TabIndex = 271
        Me.txtIDManR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDCliR
        '
        Me.txtIDCliR.Enabled = False
        Me.txtIDCliR.Location = New System.Drawing.Point(539, 44)
        Me.txtIDCliR.MaxLength = 2
        Me.txtIDCliR.Name = "txtIDCliR"
        Me.txtIDCliR.ReadOnly = True
        Me.txtIDCliR.Size = New System.Drawing.Size(45, 21)
        Me.txtIDCliR.TabIndex = 270
        Me.txtIDCliR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbClienteR
        '
        Me.cbClienteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbClienteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbClienteR.BackColor = System.Drawing.SystemColors.Window
        Me.cbClienteR.FormattingEnabled = True
        Me.cbClienteR.ItemHeight = 13
        Me.cbClienteR.Location = New System.Drawing.Point(88, 44)
        Me.cbClienteR.Name = "cbClienteR"
        Me.cbClienteR.Size = New System.Drawing.Size(450, 21)
        Me.cbClienteR.TabIndex = 47
        '
        'cbMandanteR
        '
        Me.cbMandanteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandanteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandanteR.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandanteR.FormattingEnabled = True
        Me.cbMandanteR.ItemHeight = 13
        Me.cbMandanteR.Location = New System.Drawing.Point(87, 16)
        Me.cbMandanteR.Name = "cbMandanteR"
        Me.cbMandanteR.Size = New System.Drawing.Size(450, 21)
        Me.cbMandanteR.TabIndex = 45
        '
        'cbAgenteR
        '
        Me.cbAgenteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgenteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgenteR.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgenteR.FormattingEnabled = True
        Me.cbAgenteR.ItemHeight = 13
        Me.cbAgenteR.Location = New System.Drawing.Point(87, 72)
        Me.cbAgenteR.Name = "cbAgenteR"
        Me.cbAgenteR.Size = New System.Drawing.Size(451, 21)
        Me.cbAgenteR.TabIndex = 48
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 76)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 13)
        Me.Label24.TabIndex = 50
        Me.Label24.Text = "Agente"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(7, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(47, 13)
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "Cliente"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 13)
        Me.Label26.TabIndex = 46
        Me.Label26.Text = "Mandante"
        '
        'GridTarget
        '
        Me.GridTarget.AllowUserToAddRows = False
        Me.GridTarget.AllowUserToDeleteRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridTarget.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTarget.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridTarget.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTarget.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.numinc, Me.Data, Me.Mand, Me.Client, Me.Agente, Me.Target1, Me.Target2, Me.Target3, Me.Target4, Me.Target5, Me.Target6, Me.PercTar1, Me.PercTar2, Me.PercTar3, Me.PercTar4, Me.PercTar5, Me.PercTar6, Me.TargetF1, Me.TargetF2, Me.TargetF3, Me.TargetF4, Me.TargetF5, Me.TargetF6, Me.PercTF1, Me.PercTF2, Me.PercTF3, Me.PercTF4, Me.PercTF5, Me.PercTF6})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridTarget.DefaultCellStyle = DataGridViewCellStyle10
        Me.GridTarget.Location = New System.Drawing.Point(11, 136)
        Me.GridTarget.Name = "GridTarget"
        Me.GridTarget.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTarget.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridTarget.RowHeadersVisible = False
        Me.GridTarget.RowHeadersWidth = 5
        Me.GridTarget.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTarget.Size = New System.Drawing.Size(1082, 440)
        Me.GridTarget.TabIndex = 14
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        Me.ID.Width = 50
        '
        'numinc
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numinc.DefaultCellStyle = DataGridViewCellStyle2
        Me.numinc.HeaderText = "Nr."
        Me.numinc.Name = "numinc"
        Me.numinc.ReadOnly = True
        Me.numinc.Width = 40
        '
        'Data
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Data.DefaultCellStyle = DataGridViewCellStyle3
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        Me.Data.Width = 80
        '
        'Mand
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Mand.DefaultCellStyle = DataGridViewCellStyle4
        Me.Mand.HeaderText = "Mandante"
        Me.Mand.Name = "Mand"
        Me.Mand.ReadOnly = True
        Me.Mand.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Mand.Width = 200
        '
        'Client
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Client.DefaultCellStyle = DataGridViewCellStyle5
        Me.Client.HeaderText = "Cliente"
        Me.Client.Name = "Client"
        Me.Client.ReadOnly = True
        Me.Client.Width = 200
        '
        'Agente
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.NullValue = Nothing
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Agente.DefaultCellStyle = DataGridViewCellStyle6
        Me.Agente.HeaderText = "Agente"
        Me.Agente.Name = "Agente"
        Me.Agente.ReadOnly = True
        Me.Agente.Width = 200
        '
        'Target1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Target1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Target1.HeaderText = "Target1"
        Me.Target1.Name = "Target1"
        Me.Target1.ReadOnly = True
        Me.Target1.Width = 80
        '
        'Target2
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.Target2.DefaultCellStyle = DataGridViewCellStyle11
        Me.Target2.HeaderText = "Target2"
        Me.Target2.Name = "Target2"
        Me.Target2.ReadOnly = True
        Me.Target2.Width = 80
        '
        'Target3
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.Target3.DefaultCellStyle = DataGridViewCellStyle12
        Me.Target3.HeaderText = "Target3"
        Me.Target3.Name = "Target3"
        Me.Target3.ReadOnly = True
        Me.Target3.Width = 80
        '
        'Target4
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.Target4.DefaultCellStyle = DataGridViewCellStyle13
        Me.Target4.HeaderText = "Target4"
        Me.Target4.Name = "Target4"
        Me.Target4.ReadOnly = True
        Me.Target4.Width = 80
        '
        'Target5
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.Target5.DefaultCellStyle = DataGridViewCellStyle14
        Me.Target5.HeaderText = "Target5"
        Me.Target5.Name = "Target5"
        Me.Target5.ReadOnly = True
        Me.Target5.Width = 80
        '
        'Target6
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.Target6.DefaultCellStyle = DataGridViewCellStyle15
        Me.Target6.HeaderText = "Target6"
        Me.Target6.Name = "Target6"
        Me.Target6.ReadOnly = True
        Me.Target6.Width = 80
        '
        'PercTar1
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar1.DefaultCellStyle = DataGridViewCellStyle16
        Me.PercTar1.HeaderText = "%1"
        Me.PercTar1.Name = "PercTar1"
        Me.PercTar1.ReadOnly = True
        Me.PercTar1.Width = 40
        '
        'PercTar2
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar2.DefaultCellStyle = DataGridViewCellStyle17
        Me.PercTar2.HeaderText = "%2"
        Me.PercTar2.Name = "PercTar2"
        Me.PercTar2.ReadOnly = True
        Me.PercTar2.Width = 40
        '
        'PercTar3
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar3.DefaultCellStyle = DataGridViewCellStyle18
        Me.PercTar3.HeaderText = "%3"
        Me.PercTar3.Name = "PercTar3"
        Me.PercTar3.ReadOnly = True
        Me.PercTar3.Width = 40
        '
        'PercTar4
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar4.DefaultCellStyle = DataGridViewCellStyle19
        Me.PercTar4.HeaderText = "%4"
        Me.PercTar4.Name = "PercTar4"
        Me.PercTar4.ReadOnly = True
        Me.PercTar4.Width = 40
        '
        'PercTar5
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar5.DefaultCellStyle = DataGridViewCellStyle20
        Me.PercTar5.HeaderText = "%5"
        Me.PercTar5.Name = "PercTar5"
        Me.PercTar5.ReadOnly = True
        Me.PercTar5.Width = 40
        '
        'PercTar6
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar6.DefaultCellStyle = DataGridViewCellStyle21
        Me.PercTar6.HeaderText = "%6"
        Me.PercTar6.Name = "PercTar6"
        Me.PercTar6.ReadOnly = True
        Me.PercTar6.Width = 40
        '
        'TargetF1
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.TargetF1.DefaultCellStyle = DataGridViewCellStyle22
        Me.TargetF1.HeaderText = "TargetF1"
        Me.TargetF1.Name = "TargetF1"
        Me.TargetF1.ReadOnly = True
        Me.TargetF1.Width = 80
        '
        'TargetF2
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.TargetF2.DefaultCellStyle = DataGridViewCellStyle23
        Me.TargetF2.HeaderText = "TargetF2"
        Me.TargetF2.Name = "TargetF2"
        Me.TargetF2.ReadOnly = True
        Me.TargetF2.Width = 80
        '
        'TargetF3
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.TargetF3.DefaultCellStyle = DataGridViewCellStyle24
        Me.TargetF3.HeaderText = "TargetF3"
        Me.TargetF3.Name = "TargetF3"
        Me.TargetF3.ReadOnly = True
        Me.TargetF3.Width = 80
        '
        'TargetF4
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.TargetF4.DefaultCellStyle = DataGridViewCellStyle25
        Me.TargetF4.HeaderText = "TargetF4"
        Me.TargetF4.Name = "TargetF4"
        Me.TargetF4.ReadOnly = True
        Me.TargetF4.Width = 80
        '
        'TargetF5
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.Format = "N2"
        DataGridViewCellStyle26.NullValue = Nothing
        Me.TargetF5.DefaultCellStyle = DataGridViewCellStyle26
        Me.TargetF5.HeaderText = "TargetF5"
        Me.TargetF5.Name = "TargetF5"
        Me.TargetF5.ReadOnly = True
        Me.TargetF5.Width = 80
        '
        'TargetF6
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = Nothing
        Me.TargetF6.DefaultCellStyle = DataGridViewCellStyle27
        Me.TargetF6.HeaderText = "TargetF6"
        Me.TargetF6.Name = "TargetF6"
        Me.TargetF6.ReadOnly = True
        Me.TargetF6.Width = 80
        '
        'PercTF1
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF1.DefaultCellStyle = DataGridViewCellStyle28
        Me.PercTF1.HeaderText = "%F1"
        Me.PercTF1.Name = "PercTF1"
        Me.PercTF1.ReadOnly = True
        Me.PercTF1.Width = 40
        '
        'PercTF2
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF2.DefaultCellStyle = DataGridViewCellStyle29
        Me.PercTF2.HeaderText = "%F2"
        Me.PercTF2.Name = "PercTF2"
        Me.PercTF2.ReadOnly = True
        Me.PercTF2.Width = 40
        '
        'PercTF3
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF3.DefaultCellStyle = DataGridViewCellStyle30
        Me.PercTF3.HeaderText = "%F3"
        Me.PercTF3.Name = "PercTF3"
        Me.PercTF3.ReadOnly = True
        Me.PercTF3.Width = 40
        '
        'PercTF4
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF4.DefaultCellStyle = DataGridViewCellStyle31
        Me.PercTF4.HeaderText = "%F4"
        Me.PercTF4.Name = "PercTF4"
        Me.PercTF4.ReadOnly = True
        Me.PercTF4.Width = 40
        '
        'PercTF5
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF5.DefaultCellStyle = DataGridViewCellStyle32
        Me.PercTF5.HeaderText = "%F5"
        Me.PercTF5.Name = "PercTF5"
        Me.PercTF5.ReadOnly = True
        Me.PercTF5.Width = 40
        '
        'PercTF6
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF6.DefaultCellStyle = DataGridViewCellStyle33
        Me.PercTF6.HeaderText = "%F6"
        Me.PercTF6.Name = "PercTF6"
        Me.PercTF6.ReadOnly = True
        Me.PercTF6.Width = 40
        '
        'cbCompetenza1
        '
        Me.cbCompetenza1.Font = New System.Drawing.Font("Verdana", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCompetenza1.FormattingEnabled = True
        Me.cbCompetenza1.Items.AddRange(New Object() {"2018", "2019", "2020", "2021", "2022", "2023", "2024"})
        Me.cbCompetenza1.Location = New System.Drawing.Point(771, 12)
        Me.cbCompetenza1.Name = "cbCompetenza1"
        Me.cbCompetenza1.Size = New System.Drawing.Size(105, 34)
        Me.cbCompetenza1.TabIndex = 273
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(598, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(171, 25)
        Me.Label18.TabIndex = 274
        Me.Label18.Text = "COMPETENZA"
        '
        'frmBudget
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1293, 606)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBudget"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Budget"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.GridTarget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

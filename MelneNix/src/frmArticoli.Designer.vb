Partial Class frmArticoli
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla in genere con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmArticoli))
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
        Me.Cliente = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtPrezzo6 = New System.Windows.Forms.TextBox()
        Me.txtPrezzo5 = New System.Windows.Forms.TextBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.txtCercaF = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GridOperatori = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupVarianti = New System.Windows.Forms.GroupBox()
        Me.cmdVarianti = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtLinkImage = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbFamigliaScontistica = New System.Windows.Forms.ComboBox()
        Me.CheckConfezione = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtMolt = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtImposta = New System.Windows.Forms.TextBox()
        Me.txtIDCliente = New System.Windows.Forms.TextBox()
        Me.txtUM = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtPercAg1 = New System.Windows.Forms.TextBox()
        Me.txtPercAz = New System.Windows.Forms.TextBox()
        Me.txtPercAg = New System.Windows.Forms.TextBox()
        Me.txtSc1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSc2 = New System.Windows.Forms.TextBox()
        Me.txtSc3 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtSc4 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtSc5 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ButtonFatture = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPrezzo4 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPrezzo2 = New System.Windows.Forms.TextBox()
        Me.txtPercIva = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtConf = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPrezzo3 = New System.Windows.Forms.TextBox()
        Me.txtPrezzo1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDesArt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodArt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCaric = New System.Windows.Forms.Label()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.txtIDMan = New System.Windows.Forms.TextBox()
        Me.Articoli = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelCarica = New System.Windows.Forms.Label()
        Me.GridArticoli = New System.Windows.Forms.DataGridView()
        Me.IDMag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Molt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sc1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sc2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sc3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sc4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sc5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDMan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Famiglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Immagine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Picture = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.txtDesc = New System.Windows.Forms.TextBox()
        Me.cbFamiglia = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtCerca2 = New System.Windows.Forms.TextBox()
        Me.cbMan = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtCerca1 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NB = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdNuovo = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Cliente.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridOperatori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupVarianti.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Articoli.SuspendLayout()
        CType(Me.GridArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cliente
        '
        Me.Cliente.Controls.Add(Me.Button6)
        Me.Cliente.Controls.Add(Me.Label28)
        Me.Cliente.Controls.Add(Me.Label22)
        Me.Cliente.Controls.Add(Me.txtPrezzo6)
        Me.Cliente.Controls.Add(Me.txtPrezzo5)
        Me.Cliente.Controls.Add(Me.CheckBox7)
        Me.Cliente.Controls.Add(Me.CheckBox6)
        Me.Cliente.Controls.Add(Me.CheckBox5)
        Me.Cliente.Controls.Add(Me.CheckBox4)
        Me.Cliente.Controls.Add(Me.CheckBox3)
        Me.Cliente.Controls.Add(Me.Label27)
        Me.Cliente.Controls.Add(Me.GroupBox4)
        Me.Cliente.Controls.Add(Me.Button4)
        Me.Cliente.Controls.Add(Me.GroupVarianti)
        Me.Cliente.Controls.Add(Me.GroupBox1)
        Me.Cliente.Controls.Add(Me.Label17)
        Me.Cliente.Controls.Add(Me.cbFamigliaScontistica)
        Me.Cliente.Controls.Add(Me.CheckConfezione)
        Me.Cliente.Controls.Add(Me.Label16)
        Me.Cliente.Controls.Add(Me.txtMolt)
        Me.Cliente.Controls.Add(Me.Label14)
        Me.Cliente.Controls.Add(Me.txtImposta)
        Me.Cliente.Controls.Add(Me.txtIDCliente)
        Me.Cliente.Controls.Add(Me.txtUM)
        Me.Cliente.Controls.Add(Me.Button2)
        Me.Cliente.Controls.Add(Me.txtPercAg1)
        Me.Cliente.Controls.Add(Me.txtPercAz)
        Me.Cliente.Controls.Add(Me.txtPercAg)
        Me.Cliente.Controls.Add(Me.txtSc1)
        Me.Cliente.Controls.Add(Me.Label10)
        Me.Cliente.Controls.Add(Me.txtSc2)
        Me.Cliente.Controls.Add(Me.txtSc3)
        Me.Cliente.Controls.Add(Me.Label15)
        Me.Cliente.Controls.Add(Me.txtSc4)
        Me.Cliente.Controls.Add(Me.Label32)
        Me.Cliente.Controls.Add(Me.txtSc5)
        Me.Cliente.Controls.Add(Me.Label34)
        Me.Cliente.Controls.Add(Me.Label35)
        Me.Cliente.Controls.Add(Me.ButtonFatture)
        Me.Cliente.Controls.Add(Me.Label11)
        Me.Cliente.Controls.Add(Me.txtNote)
        Me.Cliente.Controls.Add(Me.Label9)
        Me.Cliente.Controls.Add(Me.txtPrezzo4)
        Me.Cliente.Controls.Add(Me.Label8)
        Me.Cliente.Controls.Add(Me.txtPrezzo2)
        Me.Cliente.Controls.Add(Me.txtPercIva)
        Me.Cliente.Controls.Add(Me.Label7)
        Me.Cliente.Controls.Add(Me.Label6)
        Me.Cliente.Controls.Add(Me.txtConf)
        Me.Cliente.Controls.Add(Me.Label5)
        Me.Cliente.Controls.Add(Me.Label4)
        Me.Cliente.Controls.Add(Me.txtPrezzo3)
        Me.Cliente.Controls.Add(Me.txtPrezzo1)
        Me.Cliente.Controls.Add(Me.Label3)
        Me.Cliente.Controls.Add(Me.txtDesArt)
        Me.Cliente.Controls.Add(Me.Label2)
        Me.Cliente.Controls.Add(Me.txtCodArt)
        Me.Cliente.Controls.Add(Me.Label1)
        Me.Cliente.Location = New System.Drawing.Point(109, 99)
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Size = New System.Drawing.Size(1090, 489)
        Me.Cliente.TabIndex = 161
        Me.Cliente.TabStop = False
        Me.Cliente.Visible = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(768, 414)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(135, 60)
        Me.Button6.TabIndex = 302
        Me.Button6.Text = "Allegati"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label28.Location = New System.Drawing.Point(367, 142)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 20)
        Me.Label28.TabIndex = 301
        Me.Label28.Text = "Prezzo 6"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label22.Location = New System.Drawing.Point(271, 142)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 20)
        Me.Label22.TabIndex = 300
        Me.Label22.Text = "Prezzo 5"
        '
        'txtPrezzo6
        '
        Me.txtPrezzo6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzo6.Location = New System.Drawing.Point(363, 159)
        Me.txtPrezzo6.MaxLength = 20
        Me.txtPrezzo6.Name = "txtPrezzo6"
        Me.txtPrezzo6.Size = New System.Drawing.Size(90, 28)
        Me.txtPrezzo6.TabIndex = 299
        Me.txtPrezzo6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrezzo5
        '
        Me.txtPrezzo5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzo5.Location = New System.Drawing.Point(269, 159)
        Me.txtPrezzo5.MaxLength = 20
        Me.txtPrezzo5.Name = "txtPrezzo5"
        Me.txtPrezzo5.Size = New System.Drawing.Size(90, 28)
        Me.txtPrezzo5.TabIndex = 298
        Me.txtPrezzo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(650, 318)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(146, 24)
        Me.CheckBox7.TabIndex = 297
        Me.CheckBox7.Text = "NonSvuotare"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(650, 278)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(146, 24)
        Me.CheckBox6.TabIndex = 296
        Me.CheckBox6.Text = "NonSvuotare"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(650, 219)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(146, 24)
        Me.CheckBox5.TabIndex = 295
        Me.CheckBox5.Text = "NonSvuotare"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(650, 119)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(146, 24)
        Me.CheckBox4.TabIndex = 294
        Me.CheckBox4.Text = "NonSvuotare"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(650, 77)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(146, 24)
        Me.CheckBox3.TabIndex = 293
        Me.CheckBox3.Text = "NonSvuotare"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(375, 195)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(127, 18)
        Me.Label27.TabIndex = 292
        Me.Label27.Text = "PROVVIGIONI"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox4)
        Me.GroupBox4.Controls.Add(Me.txtCercaF)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.GridOperatori)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 368)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(707, 222)
        Me.GroupBox4.TabIndex = 248
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(7, 20)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox4.TabIndex = 281
        Me.PictureBox4.TabStop = False
        '
        'txtCercaF
        '
        Me.txtCercaF.ForeColor = System.Drawing.Color.Black
        Me.txtCercaF.Location = New System.Drawing.Point(33, 18)
        Me.txtCercaF.Name = "txtCercaF"
        Me.txtCercaF.Size = New System.Drawing.Size(240, 28)
        Me.txtCercaF.TabIndex = 256
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Yellow
        Me.Label25.Location = New System.Drawing.Point(272, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(253, 20)
        Me.Label25.TabIndex = 254
        Me.Label25.Text = "Caricamento dati in corso ..."
        Me.Label25.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Yellow
        Me.Label26.Location = New System.Drawing.Point(7, 1)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 20)
        Me.Label26.TabIndex = 255
        Me.Label26.Text = "#"
        Me.Label26.Visible = False
        '
        'GridOperatori
        '
        Me.GridOperatori.AllowUserToAddRows = False
        Me.GridOperatori.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOperatori.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridOperatori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridOperatori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Descrizione, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridOperatori.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridOperatori.Location = New System.Drawing.Point(7, 42)
        Me.GridOperatori.MultiSelect = False
        Me.GridOperatori.Name = "GridOperatori"
        Me.GridOperatori.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOperatori.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridOperatori.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridOperatori.Size = New System.Drawing.Size(686, 171)
        Me.GridOperatori.TabIndex = 13
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        Me.ID.Width = 50
        '
        'Descrizione
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Descrizione.DefaultCellStyle = DataGridViewCellStyle4
        Me.Descrizione.HeaderText = "Famiglia"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 220
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sc1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn3.HeaderText = "Sc2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn4.HeaderText = "Sc3"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn5.HeaderText = "Sc4"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn6.HeaderText = "Sc5"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn7.HeaderText = "%Az"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn8.HeaderText = "%Ag"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn9.HeaderText = "%Ag1"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(301, 250)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(68, 44)
        Me.Button4.TabIndex = 247
        Me.Button4.Text = "Lista"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = False
        '
        'GroupVarianti
        '
        Me.GroupVarianti.BackColor = System.Drawing.Color.Lime
        Me.GroupVarianti.Controls.Add(Me.cmdVarianti)
        Me.GroupVarianti.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupVarianti.Location = New System.Drawing.Point(768, 353)
        Me.GroupVarianti.Name = "GroupVarianti"
        Me.GroupVarianti.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupVarianti.Size = New System.Drawing.Size(308, 55)
        Me.GroupVarianti.TabIndex = 246
        Me.GroupVarianti.TabStop = False
        Me.GroupVarianti.Text = "Info Taglie e Colori"
        Me.GroupVarianti.Visible = False
        '
        'cmdVarianti
        '
        Me.cmdVarianti.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdVarianti.Image = CType(resources.GetObject("cmdVarianti.Image"), System.Drawing.Image)
        Me.cmdVarianti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdVarianti.Location = New System.Drawing.Point(11, 17)
        Me.cmdVarianti.Name = "cmdVarianti"
        Me.cmdVarianti.Size = New System.Drawing.Size(130, 30)
        Me.cmdVarianti.TabIndex = 239
        Me.cmdVarianti.Text = "Varianti"
        Me.cmdVarianti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdVarianti.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.txtLinkImage)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(766, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 334)
        Me.GroupBox1.TabIndex = 245
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Info Immagine"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(10, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(292, 200)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 241
        Me.PictureBox1.TabStop = False
        '
        'txtLinkImage
        '
        Me.txtLinkImage.Location = New System.Drawing.Point(10, 296)
        Me.txtLinkImage.Name = "txtLinkImage"
        Me.txtLinkImage.ReadOnly = True
        Me.txtLinkImage.Size = New System.Drawing.Size(291, 28)
        Me.txtLinkImage.TabIndex = 242
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(185, 247)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(116, 35)
        Me.Button3.TabIndex = 243
        Me.Button3.Text = "Cancella immagine"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(7, 228)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(181, 20)
        Me.Label19.TabIndex = 244
        Me.Label19.Text = "(Max Dim. file 1MB)"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(10, 247)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 35)
        Me.Button1.TabIndex = 240
        Me.Button1.Text = "Carica immagine"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(18, 250)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(275, 17)
        Me.Label17.TabIndex = 238
        Me.Label17.Text = "FAMIGLIA SCONTISTICA"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cbFamigliaScontistica
        '
        Me.cbFamigliaScontistica.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbFamigliaScontistica.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbFamigliaScontistica.FormattingEnabled = True
        Me.cbFamigliaScontistica.Location = New System.Drawing.Point(17, 270)
        Me.cbFamigliaScontistica.Name = "cbFamigliaScontistica"
        Me.cbFamigliaScontistica.Size = New System.Drawing.Size(278, 28)
        Me.cbFamigliaScontistica.TabIndex = 237
        '
        'CheckConfezione
        '
        Me.CheckConfezione.AutoSize = True
        Me.CheckConfezione.Checked = True
        Me.CheckConfezione.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckConfezione.Location = New System.Drawing.Point(374, 273)
        Me.CheckConfezione.Name = "CheckConfezione"
        Me.CheckConfezione.Size = New System.Drawing.Size(377, 24)
        Me.CheckConfezione.TabIndex = 236
        Me.CheckConfezione.Text = "Non considerare la confezione in Ordine"
        Me.CheckConfezione.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(69, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 20)
        Me.Label16.TabIndex = 228
        Me.Label16.Text = "MOLT"
        '
        'txtMolt
        '
        Me.txtMolt.Location = New System.Drawing.Point(65, 114)
        Me.txtMolt.MaxLength = 5
        Me.txtMolt.Name = "txtMolt"
        Me.txtMolt.Size = New System.Drawing.Size(45, 28)
        Me.txtMolt.TabIndex = 3
        Me.txtMolt.Text = "1"
        Me.txtMolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(536, 200)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(162, 20)
        Me.Label14.TabIndex = 224
        Me.Label14.Text = "ACCISE/IMPOSTE"
        '
        'txtImposta
        '
        Me.txtImposta.Location = New System.Drawing.Point(542, 216)
        Me.txtImposta.MaxLength = 20
        Me.txtImposta.Name = "txtImposta"
        Me.txtImposta.Size = New System.Drawing.Size(95, 28)
        Me.txtImposta.TabIndex = 18
        Me.txtImposta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIDCliente
        '
        Me.txtIDCliente.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDCliente.Enabled = False
        Me.txtIDCliente.Location = New System.Drawing.Point(269, 29)
        Me.txtIDCliente.MaxLength = 20
        Me.txtIDCliente.Name = "txtIDCliente"
        Me.txtIDCliente.Size = New System.Drawing.Size(73, 28)
        Me.txtIDCliente.TabIndex = 160
        Me.txtIDCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUM
        '
        Me.txtUM.Location = New System.Drawing.Point(18, 114)
        Me.txtUM.MaxLength = 3
        Me.txtUM.Name = "txtUM"
        Me.txtUM.Size = New System.Drawing.Size(45, 28)
        Me.txtUM.TabIndex = 2
        Me.txtUM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(547, 21)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 41)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Prezzi per Quantità"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'txtPercAg1
        '
        Me.txtPercAg1.Location = New System.Drawing.Point(462, 216)
        Me.txtPercAg1.MaxLength = 10
        Me.txtPercAg1.Name = "txtPercAg1"
        Me.txtPercAg1.Size = New System.Drawing.Size(40, 28)
        Me.txtPercAg1.TabIndex = 17
        Me.txtPercAg1.Text = "0"
        Me.txtPercAg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPercAz
        '
        Me.txtPercAz.Location = New System.Drawing.Point(374, 216)
        Me.txtPercAz.MaxLength = 10
        Me.txtPercAz.Name = "txtPercAz"
        Me.txtPercAz.Size = New System.Drawing.Size(40, 28)
        Me.txtPercAz.TabIndex = 15
        Me.txtPercAz.Text = "0"
        Me.txtPercAz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPercAg
        '
        Me.txtPercAg.Location = New System.Drawing.Point(418, 216)
        Me.txtPercAg.MaxLength = 10
        Me.txtPercAg.Name = "txtPercAg"
        Me.txtPercAg.Size = New System.Drawing.Size(40, 28)
        Me.txtPercAg.TabIndex = 16
        Me.txtPercAg.Text = "0"
        Me.txtPercAg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSc1
        '
        Me.txtSc1.Location = New System.Drawing.Point(17, 216)
        Me.txtSc1.MaxLength = 10
        Me.txtSc1.Name = "txtSc1"
        Me.txtSc1.Size = New System.Drawing.Size(40, 28)
        Me.txtSc1.TabIndex = 10
        Me.txtSc1.Text = "0"
        Me.txtSc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(17, 196)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(276, 17)
        Me.Label10.TabIndex = 215
        Me.Label10.Text = "SCONTISTICA"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSc2
        '
        Me.txtSc2.Location = New System.Drawing.Point(77, 216)
        Me.txtSc2.MaxLength = 10
        Me.txtSc2.Name = "txtSc2"
        Me.txtSc2.Size = New System.Drawing.Size(40, 28)
        Me.txtSc2.TabIndex = 11
        Me.txtSc2.Text = "0"
        Me.txtSc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSc3
        '
        Me.txtSc3.Location = New System.Drawing.Point(136, 216)
        Me.txtSc3.MaxLength = 10
        Me.txtSc3.Name = "txtSc3"
        Me.txtSc3.Size = New System.Drawing.Size(40, 28)
        Me.txtSc3.TabIndex = 12
        Me.txtSc3.Text = "0"
        Me.txtSc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(237, 220)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 20)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "+"
        '
        'txtSc4
        '
        Me.txtSc4.Location = New System.Drawing.Point(196, 216)
        Me.txtSc4.MaxLength = 10
        Me.txtSc4.Name = "txtSc4"
        Me.txtSc4.Size = New System.Drawing.Size(40, 28)
        Me.txtSc4.TabIndex = 13
        Me.txtSc4.Text = "0"
        Me.txtSc4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(177, 220)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 20)
        Me.Label32.TabIndex = 213
        Me.Label32.Text = "+"
        '
        'txtSc5
        '
        Me.txtSc5.Location = New System.Drawing.Point(254, 216)
        Me.txtSc5.MaxLength = 10
        Me.txtSc5.Name = "txtSc5"
        Me.txtSc5.Size = New System.Drawing.Size(40, 28)
        Me.txtSc5.TabIndex = 14
        Me.txtSc5.Text = "0"
        Me.txtSc5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(118, 220)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(23, 20)
        Me.Label34.TabIndex = 212
        Me.Label34.Text = "+"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(60, 220)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(23, 20)
        Me.Label35.TabIndex = 211
        Me.Label35.Text = "+"
        '
        'ButtonFatture
        '
        Me.ButtonFatture.Location = New System.Drawing.Point(480, 661)
        Me.ButtonFatture.Name = "ButtonFatture"
        Me.ButtonFatture.Size = New System.Drawing.Size(122, 25)
        Me.ButtonFatture.TabIndex = 166
        Me.ButtonFatture.Text = "Fatture"
        Me.ButtonFatture.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 299)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 20)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(18, 316)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(619, 82)
        Me.txtNote.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label9.Location = New System.Drawing.Point(544, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 20)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Prezzo 4"
        '
        'txtPrezzo4
        '
        Me.txtPrezzo4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzo4.Location = New System.Drawing.Point(547, 115)
        Me.txtPrezzo4.MaxLength = 20
        Me.txtPrezzo4.Name = "txtPrezzo4"
        Me.txtPrezzo4.Size = New System.Drawing.Size(90, 28)
        Me.txtPrezzo4.TabIndex = 9
        Me.txtPrezzo4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Location = New System.Drawing.Point(367, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 20)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "Prezzo 2"
        '
        'txtPrezzo2
        '
        Me.txtPrezzo2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzo2.Location = New System.Drawing.Point(363, 115)
        Me.txtPrezzo2.MaxLength = 20
        Me.txtPrezzo2.Name = "txtPrezzo2"
        Me.txtPrezzo2.Size = New System.Drawing.Size(90, 28)
        Me.txtPrezzo2.TabIndex = 7
        Me.txtPrezzo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPercIva
        '
        Me.txtPercIva.Location = New System.Drawing.Point(190, 115)
        Me.txtPercIva.MaxLength = 20
        Me.txtPercIva.Name = "txtPercIva"
        Me.txtPercIva.Size = New System.Drawing.Size(51, 28)
        Me.txtPercIva.TabIndex = 5
        Me.txtPercIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(196, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 20)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "% Iva"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(141, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 20)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "CF"
        '
        'txtConf
        '
        Me.txtConf.Location = New System.Drawing.Point(116, 115)
        Me.txtConf.MaxLength = 5
        Me.txtConf.Name = "txtConf"
        Me.txtConf.Size = New System.Drawing.Size(70, 28)
        Me.txtConf.TabIndex = 4
        Me.txtConf.Text = "1"
        Me.txtConf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(452, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 20)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Prezzo 3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 20)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "UM"
        '
        'txtPrezzo3
        '
        Me.txtPrezzo3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzo3.Location = New System.Drawing.Point(455, 115)
        Me.txtPrezzo3.MaxLength = 50
        Me.txtPrezzo3.Name = "txtPrezzo3"
        Me.txtPrezzo3.Size = New System.Drawing.Size(90, 28)
        Me.txtPrezzo3.TabIndex = 8
        Me.txtPrezzo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrezzo1
        '
        Me.txtPrezzo1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezzo1.Location = New System.Drawing.Point(271, 115)
        Me.txtPrezzo1.MaxLength = 100
        Me.txtPrezzo1.Name = "txtPrezzo1"
        Me.txtPrezzo1.Size = New System.Drawing.Size(90, 28)
        Me.txtPrezzo1.TabIndex = 6
        Me.txtPrezzo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(268, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Prezzo 1"
        '
        'txtDesArt
        '
        Me.txtDesArt.Location = New System.Drawing.Point(19, 74)
        Me.txtDesArt.MaxLength = 255
        Me.txtDesArt.Name = "txtDesArt"
        Me.txtDesArt.Size = New System.Drawing.Size(618, 28)
        Me.txtDesArt.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 20)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Descrizione"
        '
        'txtCodArt
        '
        Me.txtCodArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodArt.Location = New System.Drawing.Point(17, 29)
        Me.txtCodArt.MaxLength = 100
        Me.txtCodArt.Name = "txtCodArt"
        Me.txtCodArt.Size = New System.Drawing.Size(251, 28)
        Me.txtCodArt.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 20)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Codice"
        '
        'lblCaric
        '
        Me.lblCaric.AutoSize = True
        Me.lblCaric.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric.Location = New System.Drawing.Point(401, 71)
        Me.lblCaric.Name = "lblCaric"
        Me.lblCaric.Size = New System.Drawing.Size(253, 20)
        Me.lblCaric.TabIndex = 223
        Me.lblCaric.Text = "Caricamento dati in corso ..."
        Me.lblCaric.Visible = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = ""
        '
        'txtIDMan
        '
        Me.txtIDMan.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Location = New System.Drawing.Point(370, 36)
        Me.txtIDMan.MaxLength = 5
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.Size = New System.Drawing.Size(45, 28)
        Me.txtIDMan.TabIndex = 82
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Articoli
        '
        Me.Articoli.Controls.Add(Me.CheckBox2)
        Me.Articoli.Controls.Add(Me.Label13)
        Me.Articoli.Controls.Add(Me.LabelCarica)
        Me.Articoli.Controls.Add(Me.GridArticoli)
        Me.Articoli.Location = New System.Drawing.Point(1206, 38)
        Me.Articoli.Name = "Articoli"
        Me.Articoli.Size = New System.Drawing.Size(1090, 490)
        Me.Articoli.TabIndex = 160
        Me.Articoli.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(886, 2)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(296, 24)
        Me.CheckBox2.TabIndex = 276
        Me.CheckBox2.Text = "Visualizza Sconti e Provvigioni"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Yellow
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(223, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(790, 20)
        Me.Label13.TabIndex = 306
        Me.Label13.Text = "LE COLONNE CHE HANNO INTESTAZIONE COLORE VERDE POSSO ESSERE EDITATE"
        Me.Label13.Visible = False
        '
        'LabelCarica
        '
        Me.LabelCarica.AutoSize = True
        Me.LabelCarica.BackColor = System.Drawing.Color.Yellow
        Me.LabelCarica.Font = New System.Drawing.Font("Verdana", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCarica.Location = New System.Drawing.Point(361, 228)
        Me.LabelCarica.Name = "LabelCarica"
        Me.LabelCarica.Size = New System.Drawing.Size(428, 40)
        Me.LabelCarica.TabIndex = 304
        Me.LabelCarica.Text = "Caricamento in corso ...."
        Me.LabelCarica.Visible = False
        '
        'GridArticoli
        '
        Me.GridArticoli.AllowUserToAddRows = False
        Me.GridArticoli.AllowUserToDeleteRows = False
        Me.GridArticoli.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridArticoli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridArticoli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDMag, Me.CodiceArt, Me.DesArt, Me.UM, Me.CF, Me.Molt, Me.Prezzo1, Me.Prezzo2, Me.Prezzo3, Me.Prezzo4, Me.PercIva, Me.sc1, Me.sc2, Me.sc3, Me.sc4, Me.sc5, Me.PercAz, Me.PercAg, Me.PercAg1, Me.IDMan, Me.Famiglia, Me.Immagine, Me.Picture})
        Me.GridArticoli.Location = New System.Drawing.Point(6, 20)
        Me.GridArticoli.Name = "GridArticoli"
        Me.GridArticoli.RowHeadersVisible = False
        Me.GridArticoli.RowHeadersWidth = 5
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridArticoli.RowsDefaultCellStyle = DataGridViewCellStyle33
        Me.GridArticoli.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridArticoli.Size = New System.Drawing.Size(1075, 460)
        Me.GridArticoli.TabIndex = 224
        '
        'IDMag
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IDMag.DefaultCellStyle = DataGridViewCellStyle13
        Me.IDMag.HeaderText = "IDMag"
        Me.IDMag.Name = "IDMag"
        Me.IDMag.Visible = False
        Me.IDMag.Width = 50
        '
        'CodiceArt
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodiceArt.DefaultCellStyle = DataGridViewCellStyle14
        Me.CodiceArt.HeaderText = "CodiceArt"
        Me.CodiceArt.Name = "CodiceArt"
        Me.CodiceArt.Width = 124
        '
        'DesArt
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DesArt.DefaultCellStyle = DataGridViewCellStyle15
        Me.DesArt.HeaderText = "DesArt"
        Me.DesArt.Name = "DesArt"
        Me.DesArt.Width = 370
        '
        'UM
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.UM.DefaultCellStyle = DataGridViewCellStyle16
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.Width = 30
        '
        'CF
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CF.DefaultCellStyle = DataGridViewCellStyle17
        Me.CF.HeaderText = "CF"
        Me.CF.Name = "CF"
        Me.CF.Width = 35
        '
        'Molt
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Molt.DefaultCellStyle = DataGridViewCellStyle18
        Me.Molt.HeaderText = "Molt"
        Me.Molt.Name = "Molt"
        Me.Molt.Width = 35
        '
        'Prezzo1
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prezzo1.DefaultCellStyle = DataGridViewCellStyle19
        Me.Prezzo1.HeaderText = "Prezzo1"
        Me.Prezzo1.Name = "Prezzo1"
        Me.Prezzo1.Width = 60
        '
        'Prezzo2
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prezzo2.DefaultCellStyle = DataGridViewCellStyle20
        Me.Prezzo2.HeaderText = "Prezzo2"
        Me.Prezzo2.Name = "Prezzo2"
        Me.Prezzo2.Width = 60
        '
        'Prezzo3
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prezzo3.DefaultCellStyle = DataGridViewCellStyle21
        Me.Prezzo3.HeaderText = "Prezzo3"
        Me.Prezzo3.Name = "Prezzo3"
        Me.Prezzo3.Width = 60
        '
        'Prezzo4
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prezzo4.DefaultCellStyle = DataGridViewCellStyle22
        Me.Prezzo4.HeaderText = "Prezzo4"
        Me.Prezzo4.Name = "Prezzo4"
        Me.Prezzo4.Width = 60
        '
        'PercIva
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercIva.DefaultCellStyle = DataGridViewCellStyle23
        Me.PercIva.HeaderText = "Iva"
        Me.PercIva.Name = "PercIva"
        Me.PercIva.Width = 30
        '
        'sc1
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc1.DefaultCellStyle = DataGridViewCellStyle24
        Me.sc1.HeaderText = "sc1"
        Me.sc1.Name = "sc1"
        Me.sc1.Visible = False
        Me.sc1.Width = 40
        '
        'sc2
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc2.DefaultCellStyle = DataGridViewCellStyle25
        Me.sc2.HeaderText = "sc2"
        Me.sc2.Name = "sc2"
        Me.sc2.Visible = False
        Me.sc2.Width = 40
        '
        'sc3
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc3.DefaultCellStyle = DataGridViewCellStyle26
        Me.sc3.HeaderText = "sc3"
        Me.sc3.Name = "sc3"
        Me.sc3.Visible = False
        Me.sc3.Width = 40
        '
        'sc4
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc4.DefaultCellStyle = DataGridViewCellStyle27
        Me.sc4.HeaderText = "sc4"
        Me.sc4.Name = "sc4"
        Me.sc4.Visible = False
        Me.sc4.Width = 40
        '
        'sc5
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc5.DefaultCellStyle = DataGridViewCellStyle28
        Me.sc5.HeaderText = "sc5"
        Me.sc5.Name = "sc5"
        Me.sc5.Visible = False
        Me.sc5.Width = 40
        '
        'PercAz
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercAz.DefaultCellStyle = DataGridViewCellStyle29
        Me.PercAz.HeaderText = "%Az"
        Me.PercAz.Name = "PercAz"
        Me.PercAz.Visible = False
        Me.PercAz.Width = 42
        '
        'PercAg
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercAg.DefaultCellStyle = DataGridViewCellStyle30
        Me.PercAg.HeaderText = "%Ag"
        Me.PercAg.Name = "PercAg"
        Me.PercAg.Visible = False
        Me.PercAg.Width = 42
        '
        'PercAg1
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercAg1.DefaultCellStyle = DataGridViewCellStyle31
        Me.PercAg1.HeaderText = "%Ag1"
        Me.PercAg1.Name = "PercAg1"
        Me.PercAg1.Visible = False
        Me.PercAg1.Width = 42
        '
        'IDMan
        '
        Me.IDMan.HeaderText = "IDMan"
        Me.IDMan.Name = "IDMan"
        Me.IDMan.ReadOnly = True
        Me.IDMan.Visible = False
        '
        'Famiglia
        '
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Famiglia.DefaultCellStyle = DataGridViewCellStyle32
        Me.Famiglia.HeaderText = "Famiglia/Categoria"
        Me.Famiglia.Name = "Famiglia"
        Me.Famiglia.ReadOnly = True
        Me.Famiglia.Width = 150
        '
        'Immagine
        '
        Me.Immagine.HeaderText = "Immagine"
        Me.Immagine.Name = "Immagine"
        Me.Immagine.ReadOnly = True
        Me.Immagine.Visible = False
        '
        'Picture
        '
        Me.Picture.HeaderText = "Img"
        Me.Picture.Name = "Picture"
        Me.Picture.ReadOnly = True
        Me.Picture.Width = 40
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.lblCaric)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.txtDesc)
        Me.GroupBox3.Controls.Add(Me.cbFamiglia)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.txtCerca2)
        Me.GroupBox3.Controls.Add(Me.cbMan)
        Me.GroupBox3.Controls.Add(Me.txtIDMan)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.txtCerca1)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.NB)
        Me.GroupBox3.Location = New System.Drawing.Point(109, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1090, 93)
        Me.GroupBox3.TabIndex = 162
        Me.GroupBox3.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 67)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(208, 20)
        Me.Label21.TabIndex = 281
        Me.Label21.Text = "*Codice o Descrizione*"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(350, 64)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox5.TabIndex = 280
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(975, 10)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox3.TabIndex = 277
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "Immagine non presente"
        Me.PictureBox3.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(931, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox2.TabIndex = 276
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'txtDesc
        '
        Me.txtDesc.ForeColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtDesc.Location = New System.Drawing.Point(163, 63)
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(184, 28)
        Me.txtDesc.TabIndex = 237
        '
        'cbFamiglia
        '
        Me.cbFamiglia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbFamiglia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbFamiglia.BackColor = System.Drawing.SystemColors.Window
        Me.cbFamiglia.FormattingEnabled = True
        Me.cbFamiglia.ItemHeight = 20
        Me.cbFamiglia.Location = New System.Drawing.Point(702, 63)
        Me.cbFamiglia.Name = "cbFamiglia"
        Me.cbFamiglia.Size = New System.Drawing.Size(378, 28)
        Me.cbFamiglia.TabIndex = 236
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(602, 66)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(137, 20)
        Me.Label20.TabIndex = 234
        Me.Label20.Text = "Nome Famiglia"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(315, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(152, 21)
        Me.Label18.TabIndex = 224
        Me.Label18.Text = "Risultato Ricerca"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label18.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Yellow
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(525, 19)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(22, 21)
        Me.CheckBox1.TabIndex = 167
        Me.CheckBox1.UseVisualStyleBackColor = False
        Me.CheckBox1.UseWaitCursor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(602, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(200, 20)
        Me.Label31.TabIndex = 164
        Me.Label31.Text = "*Descrizione Articolo*"
        '
        'txtCerca2
        '
        Me.txtCerca2.Location = New System.Drawing.Point(599, 36)
        Me.txtCerca2.Name = "txtCerca2"
        Me.txtCerca2.Size = New System.Drawing.Size(481, 28)
        Me.txtCerca2.TabIndex = 165
        '
        'cbMan
        '
        Me.cbMan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMan.FormattingEnabled = True
        Me.cbMan.Location = New System.Drawing.Point(6, 36)
        Me.cbMan.Name = "cbMan"
        Me.cbMan.Size = New System.Drawing.Size(363, 28)
        Me.cbMan.TabIndex = 163
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(426, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(137, 20)
        Me.Label24.TabIndex = 77
        Me.Label24.Text = "Codice Articolo"
        '
        'txtCerca1
        '
        Me.txtCerca1.Location = New System.Drawing.Point(425, 36)
        Me.txtCerca1.Name = "txtCerca1"
        Me.txtCerca1.Size = New System.Drawing.Size(165, 28)
        Me.txtCerca1.TabIndex = 164
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 20)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Mandante"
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
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Location = New System.Drawing.Point(136, 1)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(150, 21)
        Me.NB.TabIndex = 74
        Me.NB.Text = "Numero Articoli: "
        Me.NB.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.cmdAnnulla)
        Me.GroupBox2.Controls.Add(Me.cmdStampa)
        Me.GroupBox2.Controls.Add(Me.cmdElimina)
        Me.GroupBox2.Controls.Add(Me.cmdModifica)
        Me.GroupBox2.Controls.Add(Me.cmdSalva)
        Me.GroupBox2.Controls.Add(Me.cmdNuovo)
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 586)
        Me.GroupBox2.TabIndex = 275
        Me.GroupBox2.TabStop = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Enabled = False
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(9, 450)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(84, 30)
        Me.Button5.TabIndex = 246
        Me.Button5.Text = "Excel"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = False
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAnnulla.Enabled = False
        Me.cmdAnnulla.Image = CType(resources.GetObject("cmdAnnulla.Image"), System.Drawing.Image)
        Me.cmdAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAnnulla.Location = New System.Drawing.Point(9, 293)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(84, 45)
        Me.cmdAnnulla.TabIndex = 245
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAnnulla.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStampa.Location = New System.Drawing.Point(9, 485)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(84, 45)
        Me.cmdStampa.TabIndex = 238
        Me.cmdStampa.Text = "Stampa"
        Me.cmdStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'cmdElimina
        '
        Me.cmdElimina.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdElimina.Enabled = False
        Me.cmdElimina.Image = CType(resources.GetObject("cmdElimina.Image"), System.Drawing.Image)
        Me.cmdElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdElimina.Location = New System.Drawing.Point(10, 114)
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
        Me.cmdModifica.Location = New System.Drawing.Point(10, 162)
        Me.cmdModifica.Name = "cmdModifica"
        Me.cmdModifica.Size = New System.Drawing.Size(84, 45)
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
        Me.cmdSalva.Location = New System.Drawing.Point(10, 245)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(84, 45)
        Me.cmdSalva.TabIndex = 0
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'cmdNuovo
        '
        Me.cmdNuovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuovo.Image = CType(resources.GetObject("cmdNuovo.Image"), System.Drawing.Image)
        Me.cmdNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNuovo.Location = New System.Drawing.Point(10, 66)
        Me.cmdNuovo.Name = "cmdNuovo"
        Me.cmdNuovo.Size = New System.Drawing.Size(84, 45)
        Me.cmdNuovo.TabIndex = 1
        Me.cmdNuovo.Text = "Nuovo"
        Me.cmdNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNuovo.UseVisualStyleBackColor = False
        '
        'cmdCerca
        '
        Me.cmdCerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCerca.Image = CType(resources.GetObject("cmdCerca.Image"), System.Drawing.Image)
        Me.cmdCerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCerca.Location = New System.Drawing.Point(10, 19)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(84, 45)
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
        Me.cmdChiudi.Location = New System.Drawing.Point(9, 532)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 45)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'frmArticoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1924, 596)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Articoli)
        Me.Controls.Add(Me.Cliente)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmArticoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco - Scheda Articoli"
        Me.Cliente.ResumeLayout(False)
        Me.Cliente.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridOperatori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupVarianti.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Articoli.ResumeLayout(False)
        Me.Articoli.PerformLayout()
        CType(Me.GridArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

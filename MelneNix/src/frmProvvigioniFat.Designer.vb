<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProvvigioniFat
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProvvigioniFat))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtImportoAg1 = New System.Windows.Forms.TextBox()
        Me.txtImportoAg = New System.Windows.Forms.TextBox()
        Me.txtPercAg1 = New System.Windows.Forms.TextBox()
        Me.txtPercAg = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPercAz = New System.Windows.Forms.TextBox()
        Me.txtImportoAz = New System.Windows.Forms.TextBox()
        Me.cmdApplicaP = New System.Windows.Forms.Button()
        Me.txtImponibile = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtIDFatt = New System.Windows.Forms.TextBox()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtNettoMerce = New System.Windows.Forms.TextBox()
        Me.option1 = New System.Windows.Forms.RadioButton()
        Me.option2 = New System.Windows.Forms.RadioButton()
        Me.NumFat = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.DataFat = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxRate = New System.Windows.Forms.GroupBox()
        Me.MandanteCliente = New System.Windows.Forms.GroupBox()
        Me.txtCod = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.chkScontoCassa = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtPercScontoC = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cbIvaPrimaR = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cbFineMese = New System.Windows.Forms.ComboBox()
        Me.txtInt = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtMeseEscluso = New System.Windows.Forms.TextBox()
        Me.txtAQuantiG = New System.Windows.Forms.TextBox()
        Me.txtPrima = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.ListaProv = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoSub = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtNumR = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.cmdSalvaRateProvv = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxRate.SuspendLayout()
        Me.MandanteCliente.SuspendLayout()
        CType(Me.ListaProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtImportoAg1)
        Me.GroupBox3.Controls.Add(Me.txtImportoAg)
        Me.GroupBox3.Controls.Add(Me.TextBox8)
        Me.GroupBox3.Controls.Add(Me.txtPercAg1)
        Me.GroupBox3.Controls.Add(Me.TextBox7)
        Me.GroupBox3.Controls.Add(Me.txtPercAg)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.TextBox5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtPercAz)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.txtImportoAz)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(13, 60)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(374, 114)
        Me.GroupBox3.TabIndex = 241
        Me.GroupBox3.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(346, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 273
        Me.Label10.Text = "%"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(347, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 13)
        Me.Label9.TabIndex = 272
        Me.Label9.Text = "%"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 271
        Me.Label8.Text = "Importo Ag1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 270
        Me.Label3.Text = "Importo Ag"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(217, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 269
        Me.Label2.Text = "Perc Ag1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(217, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 268
        Me.Label1.Text = "Perc Ag"
        '
        'txtImportoAg1
        '
        Me.txtImportoAg1.Location = New System.Drawing.Point(92, 78)
        Me.txtImportoAg1.MaxLength = 100
        Me.txtImportoAg1.Name = "txtImportoAg1"
        Me.txtImportoAg1.Size = New System.Drawing.Size(120, 21)
        Me.txtImportoAg1.TabIndex = 4
        Me.txtImportoAg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportoAg
        '
        Me.txtImportoAg.Location = New System.Drawing.Point(92, 51)
        Me.txtImportoAg.MaxLength = 100
        Me.txtImportoAg.Name = "txtImportoAg"
        Me.txtImportoAg.Size = New System.Drawing.Size(120, 21)
        Me.txtImportoAg.TabIndex = 2
        Me.txtImportoAg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPercAg1
        '
        Me.txtPercAg1.Location = New System.Drawing.Point(280, 78)
        Me.txtPercAg1.MaxLength = 100
        Me.txtPercAg1.Name = "txtPercAg1"
        Me.txtPercAg1.Size = New System.Drawing.Size(60, 21)
        Me.txtPercAg1.TabIndex = 5
        Me.txtPercAg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPercAg
        '
        Me.txtPercAg.Location = New System.Drawing.Point(280, 51)
        Me.txtPercAg.MaxLength = 100
        Me.txtPercAg.Name = "txtPercAg"
        Me.txtPercAg.Size = New System.Drawing.Size(60, 21)
        Me.txtPercAg.TabIndex = 3
        Me.txtPercAg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(222, 13)
        Me.Label7.TabIndex = 241
        Me.Label7.Text = "Importo-Percentuali  provvigioni"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 13)
        Me.Label6.TabIndex = 263
        Me.Label6.Text = "Importo Az"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(346, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 261
        Me.Label4.Text = "%"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(215, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 260
        Me.Label5.Text = "Perc Az"
        '
        'txtPercAz
        '
        Me.txtPercAz.Location = New System.Drawing.Point(279, 24)
        Me.txtPercAz.MaxLength = 100
        Me.txtPercAz.Name = "txtPercAz"
        Me.txtPercAz.Size = New System.Drawing.Size(61, 21)
        Me.txtPercAz.TabIndex = 1
        Me.txtPercAz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImportoAz
        '
        Me.txtImportoAz.Location = New System.Drawing.Point(92, 24)
        Me.txtImportoAz.MaxLength = 100
        Me.txtImportoAz.Name = "txtImportoAz"
        Me.txtImportoAz.Size = New System.Drawing.Size(120, 21)
        Me.txtImportoAz.TabIndex = 0
        Me.txtImportoAz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdApplicaP
        '
        Me.cmdApplicaP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdApplicaP.Image = CType(resources.GetObject("cmdApplicaP.Image"), System.Drawing.Image)
        Me.cmdApplicaP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdApplicaP.Location = New System.Drawing.Point(215, 185)
        Me.cmdApplicaP.Name = "cmdApplicaP"
        Me.cmdApplicaP.Size = New System.Drawing.Size(84, 30)
        Me.cmdApplicaP.TabIndex = 6
        Me.cmdApplicaP.Text = "Applica "
        Me.cmdApplicaP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdApplicaP.UseVisualStyleBackColor = False
        '
        'txtImponibile
        '
        Me.txtImponibile.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtImponibile.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImponibile.Location = New System.Drawing.Point(267, 33)
        Me.txtImponibile.MaxLength = 100
        Me.txtImponibile.Name = "txtImponibile"
        Me.txtImponibile.Size = New System.Drawing.Size(120, 21)
        Me.txtImponibile.TabIndex = 242
        Me.txtImponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(161, 13)
        Me.Label11.TabIndex = 243
        Me.Label11.Text = "IMPONIBILE Documento"
        '
        'txtIDFatt
        '
        Me.txtIDFatt.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDFatt.Enabled = False
        Me.txtIDFatt.Location = New System.Drawing.Point(13, 189)
        Me.txtIDFatt.MaxLength = 100
        Me.txtIDFatt.Name = "txtIDFatt"
        Me.txtIDFatt.Size = New System.Drawing.Size(60, 21)
        Me.txtIDFatt.TabIndex = 244
        Me.txtIDFatt.Text = "IDFatt"
        Me.txtIDFatt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAnnulla.Enabled = False
        Me.cmdAnnulla.Image = CType(resources.GetObject("cmdAnnulla.Image"), System.Drawing.Image)
        Me.cmdAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAnnulla.Location = New System.Drawing.Point(126, 185)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(84, 30)
        Me.cmdAnnulla.TabIndex = 8
        Me.cmdAnnulla.Text = "Azzera"
        Me.cmdAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAnnulla.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.Image = CType(resources.GetObject("cmdChiudi.Image"), System.Drawing.Image)
        Me.cmdChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdChiudi.Location = New System.Drawing.Point(304, 185)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 7
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(20, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(99, 13)
        Me.Label12.TabIndex = 249
        Me.Label12.Text = "TOTALE Merce"
        '
        'txtNettoMerce
        '
        Me.txtNettoMerce.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNettoMerce.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNettoMerce.Location = New System.Drawing.Point(267, 6)
        Me.txtNettoMerce.MaxLength = 100
        Me.txtNettoMerce.Name = "txtNettoMerce"
        Me.txtNettoMerce.Size = New System.Drawing.Size(120, 21)
        Me.txtNettoMerce.TabIndex = 248
        Me.txtNettoMerce.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'option1
        '
        Me.option1.AutoSize = True
        Me.option1.Location = New System.Drawing.Point(241, 10)
        Me.option1.Name = "option1"
        Me.option1.Size = New System.Drawing.Size(14, 13)
        Me.option1.TabIndex = 252
        Me.option1.UseVisualStyleBackColor = True
        '
        'option2
        '
        Me.option2.AutoSize = True
        Me.option2.Location = New System.Drawing.Point(242, 37)
        Me.option2.Name = "option2"
        Me.option2.Size = New System.Drawing.Size(14, 13)
        Me.option2.TabIndex = 253
        Me.option2.UseVisualStyleBackColor = True
        '
        'NumFat
        '
        Me.NumFat.BackColor = System.Drawing.SystemColors.Control
        Me.NumFat.Enabled = False
        Me.NumFat.Location = New System.Drawing.Point(396, 6)
        Me.NumFat.MaxLength = 100
        Me.NumFat.Name = "NumFat"
        Me.NumFat.Size = New System.Drawing.Size(119, 21)
        Me.NumFat.TabIndex = 254
        Me.NumFat.Text = "NumFatt"
        Me.NumFat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(235, -4)
        Me.TextBox1.MaxLength = 100
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(60, 21)
        Me.TextBox1.TabIndex = 255
        Me.TextBox1.Text = "IDMan"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(521, 6)
        Me.TextBox2.MaxLength = 100
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(60, 21)
        Me.TextBox2.TabIndex = 256
        Me.TextBox2.Text = "Tipo"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DataFat
        '
        Me.DataFat.BackColor = System.Drawing.SystemColors.Control
        Me.DataFat.Enabled = False
        Me.DataFat.Location = New System.Drawing.Point(396, 37)
        Me.DataFat.MaxLength = 100
        Me.DataFat.Name = "DataFat"
        Me.DataFat.Size = New System.Drawing.Size(103, 21)
        Me.DataFat.TabIndex = 257
        Me.DataFat.Text = "Data"
        Me.DataFat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(505, 37)
        Me.TextBox4.MaxLength = 100
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(60, 21)
        Me.TextBox4.TabIndex = 258
        Me.TextBox4.Text = "Anno"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(300, -4)
        Me.TextBox5.MaxLength = 100
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(60, 21)
        Me.TextBox5.TabIndex = 259
        Me.TextBox5.Text = "IDCli"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox5.Visible = False
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(239, 158)
        Me.TextBox6.MaxLength = 100
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(60, 21)
        Me.TextBox6.TabIndex = 260
        Me.TextBox6.Text = "IDAge"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox6.Visible = False
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(291, 98)
        Me.TextBox7.MaxLength = 100
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(60, 21)
        Me.TextBox7.TabIndex = 261
        Me.TextBox7.Text = "IDPag"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox7.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New System.Drawing.Point(74, 97)
        Me.TextBox8.MaxLength = 100
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(146, 21)
        Me.TextBox8.TabIndex = 262
        Me.TextBox8.Text = "NomePag"
        Me.TextBox8.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(99, 191)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox5.TabIndex = 266
        Me.PictureBox5.TabStop = False
        '
        'GroupBoxRate
        '
        Me.GroupBoxRate.Controls.Add(Me.MandanteCliente)
        Me.GroupBoxRate.Controls.Add(Me.ListaProv)
        Me.GroupBoxRate.Controls.Add(Me.Label61)
        Me.GroupBoxRate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRate.Location = New System.Drawing.Point(13, 223)
        Me.GroupBoxRate.Name = "GroupBoxRate"
        Me.GroupBoxRate.Size = New System.Drawing.Size(375, 113)
        Me.GroupBoxRate.TabIndex = 275
        Me.GroupBoxRate.TabStop = False
        '
        'MandanteCliente
        '
        Me.MandanteCliente.Controls.Add(Me.txtCod)
        Me.MandanteCliente.Controls.Add(Me.TextBox3)
        Me.MandanteCliente.Controls.Add(Me.chkScontoCassa)
        Me.MandanteCliente.Controls.Add(Me.Label48)
        Me.MandanteCliente.Controls.Add(Me.txtPercScontoC)
        Me.MandanteCliente.Controls.Add(Me.Label49)
        Me.MandanteCliente.Controls.Add(Me.cbIvaPrimaR)
        Me.MandanteCliente.Controls.Add(Me.Label50)
        Me.MandanteCliente.Controls.Add(Me.cbFineMese)
        Me.MandanteCliente.Controls.Add(Me.txtInt)
        Me.MandanteCliente.Controls.Add(Me.Label51)
        Me.MandanteCliente.Controls.Add(Me.Label52)
        Me.MandanteCliente.Controls.Add(Me.Label53)
        Me.MandanteCliente.Controls.Add(Me.txtMeseEscluso)
        Me.MandanteCliente.Controls.Add(Me.txtAQuantiG)
        Me.MandanteCliente.Controls.Add(Me.txtPrima)
        Me.MandanteCliente.Controls.Add(Me.Label54)
        Me.MandanteCliente.Controls.Add(Me.txtDescrizione)
        Me.MandanteCliente.Controls.Add(Me.Label56)
        Me.MandanteCliente.Location = New System.Drawing.Point(26, 117)
        Me.MandanteCliente.Name = "MandanteCliente"
        Me.MandanteCliente.Size = New System.Drawing.Size(490, 160)
        Me.MandanteCliente.TabIndex = 241
        Me.MandanteCliente.TabStop = False
        '
        'txtCod
        '
        Me.txtCod.Enabled = False
        Me.txtCod.Location = New System.Drawing.Point(442, 28)
        Me.txtCod.MaxLength = 100
        Me.txtCod.Name = "txtCod"
        Me.txtCod.Size = New System.Drawing.Size(40, 21)
        Me.txtCod.TabIndex = 195
        Me.txtCod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(442, -1)
        Me.TextBox3.MaxLength = 100
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(40, 21)
        Me.TextBox3.TabIndex = 194
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkScontoCassa
        '
        Me.chkScontoCassa.AutoSize = True
        Me.chkScontoCassa.Location = New System.Drawing.Point(7, 130)
        Me.chkScontoCassa.Name = "chkScontoCassa"
        Me.chkScontoCassa.Size = New System.Drawing.Size(65, 17)
        Me.chkScontoCassa.TabIndex = 11
        Me.chkScontoCassa.Text = "Sconto"
        Me.chkScontoCassa.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(114, 129)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(155, 13)
        Me.Label48.TabIndex = 192
        Me.Label48.Text = "% di Sconto su imponibile"
        '
        'txtPercScontoC
        '
        Me.txtPercScontoC.Location = New System.Drawing.Point(294, 126)
        Me.txtPercScontoC.MaxLength = 50
        Me.txtPercScontoC.Name = "txtPercScontoC"
        Me.txtPercScontoC.Size = New System.Drawing.Size(40, 21)
        Me.txtPercScontoC.TabIndex = 12
        Me.txtPercScontoC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(350, 106)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(90, 13)
        Me.Label49.TabIndex = 190
        Me.Label49.Text = "A quanti giorni"
        '
        'cbIvaPrimaR
        '
        Me.cbIvaPrimaR.FormattingEnabled = True
        Me.cbIvaPrimaR.Items.AddRange(New Object() {"Si", "No"})
        Me.cbIvaPrimaR.Location = New System.Drawing.Point(294, 102)
        Me.cbIvaPrimaR.Name = "cbIvaPrimaR"
        Me.cbIvaPrimaR.Size = New System.Drawing.Size(41, 21)
        Me.cbIvaPrimaR.TabIndex = 9
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(343, 82)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(65, 13)
        Me.Label50.TabIndex = 188
        Me.Label50.Text = "Fine mese"
        '
        'cbFineMese
        '
        Me.cbFineMese.FormattingEnabled = True
        Me.cbFineMese.Items.AddRange(New Object() {"Si", "No"})
        Me.cbFineMese.Location = New System.Drawing.Point(442, 78)
        Me.cbFineMese.Name = "cbFineMese"
        Me.cbFineMese.Size = New System.Drawing.Size(40, 21)
        Me.cbFineMese.TabIndex = 8
        '
        'txtInt
        '
        Me.txtInt.Location = New System.Drawing.Point(294, 54)
        Me.txtInt.MaxLength = 100
        Me.txtInt.Name = "txtInt"
        Me.txtInt.Size = New System.Drawing.Size(40, 21)
        Me.txtInt.TabIndex = 4
        Me.txtInt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(145, 58)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(141, 13)
        Me.Label51.TabIndex = 185
        Me.Label51.Text = "Intervallo fra rate (gg.)"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(145, 82)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(82, 13)
        Me.Label52.TabIndex = 182
        Me.Label52.Text = "Mese Escluso"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(145, 105)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(107, 13)
        Me.Label53.TabIndex = 181
        Me.Label53.Text = "Iva su prima rata"
        '
        'txtMeseEscluso
        '
        Me.txtMeseEscluso.Location = New System.Drawing.Point(294, 78)
        Me.txtMeseEscluso.MaxLength = 50
        Me.txtMeseEscluso.Name = "txtMeseEscluso"
        Me.txtMeseEscluso.Size = New System.Drawing.Size(40, 21)
        Me.txtMeseEscluso.TabIndex = 7
        Me.txtMeseEscluso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAQuantiG
        '
        Me.txtAQuantiG.Location = New System.Drawing.Point(443, 102)
        Me.txtAQuantiG.MaxLength = 5
        Me.txtAQuantiG.Name = "txtAQuantiG"
        Me.txtAQuantiG.Size = New System.Drawing.Size(40, 21)
        Me.txtAQuantiG.TabIndex = 10
        Me.txtAQuantiG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrima
        '
        Me.txtPrima.Location = New System.Drawing.Point(443, 54)
        Me.txtPrima.MaxLength = 100
        Me.txtPrima.Name = "txtPrima"
        Me.txtPrima.Size = New System.Drawing.Size(40, 21)
        Me.txtPrima.TabIndex = 5
        Me.txtPrima.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(339, 58)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(99, 13)
        Me.Label54.TabIndex = 180
        Me.Label54.Text = "Prima rata (gg.)"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(9, 28)
        Me.txtDescrizione.MaxLength = 100
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(429, 21)
        Me.txtDescrizione.TabIndex = 2
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 12)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(73, 13)
        Me.Label56.TabIndex = 29
        Me.Label56.Text = "Descrizione"
        '
        'ListaProv
        '
        Me.ListaProv.AllowUserToAddRows = False
        Me.ListaProv.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListaProv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ListaProv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn4, Me.ImportoAg, Me.ImportoSub})
        Me.ListaProv.Location = New System.Drawing.Point(8, 16)
        Me.ListaProv.Name = "ListaProv"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ListaProv.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ListaProv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ListaProv.Size = New System.Drawing.Size(360, 89)
        Me.ListaProv.TabIndex = 239
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDMag"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn19.HeaderText = "DataRata"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "Imp.Az"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'ImportoAg
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ImportoAg.DefaultCellStyle = DataGridViewCellStyle5
        Me.ImportoAg.HeaderText = "Imp.Ag"
        Me.ImportoAg.Name = "ImportoAg"
        Me.ImportoAg.Width = 70
        '
        'ImportoSub
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ImportoSub.DefaultCellStyle = DataGridViewCellStyle6
        Me.ImportoSub.HeaderText = "Imp.Sub"
        Me.ImportoSub.Name = "ImportoSub"
        Me.ImportoSub.Width = 70
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Red
        Me.Label61.Location = New System.Drawing.Point(6, 1)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(106, 13)
        Me.Label61.TabIndex = 245
        Me.Label61.Text = "Rate/Scadenze"
        '
        'txtNumR
        '
        Me.txtNumR.Enabled = False
        Me.txtNumR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumR.Location = New System.Drawing.Point(571, 37)
        Me.txtNumR.MaxLength = 100
        Me.txtNumR.Name = "txtNumR"
        Me.txtNumR.Size = New System.Drawing.Size(36, 21)
        Me.txtNumR.TabIndex = 3
        Me.txtNumR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(396, 118)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 97)
        Me.Button1.TabIndex = 276
        Me.Button1.Text = "Calcola Rate Provvigioni"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(505, 120)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(101, 95)
        Me.ListBox1.TabIndex = 315
        '
        'cmdSalvaRateProvv
        '
        Me.cmdSalvaRateProvv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSalvaRateProvv.Enabled = False
        Me.cmdSalvaRateProvv.Image = CType(resources.GetObject("cmdSalvaRateProvv.Image"), System.Drawing.Image)
        Me.cmdSalvaRateProvv.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvaRateProvv.Location = New System.Drawing.Point(396, 231)
        Me.cmdSalvaRateProvv.Name = "cmdSalvaRateProvv"
        Me.cmdSalvaRateProvv.Size = New System.Drawing.Size(103, 97)
        Me.cmdSalvaRateProvv.TabIndex = 316
        Me.cmdSalvaRateProvv.Text = "Salva Rate Provvigioni in partitario"
        Me.cmdSalvaRateProvv.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvaRateProvv.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Maroon
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(505, 231)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(103, 97)
        Me.Button2.TabIndex = 317
        Me.Button2.Text = "Chiudi"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Yellow
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(390, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(224, 13)
        Me.Label13.TabIndex = 318
        Me.Label13.Text = "INSERISCI IMPORTO POROVVIGIONE"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Yellow
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(456, 81)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(157, 13)
        Me.Label14.TabIndex = 319
        Me.Label14.Text = "OPPURE LA PERCENTUALE"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(393, 80)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(47, 13)
        Me.PictureBox1.TabIndex = 320
        Me.PictureBox1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Yellow
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(388, 94)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(224, 13)
        Me.Label15.TabIndex = 321
        Me.Label15.Text = "E PREMI IL PULSANTE CALCOLA RATE"
        '
        'frmProvvigioniFat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 343)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmdSalvaRateProvv)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBoxRate)
        Me.Controls.Add(Me.txtNumR)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.DataFat)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.NumFat)
        Me.Controls.Add(Me.option2)
        Me.Controls.Add(Me.option1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtNettoMerce)
        Me.Controls.Add(Me.cmdChiudi)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.txtIDFatt)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtImponibile)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cmdApplicaP)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProvvigioniFat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assegnazione Provvigioni"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxRate.ResumeLayout(False)
        Me.GroupBoxRate.PerformLayout()
        Me.MandanteCliente.ResumeLayout(False)
        Me.MandanteCliente.PerformLayout()
        CType(Me.ListaProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtImportoAg1 As System.Windows.Forms.TextBox
    Friend WithEvents txtImportoAg As System.Windows.Forms.TextBox
    Friend WithEvents txtPercAg1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPercAg As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPercAz As System.Windows.Forms.TextBox
    Friend WithEvents txtImportoAz As System.Windows.Forms.TextBox
    Friend WithEvents cmdApplicaP As System.Windows.Forms.Button
    Friend WithEvents txtImponibile As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtIDFatt As System.Windows.Forms.TextBox
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtNettoMerce As System.Windows.Forms.TextBox
    Friend WithEvents option1 As System.Windows.Forms.RadioButton
    Friend WithEvents option2 As System.Windows.Forms.RadioButton
    Friend WithEvents NumFat As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents DataFat As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxRate As System.Windows.Forms.GroupBox
    Friend WithEvents MandanteCliente As System.Windows.Forms.GroupBox
    Friend WithEvents txtCod As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents chkScontoCassa As System.Windows.Forms.CheckBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtPercScontoC As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents cbIvaPrimaR As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents cbFineMese As System.Windows.Forms.ComboBox
    Friend WithEvents txtInt As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtMeseEscluso As System.Windows.Forms.TextBox
    Friend WithEvents txtAQuantiG As System.Windows.Forms.TextBox
    Friend WithEvents txtPrima As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents ListaProv As System.Windows.Forms.DataGridView
    Friend WithEvents txtNumR As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoAg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoSub As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents cmdSalvaRateProvv As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class

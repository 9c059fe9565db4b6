<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBudgetS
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBudgetS))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.CheckBox77 = New System.Windows.Forms.CheckBox()
        Me.CheckBox88 = New System.Windows.Forms.CheckBox()
        Me.CheckBox99 = New System.Windows.Forms.CheckBox()
        Me.CheckBox100 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtTotF = New System.Windows.Forms.TextBox()
        Me.txtTotO = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPercF4 = New System.Windows.Forms.TextBox()
        Me.txtImportoF4 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtPerc4 = New System.Windows.Forms.TextBox()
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
        Me.txtImportoF3 = New System.Windows.Forms.TextBox()
        Me.txtImportoF2 = New System.Windows.Forms.TextBox()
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdNuovo = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtIDManR = New System.Windows.Forms.TextBox()
        Me.txtIDCliR = New System.Windows.Forms.TextBox()
        Me.cbClienteR = New System.Windows.Forms.ComboBox()
        Me.cbMandanteR = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GridTarget = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numinc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Client = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotOrdinato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotFatturato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridTarget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(11, 28)
        Me.TextBox1.MaxLength = 2
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(76, 19)
        Me.TextBox1.TabIndex = 367
        Me.TextBox1.Text = "STEP"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox8)
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Controls.Add(Me.PictureBox6)
        Me.GroupBox3.Controls.Add(Me.PictureBox7)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox77)
        Me.GroupBox3.Controls.Add(Me.CheckBox88)
        Me.GroupBox3.Controls.Add(Me.CheckBox99)
        Me.GroupBox3.Controls.Add(Me.CheckBox100)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.txtTotF)
        Me.GroupBox3.Controls.Add(Me.txtTotO)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.txtPercF4)
        Me.GroupBox3.Controls.Add(Me.txtImportoF4)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.txtPerc4)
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
        Me.GroupBox3.Controls.Add(Me.txtImportoF3)
        Me.GroupBox3.Controls.Add(Me.txtImportoF2)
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
        Me.GroupBox3.Location = New System.Drawing.Point(114, 120)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1089, 476)
        Me.GroupBox3.TabIndex = 253
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Importi Target"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(538, 430)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox8.TabIndex = 372
        Me.PictureBox8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox8, "Azzera la cella Totale")
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(280, 432)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox4.TabIndex = 371
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Azzera la cella Totale ")
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(506, 430)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox6.TabIndex = 370
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, "Dividi l'importo inserito x 12")
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(475, 430)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox7.TabIndex = 369
        Me.PictureBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox7, "Somma gli importi dei singoli mesi")
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(249, 432)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox5.TabIndex = 368
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "Dividi l'importo inserito x 12")
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(573, 433)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(28, 20)
        Me.PictureBox3.TabIndex = 312
        Me.PictureBox3.TabStop = False
        '
        'CheckBox77
        '
        Me.CheckBox77.AutoSize = True
        Me.CheckBox77.Checked = True
        Me.CheckBox77.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox77.Location = New System.Drawing.Point(563, 58)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox77.TabIndex = 310
        Me.CheckBox77.UseVisualStyleBackColor = True
        '
        'CheckBox88
        '
        Me.CheckBox88.AutoSize = True
        Me.CheckBox88.Checked = True
        Me.CheckBox88.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox88.Location = New System.Drawing.Point(563, 86)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox88.TabIndex = 309
        Me.CheckBox88.UseVisualStyleBackColor = True
        '
        'CheckBox99
        '
        Me.CheckBox99.AutoSize = True
        Me.CheckBox99.Checked = True
        Me.CheckBox99.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox99.Location = New System.Drawing.Point(563, 114)
        Me.CheckBox99.Name = "CheckBox99"
        Me.CheckBox99.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox99.TabIndex = 308
        Me.CheckBox99.UseVisualStyleBackColor = True
        '
        'CheckBox100
        '
        Me.CheckBox100.AutoSize = True
        Me.CheckBox100.Checked = True
        Me.CheckBox100.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox100.Location = New System.Drawing.Point(563, 142)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox100.TabIndex = 307
        Me.CheckBox100.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(303, 142)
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
        Me.CheckBox3.Location = New System.Drawing.Point(303, 114)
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
        Me.CheckBox2.Location = New System.Drawing.Point(303, 86)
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
        Me.CheckBox1.Location = New System.Drawing.Point(303, 58)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 299
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(317, 437)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(28, 20)
        Me.PictureBox2.TabIndex = 298
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Cancella tutti i valori inseriti")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(218, 432)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.TabIndex = 297
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Somma gli importi dei singoli mesi")
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(1, 435)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 13)
        Me.Label35.TabIndex = 295
        Me.Label35.Text = "TOTALE"
        '
        'txtTotF
        '
        Me.txtTotF.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotF.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotF.Location = New System.Drawing.Point(361, 432)
        Me.txtTotF.Name = "txtTotF"
        Me.txtTotF.Size = New System.Drawing.Size(109, 20)
        Me.txtTotF.TabIndex = 294
        Me.txtTotF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotO
        '
        Me.txtTotO.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotO.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotO.Location = New System.Drawing.Point(104, 432)
        Me.txtTotO.Name = "txtTotO"
        Me.txtTotO.Size = New System.Drawing.Size(109, 20)
        Me.txtTotO.TabIndex = 293
        Me.txtTotO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(484, 142)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 12)
        Me.Label31.TabIndex = 288
        Me.Label31.Text = "%"
        '
        'txtPercF4
        '
        Me.txtPercF4.Location = New System.Drawing.Point(509, 139)
        Me.txtPercF4.Name = "txtPercF4"
        Me.txtPercF4.Size = New System.Drawing.Size(48, 19)
        Me.txtPercF4.TabIndex = 39
        Me.txtPercF4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImportoF4
        '
        Me.txtImportoF4.Location = New System.Drawing.Point(364, 139)
        Me.txtImportoF4.Name = "txtImportoF4"
        Me.txtImportoF4.Size = New System.Drawing.Size(109, 19)
        Me.txtImportoF4.TabIndex = 27
        Me.txtImportoF4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(219, 143)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 12)
        Me.Label21.TabIndex = 276
        Me.Label21.Text = "%"
        '
        'txtPerc4
        '
        Me.txtPerc4.Location = New System.Drawing.Point(249, 139)
        Me.txtPerc4.Name = "txtPerc4"
        Me.txtPerc4.Size = New System.Drawing.Size(48, 19)
        Me.txtPerc4.TabIndex = 15
        Me.txtPerc4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 142)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 12)
        Me.Label28.TabIndex = 272
        Me.Label28.Text = "Quarto"
        '
        'txtImporto4
        '
        Me.txtImporto4.Location = New System.Drawing.Point(104, 139)
        Me.txtImporto4.Name = "txtImporto4"
        Me.txtImporto4.Size = New System.Drawing.Size(109, 19)
        Me.txtImporto4.TabIndex = 3
        Me.txtImporto4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox9.Enabled = False
        Me.TextBox9.Location = New System.Drawing.Point(361, 28)
        Me.TextBox9.MaxLength = 2
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(222, 19)
        Me.TextBox9.TabIndex = 268
        Me.TextBox9.Text = "su FATTURE"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New System.Drawing.Point(104, 28)
        Me.TextBox8.MaxLength = 2
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(217, 19)
        Me.TextBox8.TabIndex = 267
        Me.TextBox8.Text = "su ORDINI"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(484, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 12)
        Me.Label10.TabIndex = 266
        Me.Label10.Text = "%"
        '
        'txtPercF3
        '
        Me.txtPercF3.Location = New System.Drawing.Point(509, 111)
        Me.txtPercF3.Name = "txtPercF3"
        Me.txtPercF3.Size = New System.Drawing.Size(48, 19)
        Me.txtPercF3.TabIndex = 38
        Me.txtPercF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(484, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 12)
        Me.Label11.TabIndex = 264
        Me.Label11.Text = "%"
        '
        'txtPercF2
        '
        Me.txtPercF2.Location = New System.Drawing.Point(509, 83)
        Me.txtPercF2.Name = "txtPercF2"
        Me.txtPercF2.Size = New System.Drawing.Size(48, 19)
        Me.txtPercF2.TabIndex = 37
        Me.txtPercF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(484, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 12)
        Me.Label12.TabIndex = 262
        Me.Label12.Text = "%"
        '
        'txtPercF1
        '
        Me.txtPercF1.Location = New System.Drawing.Point(509, 55)
        Me.txtPercF1.Name = "txtPercF1"
        Me.txtPercF1.Size = New System.Drawing.Size(48, 19)
        Me.txtPercF1.TabIndex = 36
        Me.txtPercF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImportoF3
        '
        Me.txtImportoF3.Location = New System.Drawing.Point(364, 111)
        Me.txtImportoF3.Name = "txtImportoF3"
        Me.txtImportoF3.Size = New System.Drawing.Size(109, 19)
        Me.txtImportoF3.TabIndex = 26
        Me.txtImportoF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportoF2
        '
        Me.txtImportoF2.Location = New System.Drawing.Point(364, 83)
        Me.txtImportoF2.Name = "txtImportoF2"
        Me.txtImportoF2.Size = New System.Drawing.Size(109, 19)
        Me.txtImportoF2.TabIndex = 25
        Me.txtImportoF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportoF1
        '
        Me.txtImportoF1.Location = New System.Drawing.Point(364, 55)
        Me.txtImportoF1.Name = "txtImportoF1"
        Me.txtImportoF1.Size = New System.Drawing.Size(109, 19)
        Me.txtImportoF1.TabIndex = 24
        Me.txtImportoF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(219, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 12)
        Me.Label9.TabIndex = 254
        Me.Label9.Text = "%"
        '
        'txtPerc3
        '
        Me.txtPerc3.Location = New System.Drawing.Point(249, 111)
        Me.txtPerc3.Name = "txtPerc3"
        Me.txtPerc3.Size = New System.Drawing.Size(48, 19)
        Me.txtPerc3.TabIndex = 14
        Me.txtPerc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(219, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 12)
        Me.Label8.TabIndex = 252
        Me.Label8.Text = "%"
        '
        'txtPerc2
        '
        Me.txtPerc2.Location = New System.Drawing.Point(249, 83)
        Me.txtPerc2.Name = "txtPerc2"
        Me.txtPerc2.Size = New System.Drawing.Size(48, 19)
        Me.txtPerc2.TabIndex = 13
        Me.txtPerc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(219, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 12)
        Me.Label7.TabIndex = 250
        Me.Label7.Text = "%"
        '
        'txtPerc1
        '
        Me.txtPerc1.Location = New System.Drawing.Point(249, 55)
        Me.txtPerc1.Name = "txtPerc1"
        Me.txtPerc1.Size = New System.Drawing.Size(48, 19)
        Me.txtPerc1.TabIndex = 12
        Me.txtPerc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 248
        Me.Label6.Text = "Terzo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 12)
        Me.Label5.TabIndex = 247
        Me.Label5.Text = "Secondo"
        '
        'txtImporto3
        '
        Me.txtImporto3.Location = New System.Drawing.Point(104, 111)
        Me.txtImporto3.Name = "txtImporto3"
        Me.txtImporto3.Size = New System.Drawing.Size(109, 19)
        Me.txtImporto3.TabIndex = 2
        Me.txtImporto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImporto2
        '
        Me.txtImporto2.Location = New System.Drawing.Point(104, 83)
        Me.txtImporto2.Name = "txtImporto2"
        Me.txtImporto2.Size = New System.Drawing.Size(109, 19)
        Me.txtImporto2.TabIndex = 1
        Me.txtImporto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 12)
        Me.Label4.TabIndex = 244
        Me.Label4.Text = "Primo"
        '
        'txtImporto1
        '
        Me.txtImporto1.Location = New System.Drawing.Point(104, 55)
        Me.txtImporto1.Name = "txtImporto1"
        Me.txtImporto1.Size = New System.Drawing.Size(109, 19)
        Me.txtImporto1.TabIndex = 0
        Me.txtImporto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIDCli
        '
        Me.txtIDCli.Enabled = False
        Me.txtIDCli.Location = New System.Drawing.Point(569, 47)
        Me.txtIDCli.MaxLength = 2
        Me.txtIDCli.Name = "txtIDCli"
        Me.txtIDCli.ReadOnly = True
        Me.txtIDCli.Size = New System.Drawing.Size(45, 19)
        Me.txtIDCli.TabIndex = 241
        Me.txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 12
        Me.cbCliente.Location = New System.Drawing.Point(88, 47)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(480, 20)
        Me.cbCliente.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 12)
        Me.Label1.TabIndex = 240
        Me.Label1.Text = "CLIENTE"
        '
        'txtData
        '
        Me.txtData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData.Location = New System.Drawing.Point(693, 20)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(124, 19)
        Me.txtData.TabIndex = 238
        '
        'txtIDMan
        '
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Location = New System.Drawing.Point(569, 20)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.ReadOnly = True
        Me.txtIDMan.Size = New System.Drawing.Size(45, 19)
        Me.txtIDMan.TabIndex = 237
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCompetenza
        '
        Me.cbCompetenza.FormattingEnabled = True
        Me.cbCompetenza.Items.AddRange(New Object() {"2022", "2023", "2024"})
        Me.cbCompetenza.Location = New System.Drawing.Point(759, 49)
        Me.cbCompetenza.Name = "cbCompetenza"
        Me.cbCompetenza.Size = New System.Drawing.Size(58, 20)
        Me.cbCompetenza.TabIndex = 236
        '
        'cbMandante
        '
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.ItemHeight = 12
        Me.cbMandante.Location = New System.Drawing.Point(88, 20)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(480, 20)
        Me.cbMandante.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(641, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 12)
        Me.Label13.TabIndex = 235
        Me.Label13.Text = "COMPETENZA"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(823, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(24, 12)
        Me.Label40.TabIndex = 220
        Me.Label40.Text = "NR."
        '
        'txtIDRiga
        '
        Me.txtIDRiga.BackColor = System.Drawing.SystemColors.Window
        Me.txtIDRiga.Location = New System.Drawing.Point(860, 22)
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
        Me.Label2.Location = New System.Drawing.Point(636, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 12)
        Me.Label2.TabIndex = 222
        Me.Label2.Text = "DATA"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(6, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(74, 12)
        Me.Label47.TabIndex = 225
        Me.Label47.Text = "MANDANTE *"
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
        Me.GroupBox2.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 588)
        Me.GroupBox2.TabIndex = 251
        Me.GroupBox2.TabStop = False
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAnnulla.Enabled = False
        Me.cmdAnnulla.Image = CType(resources.GetObject("cmdAnnulla.Image"), System.Drawing.Image)
        Me.cmdAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAnnulla.Location = New System.Drawing.Point(7, 303)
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
        Me.cmdElimina.Location = New System.Drawing.Point(7, 187)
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
        Me.cmdModifica.Location = New System.Drawing.Point(7, 223)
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
        Me.cmdSalva.Location = New System.Drawing.Point(7, 372)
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
        Me.cmdNuovo.Location = New System.Drawing.Point(7, 338)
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
        Me.cmdStampa.Location = New System.Drawing.Point(8, 457)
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
        Me.cmdCerca.Location = New System.Drawing.Point(9, 17)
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
        Me.cmdChiudi.Location = New System.Drawing.Point(8, 534)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 45)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox14)
        Me.GroupBox6.Controls.Add(Me.CheckBox13)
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
        Me.GroupBox6.Location = New System.Drawing.Point(114, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1090, 106)
        Me.GroupBox6.TabIndex = 252
        Me.GroupBox6.TabStop = False
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Location = New System.Drawing.Point(620, 52)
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
        Me.CheckBox13.Location = New System.Drawing.Point(620, 24)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox13.TabIndex = 311
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtIDManR)
        Me.GroupBox4.Controls.Add(Me.txtIDCliR)
        Me.GroupBox4.Controls.Add(Me.cbClienteR)
        Me.GroupBox4.Controls.Add(Me.cbMandanteR)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 14)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1083, 109)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        '
        'txtIDManR
        '
        Me.txtIDManR.Enabled = False
        Me.txtIDManR.Location = New System.Drawing.Point(537, 17)
        Me.txtIDManR.MaxLength = 2
        Me.txtIDManR.Name = "txtIDManR"
        Me.txtIDManR.ReadOnly = True
        Me.txtIDManR.Size = New System.Drawing.Size(45, 19)
        Me.txtIDManR.TabIndex = 271
        Me.txtIDManR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDCliR
        '
        Me.txtIDCliR.Enabled = False
        Me.txtIDCliR.Location = New System.Drawing.Point(538, 45)
        Me.txtIDCliR.MaxLength = 2
        Me.txtIDCliR.Name = "txtIDCliR"
        Me.txtIDCliR.ReadOnly = True
        Me.txtIDCliR.Size = New System.Drawing.Size(45, 19)
        Me.txtIDCliR.TabIndex = 270
        Me.txtIDCliR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbClienteR
        '
        Me.cbClienteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbClienteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbClienteR.BackColor = System.Drawing.SystemColors.Window
        Me.cbClienteR.FormattingEnabled = True
        Me.cbClienteR.ItemHeight = 12
        Me.cbClienteR.Location = New System.Drawing.Point(87, 45)
        Me.cbClienteR.Name = "cbClienteR"
        Me.cbClienteR.Size = New System.Drawing.Size(450, 20)
        Me.cbClienteR.TabIndex = 47
        '
        'cbMandanteR
        '
        Me.cbMandanteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandanteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandanteR.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandanteR.FormattingEnabled = True
        Me.cbMandanteR.ItemHeight = 12
        Me.cbMandanteR.Location = New System.Drawing.Point(86, 17)
        Me.cbMandanteR.Name = "cbMandanteR"
        Me.cbMandanteR.Size = New System.Drawing.Size(450, 20)
        Me.cbMandanteR.TabIndex = 45
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 49)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 12)
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "Cliente"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(5, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 12)
        Me.Label26.TabIndex = 46
        Me.Label26.Text = "Mandante"
        '
        'GridTarget
        '
        Me.GridTarget.AllowUserToAddRows = False
        Me.GridTarget.AllowUserToDeleteRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridTarget.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTarget.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GridTarget.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTarget.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.numinc, Me.Data, Me.Mand, Me.Client, Me.Target1, Me.Target2, Me.Target3, Me.Target4, Me.TotOrdinato, Me.PercTar1, Me.PercTar2, Me.PercTar3, Me.PercTar4, Me.TargetF1, Me.TargetF2, Me.TargetF3, Me.TargetF4, Me.TotFatturato, Me.PercTF1, Me.PercTF2, Me.PercTF3, Me.PercTF4})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridTarget.DefaultCellStyle = DataGridViewCellStyle15
        Me.GridTarget.Location = New System.Drawing.Point(11, 137)
        Me.GridTarget.Name = "GridTarget"
        Me.GridTarget.ReadOnly = True
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTarget.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numinc.DefaultCellStyle = DataGridViewCellStyle1
        Me.numinc.HeaderText = "Nr."
        Me.numinc.Name = "numinc"
        Me.numinc.ReadOnly = True
        Me.numinc.Width = 40
        '
        'Data
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Data.DefaultCellStyle = DataGridViewCellStyle2
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        Me.Data.Width = 80
        '
        'Mand
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Mand.DefaultCellStyle = DataGridViewCellStyle3
        Me.Mand.HeaderText = "Mandante"
        Me.Mand.Name = "Mand"
        Me.Mand.ReadOnly = True
        Me.Mand.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Mand.Width = 200
        '
        'Client
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Client.DefaultCellStyle = DataGridViewCellStyle4
        Me.Client.HeaderText = "Cliente"
        Me.Client.Name = "Client"
        Me.Client.ReadOnly = True
        Me.Client.Width = 200
        '
        'Target1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Target1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Target1.HeaderText = "Target1"
        Me.Target1.Name = "Target1"
        Me.Target1.ReadOnly = True
        Me.Target1.Width = 80
        '
        'Target2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Target2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Target2.HeaderText = "Target2"
        Me.Target2.Name = "Target2"
        Me.Target2.ReadOnly = True
        Me.Target2.Width = 80
        '
        'Target3
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Target3.DefaultCellStyle = DataGridViewCellStyle7
        Me.Target3.HeaderText = "Target3"
        Me.Target3.Name = "Target3"
        Me.Target3.ReadOnly = True
        Me.Target3.Width = 80
        '
        'Target4
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.Target4.DefaultCellStyle = DataGridViewCellStyle8
        Me.Target4.HeaderText = "Target4"
        Me.Target4.Name = "Target4"
        Me.Target4.ReadOnly = True
        Me.Target4.Width = 80
        '
        'TotOrdinato
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.Format = "N2"
        Me.TotOrdinato.DefaultCellStyle = DataGridViewCellStyle9
        Me.TotOrdinato.HeaderText = "TotOrdinato"
        Me.TotOrdinato.Name = "TotOrdinato"
        Me.TotOrdinato.ReadOnly = True
        Me.TotOrdinato.Width = 90
        '
        'PercTar1
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar1.DefaultCellStyle = DataGridViewCellStyle10
        Me.PercTar1.HeaderText = "%1"
        Me.PercTar1.Name = "PercTar1"
        Me.PercTar1.ReadOnly = True
        Me.PercTar1.Width = 40
        '
        'PercTar2
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar2.DefaultCellStyle = DataGridViewCellStyle11
        Me.PercTar2.HeaderText = "%2"
        Me.PercTar2.Name = "PercTar2"
        Me.PercTar2.ReadOnly = True
        Me.PercTar2.Width = 40
        '
        'PercTar3
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar3.DefaultCellStyle = DataGridViewCellStyle12
        Me.PercTar3.HeaderText = "%3"
        Me.PercTar3.Name = "PercTar3"
        Me.PercTar3.ReadOnly = True
        Me.PercTar3.Width = 40
        '
        'PercTar4
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar4.DefaultCellStyle = DataGridViewCellStyle17
        Me.PercTar4.HeaderText = "%4"
        Me.PercTar4.Name = "PercTar4"
        Me.PercTar4.ReadOnly = True
        Me.PercTar4.Width = 40
        '
        'TargetF1
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.TargetF1.DefaultCellStyle = DataGridViewCellStyle18
        Me.TargetF1.HeaderText = "TargetF1"
        Me.TargetF1.Name = "TargetF1"
        Me.TargetF1.ReadOnly = True
        Me.TargetF1.Width = 80
        '
        'TargetF2
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.TargetF2.DefaultCellStyle = DataGridViewCellStyle19
        Me.TargetF2.HeaderText = "TargetF2"
        Me.TargetF2.Name = "TargetF2"
        Me.TargetF2.ReadOnly = True
        Me.TargetF2.Width = 80
        '
        'TargetF3
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.TargetF3.DefaultCellStyle = DataGridViewCellStyle20
        Me.TargetF3.HeaderText = "TargetF3"
        Me.TargetF3.Name = "TargetF3"
        Me.TargetF3.ReadOnly = True
        Me.TargetF3.Width = 80
        '
        'TargetF4
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.TargetF4.DefaultCellStyle = DataGridViewCellStyle21
        Me.TargetF4.HeaderText = "TargetF4"
        Me.TargetF4.Name = "TargetF4"
        Me.TargetF4.ReadOnly = True
        Me.TargetF4.Width = 80
        '
        'TotFatturato
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.TotFatturato.DefaultCellStyle = DataGridViewCellStyle22
        Me.TotFatturato.HeaderText = "TotFatturato"
        Me.TotFatturato.Name = "TotFatturato"
        Me.TotFatturato.ReadOnly = True
        Me.TotFatturato.Width = 90
        '
        'PercTF1
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF1.DefaultCellStyle = DataGridViewCellStyle23
        Me.PercTF1.HeaderText = "%F1"
        Me.PercTF1.Name = "PercTF1"
        Me.PercTF1.ReadOnly = True
        Me.PercTF1.Width = 40
        '
        'PercTF2
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF2.DefaultCellStyle = DataGridViewCellStyle24
        Me.PercTF2.HeaderText = "%F2"
        Me.PercTF2.Name = "PercTF2"
        Me.PercTF2.ReadOnly = True
        Me.PercTF2.Width = 40
        '
        'PercTF3
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF3.DefaultCellStyle = DataGridViewCellStyle25
        Me.PercTF3.HeaderText = "%F3"
        Me.PercTF3.Name = "PercTF3"
        Me.PercTF3.ReadOnly = True
        Me.PercTF3.Width = 40
        '
        'PercTF4
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF4.DefaultCellStyle = DataGridViewCellStyle26
        Me.PercTF4.HeaderText = "%F4"
        Me.PercTF4.Name = "PercTF4"
        Me.PercTF4.ReadOnly = True
        Me.PercTF4.Width = 40
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox4)
        Me.GroupBox5.Controls.Add(Me.GridTarget)
        Me.GroupBox5.Location = New System.Drawing.Point(771, 7)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1102, 590)
        Me.GroupBox5.TabIndex = 254
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Elenco Budget"
        Me.GroupBox5.Visible = False
        '
        'frmBudgetS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1226, 606)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox6)
        Me.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmBudgetS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Budget Cliente"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.GridTarget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents CheckBox77 As CheckBox
    Friend WithEvents CheckBox88 As CheckBox
    Friend WithEvents CheckBox99 As CheckBox
    Friend WithEvents CheckBox100 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label35 As Label
    Friend WithEvents txtTotF As TextBox
    Friend WithEvents txtTotO As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents txtPercF4 As TextBox
    Friend WithEvents txtImportoF4 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents txtPerc4 As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents txtImporto4 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtPercF3 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtPercF2 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtPercF1 As TextBox
    Friend WithEvents txtImportoF3 As TextBox
    Friend WithEvents txtImportoF2 As TextBox
    Friend WithEvents txtImportoF1 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtPerc3 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtPerc2 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtPerc1 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtImporto3 As TextBox
    Friend WithEvents txtImporto2 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtImporto1 As TextBox
    Friend WithEvents cmdCerca As Button
    Friend WithEvents txtIDCli As TextBox
    Friend WithEvents cbCliente As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmdAnnulla As Button
    Friend WithEvents cmdElimina As Button
    Friend WithEvents cmdModifica As Button
    Friend WithEvents cmdSalva As Button
    Friend WithEvents txtData As DateTimePicker
    Friend WithEvents txtIDMan As TextBox
    Friend WithEvents cbCompetenza As ComboBox
    Friend WithEvents cbMandante As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents txtIDRiga As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents cmdNuovo As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmdStampa As Button
    Friend WithEvents cmdChiudi As Button
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtIDManR As TextBox
    Friend WithEvents txtIDCliR As TextBox
    Friend WithEvents cbClienteR As ComboBox
    Friend WithEvents cbMandanteR As ComboBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents GridTarget As DataGridView
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents numinc As DataGridViewTextBoxColumn
    Friend WithEvents Data As DataGridViewTextBoxColumn
    Friend WithEvents Mand As DataGridViewTextBoxColumn
    Friend WithEvents Client As DataGridViewTextBoxColumn
    Friend WithEvents Target1 As DataGridViewTextBoxColumn
    Friend WithEvents Target2 As DataGridViewTextBoxColumn
    Friend WithEvents Target3 As DataGridViewTextBoxColumn
    Friend WithEvents Target4 As DataGridViewTextBoxColumn
    Friend WithEvents TotOrdinato As DataGridViewTextBoxColumn
    Friend WithEvents PercTar1 As DataGridViewTextBoxColumn
    Friend WithEvents PercTar2 As DataGridViewTextBoxColumn
    Friend WithEvents PercTar3 As DataGridViewTextBoxColumn
    Friend WithEvents PercTar4 As DataGridViewTextBoxColumn
    Friend WithEvents TargetF1 As DataGridViewTextBoxColumn
    Friend WithEvents TargetF2 As DataGridViewTextBoxColumn
    Friend WithEvents TargetF3 As DataGridViewTextBoxColumn
    Friend WithEvents TargetF4 As DataGridViewTextBoxColumn
    Friend WithEvents TotFatturato As DataGridViewTextBoxColumn
    Friend WithEvents PercTF1 As DataGridViewTextBoxColumn
    Friend WithEvents PercTF2 As DataGridViewTextBoxColumn
    Friend WithEvents PercTF3 As DataGridViewTextBoxColumn
    Friend WithEvents PercTF4 As DataGridViewTextBoxColumn
End Class

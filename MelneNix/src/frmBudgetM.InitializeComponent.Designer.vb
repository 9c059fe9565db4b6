Partial Class frmBudgetM
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBudgetM))
        Me.CheckBox77 = New System.Windows.Forms.CheckBox()
        Me.CheckBox88 = New System.Windows.Forms.CheckBox()
        Me.CheckBox99 = New System.Windows.Forms.CheckBox()
        Me.CheckBox100 = New System.Windows.Forms.CheckBox()
        Me.CheckBox111 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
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
        Me.Target7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Torget9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Target12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotOrdinato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTar12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TargetF12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotFatturato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercTF6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercF7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercF8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercF9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercF10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercF11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercF12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtTotF = New System.Windows.Forms.TextBox()
        Me.txtTotO = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtPercF6 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtPercF5 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPercF4 = New System.Windows.Forms.TextBox()
        Me.txtImportoF6 = New System.Windows.Forms.TextBox()
        Me.txtImportoF5 = New System.Windows.Forms.TextBox()
        Me.txtImportoF4 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPerc6 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtPerc5 = New System.Windows.Forms.TextBox()
        Me.txtPerc4 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtImporto6 = New System.Windows.Forms.TextBox()
        Me.txtImporto5 = New System.Windows.Forms.TextBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.txtIDAge = New System.Windows.Forms.TextBox()
        Me.cbAgente = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.txtPercF12 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtImportoF12 = New System.Windows.Forms.TextBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.txtPercF11 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtImportoF11 = New System.Windows.Forms.TextBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.txtPercF10 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtImportoF10 = New System.Windows.Forms.TextBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.txtPercF9 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtImportoF9 = New System.Windows.Forms.TextBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.txtPercF8 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtImportoF8 = New System.Windows.Forms.TextBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.txtPercF7 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtImportoF7 = New System.Windows.Forms.TextBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPerc12 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtPerc11 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtPerc10 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtImporto12 = New System.Windows.Forms.TextBox()
        Me.txtImporto11 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtImporto10 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtPerc9 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtPerc8 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtPerc7 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtImporto9 = New System.Windows.Forms.TextBox()
        Me.txtImporto8 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtImporto7 = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridTarget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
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
        Me.SuspendLayout()
        '
        'CheckBox77
        '
        Me.CheckBox77.AutoSize = True
        Me.CheckBox77.Checked = True
        Me.CheckBox77.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox77.Location = New System.Drawing.Point(564, 57)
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
        Me.CheckBox88.Location = New System.Drawing.Point(564, 85)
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
        Me.CheckBox99.Location = New System.Drawing.Point(564, 113)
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
        Me.CheckBox100.Location = New System.Drawing.Point(564, 141)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox100.TabIndex = 307
        Me.CheckBox100.UseVisualStyleBackColor = True
        '
        'CheckBox111
        '
        Me.CheckBox111.AutoSize = True
        Me.CheckBox111.Checked = True
        Me.CheckBox111.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox111.Location = New System.Drawing.Point(565, 169)
        Me.CheckBox111.Name = "CheckBox111"
        Me.CheckBox111.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox111.TabIndex = 306
        Me.CheckBox111.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Checked = True
        Me.CheckBox18.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox18.Location = New System.Drawing.Point(566, 197)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox18.TabIndex = 305
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Location = New System.Drawing.Point(304, 197)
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
        Me.CheckBox5.Location = New System.Drawing.Point(304, 169)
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
        Me.CheckBox4.Location = New System.Drawing.Point(304, 141)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 302
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtIDAgeR)
        Me.GroupBox4.Controls.Add(Me.txtIDManR)
        Me.GroupBox4.Controls.Add(Me.txtIDCliR)
        Me.GroupBox4.Controls.Add(Me.cbClienteR)
        Me.GroupBox4.Controls.Add(Me.cbMandanteR)
        Me.GroupBox4.Controls.Add(Me.cbAgenteR)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 17)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1083, 109)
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
        Me.txtIDAgeR.Size = New System.Drawing.Size(45, 20)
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
        Me.txtIDManR.Size = New System.Drawing.Size(45, 20)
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
        Me.txtIDCliR.Size = New System.Drawing.Size(45, 20)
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
        Me.cbClienteR.Location = New System.Drawing.Point(88, 44)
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
        Me.cbMandanteR.Location = New System.Drawing.Point(87, 16)
        Me.cbMandanteR.Name = "cbMandanteR"
        Me.cbMandanteR.Size = New System.Drawing.Size(450, 20)
        Me.cbMandanteR.TabIndex = 45
        '
        'cbAgenteR
        '
        Me.cbAgenteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgenteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgenteR.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgenteR.FormattingEnabled = True
        Me.cbAgenteR.ItemHeight = 12
        Me.cbAgenteR.Location = New System.Drawing.Point(87, 72)
        Me.cbAgenteR.Name = "cbAgenteR"
        Me.cbAgenteR.Size = New System.Drawing.Size(451, 20)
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
        Me.GridTarget.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridTarget.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTarget.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridTarget.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTarget.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.numinc, Me.Data, Me.Mand, Me.Client, Me.Agente, Me.Target1, Me.Target2, Me.Target3, Me.Target4, Me.Target5, Me.Target6, Me.Target7, Me.Target8, Me.Torget9, Me.Target10, Me.Target11, Me.Target12, Me.TotOrdinato, Me.PercTar1, Me.PercTar2, Me.PercTar3, Me.PercTar4, Me.PercTar5, Me.PercTar6, Me.PercTar7, Me.PercTar8, Me.PercTar9, Me.PercTar10, Me.PercTar11, Me.PercTar12, Me.TargetF1, Me.TargetF2, Me.TargetF3, Me.TargetF4, Me.TargetF5, Me.TargetF6, Me.TargetF7, Me.TargetF8, Me.TargetF9, Me.TargetF10, Me.TargetF11, Me.TargetF12, Me.TotFatturato, Me.PercTF1, Me.PercTF2, Me.PercTF3, Me.PercTF4, Me.PercTF5, Me.PercTF6, Me.PercF7, Me.PercF8, Me.PercF9, Me.PercF10, Me.PercF11, Me.PercF12})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridTarget.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridTarget.Location = New System.Drawing.Point(12, 136)
        Me.GridTarget.MultiSelect = False
        Me.GridTarget.Name = "GridTarget"
        Me.GridTarget.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTarget.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numinc.DefaultCellStyle = DataGridViewCellStyle5
        Me.numinc.HeaderText = "Nr."
        Me.numinc.Name = "numinc"
        Me.numinc.ReadOnly = True
        Me.numinc.Width = 40
        '
        'Data
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Data.DefaultCellStyle = DataGridViewCellStyle6
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        Me.Data.Width = 80
        '
        'Mand
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.NullValue = Nothing
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Mand.DefaultCellStyle = DataGridViewCellStyle7
        Me.Mand.HeaderText = "Mandante"
        Me.Mand.Name = "Mand"
        Me.Mand.ReadOnly = True
        Me.Mand.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Mand.Width = 200
        '
        'Client
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Client.DefaultCellStyle = DataGridViewCellStyle8
        Me.Client.HeaderText = "Cliente"
        Me.Client.Name = "Client"
        Me.Client.ReadOnly = True
        Me.Client.Visible = False
        Me.Client.Width = 200
        '
        'Agente
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.NullValue = Nothing
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Agente.DefaultCellStyle = DataGridViewCellStyle9
        Me.Agente.HeaderText = "Agente"
        Me.Agente.Name = "Agente"
        Me.Agente.ReadOnly = True
        Me.Agente.Width = 200
        '
        'Target1
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.Target1.DefaultCellStyle = DataGridViewCellStyle10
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
        'Target7
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.Target7.DefaultCellStyle = DataGridViewCellStyle16
        Me.Target7.HeaderText = "Target7"
        Me.Target7.Name = "Target7"
        Me.Target7.ReadOnly = True
        Me.Target7.Width = 80
        '
        'Target8
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.Format = "N2"
        Me.Target8.DefaultCellStyle = DataGridViewCellStyle17
        Me.Target8.HeaderText = "Target8"
        Me.Target8.Name = "Target8"
        Me.Target8.ReadOnly = True
        Me.Target8.Width = 80
        '
        'Torget9
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.Format = "N2"
        Me.Torget9.DefaultCellStyle = DataGridViewCellStyle18
        Me.Torget9.HeaderText = "Target9"
        Me.Torget9.Name = "Torget9"
        Me.Torget9.ReadOnly = True
        Me.Torget9.Width = 80
        '
        'Target10
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.Format = "N2"
        Me.Target10.DefaultCellStyle = DataGridViewCellStyle19
        Me.Target10.HeaderText = "Target10"
        Me.Target10.Name = "Target10"
        Me.Target10.ReadOnly = True
        Me.Target10.Width = 80
        '
        'Target11
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.Format = "N2"
        Me.Target11.DefaultCellStyle = DataGridViewCellStyle20
        Me.Target11.HeaderText = "Target11"
        Me.Target11.Name = "Target11"
        Me.Target11.ReadOnly = True
        Me.Target11.Width = 80
        '
        'Target12
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Format = "N2"
        Me.Target12.DefaultCellStyle = DataGridViewCellStyle21
        Me.Target12.HeaderText = "Target12"
        Me.Target12.Name = "Target12"
        Me.Target12.ReadOnly = True
        Me.Target12.Width = 80
        '
        'TotOrdinato
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.Format = "N2"
        Me.TotOrdinato.DefaultCellStyle = DataGridViewCellStyle22
        Me.TotOrdinato.HeaderText = "TotOrdinato"
        Me.TotOrdinato.Name = "TotOrdinato"
        Me.TotOrdinato.ReadOnly = True
        Me.TotOrdinato.Width = 90
        '
        'PercTar1
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar1.DefaultCellStyle = DataGridViewCellStyle23
        Me.PercTar1.HeaderText = "%1"
        Me.PercTar1.Name = "PercTar1"
        Me.PercTar1.ReadOnly = True
        Me.PercTar1.Width = 40
        '
        'PercTar2
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar2.DefaultCellStyle = DataGridViewCellStyle24
        Me.PercTar2.HeaderText = "%2"
        Me.PercTar2.Name = "PercTar2"
        Me.PercTar2.ReadOnly = True
        Me.PercTar2.Width = 40
        '
        'PercTar3
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar3.DefaultCellStyle = DataGridViewCellStyle25
        Me.PercTar3.HeaderText = "%3"
        Me.PercTar3.Name = "PercTar3"
        Me.PercTar3.ReadOnly = True
        Me.PercTar3.Width = 40
        '
        'PercTar4
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar4.DefaultCellStyle = DataGridViewCellStyle26
        Me.PercTar4.HeaderText = "%4"
        Me.PercTar4.Name = "PercTar4"
        Me.PercTar4.ReadOnly = True
        Me.PercTar4.Width = 40
        '
        'PercTar5
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar5.DefaultCellStyle = DataGridViewCellStyle27
        Me.PercTar5.HeaderText = "%5"
        Me.PercTar5.Name = "PercTar5"
        Me.PercTar5.ReadOnly = True
        Me.PercTar5.Width = 40
        '
        'PercTar6
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTar6.DefaultCellStyle = DataGridViewCellStyle28
        Me.PercTar6.HeaderText = "%6"
        Me.PercTar6.Name = "PercTar6"
        Me.PercTar6.ReadOnly = True
        Me.PercTar6.Width = 40
        '
        'PercTar7
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercTar7.DefaultCellStyle = DataGridViewCellStyle29
        Me.PercTar7.HeaderText = "%7"
        Me.PercTar7.Name = "PercTar7"
        Me.PercTar7.ReadOnly = True
        Me.PercTar7.Width = 40
        '
        'PercTar8
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercTar8.DefaultCellStyle = DataGridViewCellStyle30
        Me.PercTar8.HeaderText = "%8"
        Me.PercTar8.Name = "PercTar8"
        Me.PercTar8.ReadOnly = True
        Me.PercTar8.Width = 40
        '
        'PercTar9
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercTar9.DefaultCellStyle = DataGridViewCellStyle31
        Me.PercTar9.HeaderText = "%9"
        Me.PercTar9.Name = "PercTar9"
        Me.PercTar9.ReadOnly = True
        Me.PercTar9.Width = 40
        '
        'PercTar10
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercTar10.DefaultCellStyle = DataGridViewCellStyle32
        Me.PercTar10.HeaderText = "%10"
        Me.PercTar10.Name = "PercTar10"
        Me.PercTar10.ReadOnly = True
        Me.PercTar10.Width = 40
        '
        'PercTar11
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercTar11.DefaultCellStyle = DataGridViewCellStyle33
        Me.PercTar11.HeaderText = "%11"
        Me.PercTar11.Name = "PercTar11"
        Me.PercTar11.ReadOnly = True
        Me.PercTar11.Width = 40
        '
        'PercTar12
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercTar12.DefaultCellStyle = DataGridViewCellStyle34
        Me.PercTar12.HeaderText = "%12"
        Me.PercTar12.Name = "PercTar12"
        Me.PercTar12.ReadOnly = True
        Me.PercTar12.Width = 40
        '
        'TargetF1
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.Format = "N2"
        DataGridViewCellStyle35.NullValue = Nothing
        Me.TargetF1.DefaultCellStyle = DataGridViewCellStyle35
        Me.TargetF1.HeaderText = "TargetF1"
        Me.TargetF1.Name = "TargetF1"
        Me.TargetF1.ReadOnly = True
        Me.TargetF1.Width = 80
        '
        'TargetF2
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.Format = "N2"
        DataGridViewCellStyle36.NullValue = Nothing
        Me.TargetF2.DefaultCellStyle = DataGridViewCellStyle36
        Me.TargetF2.HeaderText = "TargetF2"
        Me.TargetF2.Name = "TargetF2"
        Me.TargetF2.ReadOnly = True
        Me.TargetF2.Width = 80
        '
        'TargetF3
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.Format = "N2"
        DataGridViewCellStyle37.NullValue = Nothing
        Me.TargetF3.DefaultCellStyle = DataGridViewCellStyle37
        Me.TargetF3.HeaderText = "TargetF3"
        Me.TargetF3.Name = "TargetF3"
        Me.TargetF3.ReadOnly = True
        Me.TargetF3.Width = 80
        '
        'TargetF4
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.Format = "N2"
        DataGridViewCellStyle38.NullValue = Nothing
        Me.TargetF4.DefaultCellStyle = DataGridViewCellStyle38
        Me.TargetF4.HeaderText = "TargetF4"
        Me.TargetF4.Name = "TargetF4"
        Me.TargetF4.ReadOnly = True
        Me.TargetF4.Width = 80
        '
        'TargetF5
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.Format = "N2"
        DataGridViewCellStyle39.NullValue = Nothing
        Me.TargetF5.DefaultCellStyle = DataGridViewCellStyle39
        Me.TargetF5.HeaderText = "TargetF5"
        Me.TargetF5.Name = "TargetF5"
        Me.TargetF5.ReadOnly = True
        Me.TargetF5.Width = 80
        '
        'TargetF6
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.NullValue = Nothing
        Me.TargetF6.DefaultCellStyle = DataGridViewCellStyle40
        Me.TargetF6.HeaderText = "TargetF6"
        Me.TargetF6.Name = "TargetF6"
        Me.TargetF6.ReadOnly = True
        Me.TargetF6.Width = 80
        '
        'TargetF7
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.Format = "N2"
        DataGridViewCellStyle41.NullValue = Nothing
        Me.TargetF7.DefaultCellStyle = DataGridViewCellStyle41
        Me.TargetF7.HeaderText = "TargetF7"
        Me.TargetF7.Name = "TargetF7"
        Me.TargetF7.ReadOnly = True
        Me.TargetF7.Width = 80
        '
        'TargetF8
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.Format = "N2"
        DataGridViewCellStyle42.NullValue = Nothing
        Me.TargetF8.DefaultCellStyle = DataGridViewCellStyle42
        Me.TargetF8.HeaderText = "TargetF8"
        Me.TargetF8.Name = "TargetF8"
        Me.TargetF8.ReadOnly = True
        Me.TargetF8.Width = 80
        '
        'TargetF9
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle43.Format = "N2"
        DataGridViewCellStyle43.NullValue = Nothing
        Me.TargetF9.DefaultCellStyle = DataGridViewCellStyle43
        Me.TargetF9.HeaderText = "TargetF9"
        Me.TargetF9.Name = "TargetF9"
        Me.TargetF9.ReadOnly = True
        Me.TargetF9.Width = 80
        '
        'TargetF10
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle44.Format = "N2"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.TargetF10.DefaultCellStyle = DataGridViewCellStyle44
        Me.TargetF10.HeaderText = "TargetF10"
        Me.TargetF10.Name = "TargetF10"
        Me.TargetF10.ReadOnly = True
        Me.TargetF10.Width = 80
        '
        'TargetF11
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle45.Format = "N2"
        DataGridViewCellStyle45.NullValue = Nothing
        Me.TargetF11.DefaultCellStyle = DataGridViewCellStyle45
        Me.TargetF11.HeaderText = "TargetF11"
        Me.TargetF11.Name = "TargetF11"
        Me.TargetF11.ReadOnly = True
        Me.TargetF11.Width = 80
        '
        'TargetF12
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle46.Format = "N2"
        DataGridViewCellStyle46.NullValue = Nothing
        Me.TargetF12.DefaultCellStyle = DataGridViewCellStyle46
        Me.TargetF12.HeaderText = "TargetF12"
        Me.TargetF12.Name = "TargetF12"
        Me.TargetF12.ReadOnly = True
        Me.TargetF12.Width = 80
        '
        'TotFatturato
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle47.Format = "N2"
        DataGridViewCellStyle47.NullValue = Nothing
        Me.TotFatturato.DefaultCellStyle = DataGridViewCellStyle47
        Me.TotFatturato.HeaderText = "TotFatturato"
        Me.TotFatturato.Name = "TotFatturato"
        Me.TotFatturato.ReadOnly = True
        Me.TotFatturato.Width = 90
        '
        'PercTF1
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF1.DefaultCellStyle = DataGridViewCellStyle48
        Me.PercTF1.HeaderText = "%F1"
        Me.PercTF1.Name = "PercTF1"
        Me.PercTF1.ReadOnly = True
        Me.PercTF1.Width = 40
        '
        'PercTF2
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF2.DefaultCellStyle = DataGridViewCellStyle49
        Me.PercTF2.HeaderText = "%F2"
        Me.PercTF2.Name = "PercTF2"
        Me.PercTF2.ReadOnly = True
        Me.PercTF2.Width = 40
        '
        'PercTF3
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF3.DefaultCellStyle = DataGridViewCellStyle50
        Me.PercTF3.HeaderText = "%F3"
        Me.PercTF3.Name = "PercTF3"
        Me.PercTF3.ReadOnly = True
        Me.PercTF3.Width = 40
        '
        'PercTF4
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF4.DefaultCellStyle = DataGridViewCellStyle51
        Me.PercTF4.HeaderText = "%F4"
        Me.PercTF4.Name = "PercTF4"
        Me.PercTF4.ReadOnly = True
        Me.PercTF4.Width = 40
        '
        'PercTF5
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF5.DefaultCellStyle = DataGridViewCellStyle52
        Me.PercTF5.HeaderText = "%F5"
        Me.PercTF5.Name = "PercTF5"
        Me.PercTF5.ReadOnly = True
        Me.PercTF5.Width = 40
        '
        'PercTF6
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercTF6.DefaultCellStyle = DataGridViewCellStyle53
        Me.PercTF6.HeaderText = "%F6"
        Me.PercTF6.Name = "PercTF6"
        Me.PercTF6.ReadOnly = True
        Me.PercTF6.Width = 40
        '
        'PercF7
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle54.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercF7.DefaultCellStyle = DataGridViewCellStyle54
        Me.PercF7.HeaderText = "%F7"
        Me.PercF7.Name = "PercF7"
        Me.PercF7.ReadOnly = True
        Me.PercF7.Width = 40
        '
        'PercF8
        '
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle55.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercF8.DefaultCellStyle = DataGridViewCellStyle55
        Me.PercF8.HeaderText = "%F8"
        Me.PercF8.Name = "PercF8"
        Me.PercF8.ReadOnly = True
        Me.PercF8.Width = 40
        '
        'PercF9
        '
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercF9.DefaultCellStyle = DataGridViewCellStyle56
        Me.PercF9.HeaderText = "%F9"
        Me.PercF9.Name = "PercF9"
        Me.PercF9.ReadOnly = True
        Me.PercF9.Width = 40
        '
        'PercF10
        '
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercF10.DefaultCellStyle = DataGridViewCellStyle57
        Me.PercF10.HeaderText = "%F10"
        Me.PercF10.Name = "PercF10"
        Me.PercF10.ReadOnly = True
        Me.PercF10.Width = 40
        '
        'PercF11
        '
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercF11.DefaultCellStyle = DataGridViewCellStyle58
        Me.PercF11.HeaderText = "%F11"
        Me.PercF11.Name = "PercF11"
        Me.PercF11.ReadOnly = True
        Me.PercF11.Width = 40
        '
        'PercF12
        '
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercF12.DefaultCellStyle = DataGridViewCellStyle59
        Me.PercF12.HeaderText = "%F12"
        Me.PercF12.Name = "PercF12"
        Me.PercF12.ReadOnly = True
        Me.PercF12.Width = 40
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox4)
        Me.GroupBox5.Controls.Add(Me.GridTarget)
        Me.GroupBox5.Location = New System.Drawing.Point(1181, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1102, 590)
        Me.GroupBox5.TabIndex = 250
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Elenco Budget"
        Me.GroupBox5.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(304, 113)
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
        Me.CheckBox2.Location = New System.Drawing.Point(304, 85)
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
        Me.CheckBox1.Location = New System.Drawing.Point(304, 57)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 299
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(2, 434)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 13)
        Me.Label35.TabIndex = 295
        Me.Label35.Text = "TOTALE"
        '
        'txtTotF
        '
        Me.txtTotF.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotF.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotF.Location = New System.Drawing.Point(362, 431)
        Me.txtTotF.Name = "txtTotF"
        Me.txtTotF.Size = New System.Drawing.Size(109, 20)
        Me.txtTotF.TabIndex = 294
        Me.txtTotF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotO
        '
        Me.txtTotO.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotO.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotO.Location = New System.Drawing.Point(105, 431)
        Me.txtTotO.Name = "txtTotO"
        Me.txtTotO.Size = New System.Drawing.Size(109, 20)
        Me.txtTotO.TabIndex = 293
        Me.txtTotO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(485, 197)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 13)
        Me.Label29.TabIndex = 292
        Me.Label29.Text = "%"
        '
        'txtPercF6
        '
        Me.txtPercF6.Location = New System.Drawing.Point(510, 194)
        Me.txtPercF6.Name = "txtPercF6"
        Me.txtPercF6.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF6.TabIndex = 41
        Me.txtPercF6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(485, 169)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 13)
        Me.Label30.TabIndex = 290
        Me.Label30.Text = "%"
        '
        'txtPercF5
        '
        Me.txtPercF5.Location = New System.Drawing.Point(510, 166)
        Me.txtPercF5.Name = "txtPercF5"
        Me.txtPercF5.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF5.TabIndex = 40
        Me.txtPercF5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(485, 141)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 13)
        Me.Label31.TabIndex = 288
        Me.Label31.Text = "%"
        '
        'txtPercF4
        '
        Me.txtPercF4.Location = New System.Drawing.Point(510, 138)
        Me.txtPercF4.Name = "txtPercF4"
        Me.txtPercF4.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF4.TabIndex = 39
        Me.txtPercF4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImportoF6
        '
        Me.txtImportoF6.Location = New System.Drawing.Point(365, 194)
        Me.txtImportoF6.Name = "txtImportoF6"
        Me.txtImportoF6.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF6.TabIndex = 29
        Me.txtImportoF6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportoF5
        '
        Me.txtImportoF5.Location = New System.Drawing.Point(365, 166)
        Me.txtImportoF5.Name = "txtImportoF5"
        Me.txtImportoF5.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF5.TabIndex = 28
        Me.txtImportoF5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportoF4
        '
        Me.txtImportoF4.Location = New System.Drawing.Point(365, 138)
        Me.txtImportoF4.Name = "txtImportoF4"
        Me.txtImportoF4.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF4.TabIndex = 27
        Me.txtImportoF4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(220, 197)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 13)
        Me.Label17.TabIndex = 280
        Me.Label17.Text = "%"
        '
        'txtPerc6
        '
        Me.txtPerc6.Location = New System.Drawing.Point(250, 194)
        Me.txtPerc6.Name = "txtPerc6"
        Me.txtPerc6.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc6.TabIndex = 17
        Me.txtPerc6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(220, 170)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 13)
        Me.Label20.TabIndex = 278
        Me.Label20.Text = "%"
        '
        'txtPerc5
        '
        Me.txtPerc5.Location = New System.Drawing.Point(250, 166)
        Me.txtPerc5.Name = "txtPerc5"
        Me.txtPerc5.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc5.TabIndex = 16
        Me.txtPerc5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPerc4
        '
        Me.txtPerc4.Location = New System.Drawing.Point(250, 138)
        Me.txtPerc4.Name = "txtPerc4"
        Me.txtPerc4.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc4.TabIndex = 15
        Me.txtPerc4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(220, 142)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 13)
        Me.Label21.TabIndex = 276
        Me.Label21.Text = "%"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(9, 197)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 13)
        Me.Label22.TabIndex = 274
        Me.Label22.Text = "Giugno"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(9, 169)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 13)
        Me.Label27.TabIndex = 273
        Me.Label27.Text = "Maggio"
        '
        'txtImporto6
        '
        Me.txtImporto6.Location = New System.Drawing.Point(105, 194)
        Me.txtImporto6.Name = "txtImporto6"
        Me.txtImporto6.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto6.TabIndex = 5
        Me.txtImporto6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImporto5
        '
        Me.txtImporto5.Location = New System.Drawing.Point(105, 166)
        Me.txtImporto5.Name = "txtImporto5"
        Me.txtImporto5.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto5.TabIndex = 4
        Me.txtImporto5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.CheckBox14.Enabled = False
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
        Me.txtIDAge.Size = New System.Drawing.Size(45, 20)
        Me.txtIDAge.TabIndex = 244
        Me.txtIDAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbAgente
        '
        Me.cbAgente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgente.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgente.FormattingEnabled = True
        Me.cbAgente.ItemHeight = 12
        Me.cbAgente.Location = New System.Drawing.Point(89, 74)
        Me.cbAgente.Name = "cbAgente"
        Me.cbAgente.Size = New System.Drawing.Size(480, 20)
        Me.cbAgente.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox8)
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Controls.Add(Me.PictureBox6)
        Me.GroupBox3.Controls.Add(Me.PictureBox7)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.CheckBox24)
        Me.GroupBox3.Controls.Add(Me.txtPercF12)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.txtImportoF12)
        Me.GroupBox3.Controls.Add(Me.CheckBox23)
        Me.GroupBox3.Controls.Add(Me.txtPercF11)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.txtImportoF11)
        Me.GroupBox3.Controls.Add(Me.CheckBox22)
        Me.GroupBox3.Controls.Add(Me.txtPercF10)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.txtImportoF10)
        Me.GroupBox3.Controls.Add(Me.CheckBox21)
        Me.GroupBox3.Controls.Add(Me.txtPercF9)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.txtImportoF9)
        Me.GroupBox3.Controls.Add(Me.CheckBox20)
        Me.GroupBox3.Controls.Add(Me.txtPercF8)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.txtImportoF8)
        Me.GroupBox3.Controls.Add(Me.CheckBox19)
        Me.GroupBox3.Controls.Add(Me.txtPercF7)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.txtImportoF7)
        Me.GroupBox3.Controls.Add(Me.CheckBox12)
        Me.GroupBox3.Controls.Add(Me.CheckBox11)
        Me.GroupBox3.Controls.Add(Me.CheckBox10)
        Me.GroupBox3.Controls.Add(Me.CheckBox9)
        Me.GroupBox3.Controls.Add(Me.CheckBox8)
        Me.GroupBox3.Controls.Add(Me.CheckBox7)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.txtPerc12)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.txtPerc11)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txtPerc10)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.txtImporto12)
        Me.GroupBox3.Controls.Add(Me.txtImporto11)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.txtImporto10)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.txtPerc9)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.txtPerc8)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.txtPerc7)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.txtImporto9)
        Me.GroupBox3.Controls.Add(Me.txtImporto8)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.txtImporto7)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox77)
        Me.GroupBox3.Controls.Add(Me.CheckBox88)
        Me.GroupBox3.Controls.Add(Me.CheckBox99)
        Me.GroupBox3.Controls.Add(Me.CheckBox100)
        Me.GroupBox3.Controls.Add(Me.CheckBox111)
        Me.GroupBox3.Controls.Add(Me.CheckBox18)
        Me.GroupBox3.Controls.Add(Me.CheckBox6)
        Me.GroupBox3.Controls.Add(Me.CheckBox5)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.txtTotF)
        Me.GroupBox3.Controls.Add(Me.txtTotO)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.txtPercF6)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.txtPercF5)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.txtPercF4)
        Me.GroupBox3.Controls.Add(Me.txtImportoF6)
        Me.GroupBox3.Controls.Add(Me.txtImportoF5)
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
        Me.GroupBox3.Location = New System.Drawing.Point(113, 121)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1089, 476)
        Me.GroupBox3.TabIndex = 249
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Importi Target"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(539, 429)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox8.TabIndex = 372
        Me.PictureBox8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox8, "Azzera la cella Totale")
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(281, 431)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox4.TabIndex = 371
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Azzera la cella Totale ")
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(507, 429)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox6.TabIndex = 370
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, "Dividi l'importo inserito x 12")
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(476, 429)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox7.TabIndex = 369
        Me.PictureBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox7, "Somma gli importi dei singoli mesi")
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(250, 431)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox5.TabIndex = 368
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "Dividi l'importo inserito x 12")
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(12, 27)
        Me.TextBox1.MaxLength = 2
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(76, 20)
        Me.TextBox1.TabIndex = 367
        Me.TextBox1.Text = "MESE"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Checked = True
        Me.CheckBox24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox24.Location = New System.Drawing.Point(564, 365)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox24.TabIndex = 366
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'txtPercF12
        '
        Me.txtPercF12.Location = New System.Drawing.Point(510, 362)
        Me.txtPercF12.Name = "txtPercF12"
        Me.txtPercF12.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF12.TabIndex = 47
        Me.txtPercF12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(482, 365)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(19, 13)
        Me.Label53.TabIndex = 364
        Me.Label53.Text = "%"
        '
        'txtImportoF12
        '
        Me.txtImportoF12.Location = New System.Drawing.Point(365, 362)
        Me.txtImportoF12.Name = "txtImportoF12"
        Me.txtImportoF12.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF12.TabIndex = 35
        Me.txtImportoF12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Checked = True
        Me.CheckBox23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox23.Location = New System.Drawing.Point(564, 337)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox23.TabIndex = 362
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'txtPercF11
        '
        Me.txtPercF11.Location = New System.Drawing.Point(510, 334)
        Me.txtPercF11.Name = "txtPercF11"
        Me.txtPercF11.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF11.TabIndex = 46
        Me.txtPercF11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(482, 337)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(19, 13)
        Me.Label52.TabIndex = 360
        Me.Label52.Text = "%"
        '
        'txtImportoF11
        '
        Me.txtImportoF11.Location = New System.Drawing.Point(365, 334)
        Me.txtImportoF11.Name = "txtImportoF11"
        Me.txtImportoF11.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF11.TabIndex = 34
        Me.txtImportoF11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Checked = True
        Me.CheckBox22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox22.Location = New System.Drawing.Point(564, 309)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox22.TabIndex = 358
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'txtPercF10
        '
        Me.txtPercF10.Location = New System.Drawing.Point(510, 306)
        Me.txtPercF10.Name = "txtPercF10"
        Me.txtPercF10.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF10.TabIndex = 45
        Me.txtPercF10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(482, 309)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(19, 13)
        Me.Label51.TabIndex = 356
        Me.Label51.Text = "%"
        '
        'txtImportoF10
        '
        Me.txtImportoF10.Location = New System.Drawing.Point(365, 306)
        Me.txtImportoF10.Name = "txtImportoF10"
        Me.txtImportoF10.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF10.TabIndex = 33
        Me.txtImportoF10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Checked = True
        Me.CheckBox21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox21.Location = New System.Drawing.Point(564, 281)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox21.TabIndex = 354
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'txtPercF9
        '
        Me.txtPercF9.Location = New System.Drawing.Point(510, 278)
        Me.txtPercF9.Name = "txtPercF9"
        Me.txtPercF9.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF9.TabIndex = 44
        Me.txtPercF9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(482, 281)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(19, 13)
        Me.Label50.TabIndex = 352
        Me.Label50.Text = "%"
        '
        'txtImportoF9
        '
        Me.txtImportoF9.Location = New System.Drawing.Point(365, 278)
        Me.txtImportoF9.Name = "txtImportoF9"
        Me.txtImportoF9.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF9.TabIndex = 32
        Me.txtImportoF9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Checked = True
        Me.CheckBox20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox20.Location = New System.Drawing.Point(564, 254)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox20.TabIndex = 350
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'txtPercF8
        '
        Me.txtPercF8.Location = New System.Drawing.Point(510, 250)
        Me.txtPercF8.Name = "txtPercF8"
        Me.txtPercF8.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF8.TabIndex = 43
        Me.txtPercF8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(482, 253)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 348
        Me.Label49.Text = "%"
        '
        'txtImportoF8
        '
        Me.txtImportoF8.Location = New System.Drawing.Point(365, 250)
        Me.txtImportoF8.Name = "txtImportoF8"
        Me.txtImportoF8.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF8.TabIndex = 31
        Me.txtImportoF8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Checked = True
        Me.CheckBox19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox19.Location = New System.Drawing.Point(564, 225)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox19.TabIndex = 346
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'txtPercF7
        '
        Me.txtPercF7.Location = New System.Drawing.Point(510, 222)
        Me.txtPercF7.Name = "txtPercF7"
        Me.txtPercF7.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF7.TabIndex = 42
        Me.txtPercF7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(482, 225)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(19, 13)
        Me.Label48.TabIndex = 344
        Me.Label48.Text = "%"
        '
        'txtImportoF7
        '
        Me.txtImportoF7.Location = New System.Drawing.Point(365, 222)
        Me.txtImportoF7.Name = "txtImportoF7"
        Me.txtImportoF7.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF7.TabIndex = 30
        Me.txtImportoF7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Location = New System.Drawing.Point(304, 366)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox12.TabIndex = 342
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Location = New System.Drawing.Point(304, 338)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 341
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.Location = New System.Drawing.Point(304, 309)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 340
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.Location = New System.Drawing.Point(304, 282)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 339
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Location = New System.Drawing.Point(304, 254)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 338
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Location = New System.Drawing.Point(304, 225)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 337
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(220, 366)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(19, 13)
        Me.Label18.TabIndex = 336
        Me.Label18.Text = "%"
        '
        'txtPerc12
        '
        Me.txtPerc12.Location = New System.Drawing.Point(250, 362)
        Me.txtPerc12.Name = "txtPerc12"
        Me.txtPerc12.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc12.TabIndex = 23
        Me.txtPerc12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(220, 338)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 13)
        Me.Label19.TabIndex = 335
        Me.Label19.Text = "%"
        '
        'txtPerc11
        '
        Me.txtPerc11.Location = New System.Drawing.Point(250, 334)
        Me.txtPerc11.Name = "txtPerc11"
        Me.txtPerc11.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc11.TabIndex = 22
        Me.txtPerc11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(220, 310)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 13)
        Me.Label23.TabIndex = 334
        Me.Label23.Text = "%"
        '
        'txtPerc10
        '
        Me.txtPerc10.Location = New System.Drawing.Point(250, 306)
        Me.txtPerc10.Name = "txtPerc10"
        Me.txtPerc10.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc10.TabIndex = 21
        Me.txtPerc10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(9, 365)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(62, 13)
        Me.Label37.TabIndex = 333
        Me.Label37.Text = "Dicembre"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(9, 337)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(66, 13)
        Me.Label38.TabIndex = 332
        Me.Label38.Text = "Novembre"
        '
        'txtImporto12
        '
        Me.txtImporto12.Location = New System.Drawing.Point(105, 362)
        Me.txtImporto12.Name = "txtImporto12"
        Me.txtImporto12.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto12.TabIndex = 11
        Me.txtImporto12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImporto11
        '
        Me.txtImporto11.Location = New System.Drawing.Point(105, 334)
        Me.txtImporto11.Name = "txtImporto11"
        Me.txtImporto11.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto11.TabIndex = 10
        Me.txtImporto11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(9, 309)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(50, 13)
        Me.Label39.TabIndex = 331
        Me.Label39.Text = "Ottobre"
        '
        'txtImporto10
        '
        Me.txtImporto10.Location = New System.Drawing.Point(105, 306)
        Me.txtImporto10.Name = "txtImporto10"
        Me.txtImporto10.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto10.TabIndex = 9
        Me.txtImporto10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(220, 282)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(19, 13)
        Me.Label41.TabIndex = 330
        Me.Label41.Text = "%"
        '
        'txtPerc9
        '
        Me.txtPerc9.Location = New System.Drawing.Point(250, 278)
        Me.txtPerc9.Name = "txtPerc9"
        Me.txtPerc9.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc9.TabIndex = 20
        Me.txtPerc9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(220, 254)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(19, 13)
        Me.Label42.TabIndex = 329
        Me.Label42.Text = "%"
        '
        'txtPerc8
        '
        Me.txtPerc8.Location = New System.Drawing.Point(250, 250)
        Me.txtPerc8.Name = "txtPerc8"
        Me.txtPerc8.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc8.TabIndex = 19
        Me.txtPerc8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(220, 226)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(19, 13)
        Me.Label43.TabIndex = 328
        Me.Label43.Text = "%"
        '
        'txtPerc7
        '
        Me.txtPerc7.Location = New System.Drawing.Point(250, 222)
        Me.txtPerc7.Name = "txtPerc7"
        Me.txtPerc7.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc7.TabIndex = 18
        Me.txtPerc7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(9, 281)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(67, 13)
        Me.Label44.TabIndex = 327
        Me.Label44.Text = "Settembre"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(9, 253)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(46, 13)
        Me.Label45.TabIndex = 326
        Me.Label45.Text = "Agosto"
        '
        'txtImporto9
        '
        Me.txtImporto9.Location = New System.Drawing.Point(105, 278)
        Me.txtImporto9.Name = "txtImporto9"
        Me.txtImporto9.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto9.TabIndex = 8
        Me.txtImporto9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImporto8
        '
        Me.txtImporto8.Location = New System.Drawing.Point(105, 250)
        Me.txtImporto8.Name = "txtImporto8"
        Me.txtImporto8.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto8.TabIndex = 7
        Me.txtImporto8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(9, 225)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(40, 13)
        Me.Label46.TabIndex = 325
        Me.Label46.Text = "Luglio"
        '
        'txtImporto7
        '
        Me.txtImporto7.Location = New System.Drawing.Point(105, 222)
        Me.txtImporto7.Name = "txtImporto7"
        Me.txtImporto7.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto7.TabIndex = 6
        Me.txtImporto7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(574, 432)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(28, 20)
        Me.PictureBox3.TabIndex = 312
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(318, 436)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(28, 20)
        Me.PictureBox2.TabIndex = 298
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Cancella tutti i valori inseriti")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(219, 431)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.TabIndex = 297
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Somma gli importi dei singoli mesi")
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(9, 141)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 13)
        Me.Label28.TabIndex = 272
        Me.Label28.Text = "Aprile"
        '
        'txtImporto4
        '
        Me.txtImporto4.Location = New System.Drawing.Point(105, 138)
        Me.txtImporto4.Name = "txtImporto4"
        Me.txtImporto4.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto4.TabIndex = 3
        Me.txtImporto4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox9.Enabled = False
        Me.TextBox9.Location = New System.Drawing.Point(362, 27)
        Me.TextBox9.MaxLength = 2
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(222, 20)
        Me.TextBox9.TabIndex = 268
        Me.TextBox9.Text = "su FATTURE"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New System.Drawing.Point(105, 27)
        Me.TextBox8.MaxLength = 2
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(217, 20)
        Me.TextBox8.TabIndex = 267
        Me.TextBox8.Text = "su ORDINI"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(485, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 266
        Me.Label10.Text = "%"
        '
        'txtPercF3
        '
        Me.txtPercF3.Location = New System.Drawing.Point(510, 110)
        Me.txtPercF3.Name = "txtPercF3"
        Me.txtPercF3.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF3.TabIndex = 38
        Me.txtPercF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(485, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 264
        Me.Label11.Text = "%"
        '
        'txtPercF2
        '
        Me.txtPercF2.Location = New System.Drawing.Point(510, 82)
        Me.txtPercF2.Name = "txtPercF2"
        Me.txtPercF2.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF2.TabIndex = 37
        Me.txtPercF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(485, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 262
        Me.Label12.Text = "%"
        '
        'txtPercF1
        '
        Me.txtPercF1.Location = New System.Drawing.Point(510, 54)
        Me.txtPercF1.Name = "txtPercF1"
        Me.txtPercF1.Size = New System.Drawing.Size(48, 20)
        Me.txtPercF1.TabIndex = 36
        Me.txtPercF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImportoF3
        '
        Me.txtImportoF3.Location = New System.Drawing.Point(365, 110)
        Me.txtImportoF3.Name = "txtImportoF3"
        Me.txtImportoF3.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF3.TabIndex = 26
        Me.txtImportoF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportoF2
        '
        Me.txtImportoF2.Location = New System.Drawing.Point(365, 82)
        Me.txtImportoF2.Name = "txtImportoF2"
        Me.txtImportoF2.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF2.TabIndex = 25
        Me.txtImportoF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportoF1
        '
        Me.txtImportoF1.Location = New System.Drawing.Point(365, 54)
        Me.txtImportoF1.Name = "txtImportoF1"
        Me.txtImportoF1.Size = New System.Drawing.Size(109, 20)
        Me.txtImportoF1.TabIndex = 24
        Me.txtImportoF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(220, 114)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 13)
        Me.Label9.TabIndex = 254
        Me.Label9.Text = "%"
        '
        'txtPerc3
        '
        Me.txtPerc3.Location = New System.Drawing.Point(250, 110)
        Me.txtPerc3.Name = "txtPerc3"
        Me.txtPerc3.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc3.TabIndex = 14
        Me.txtPerc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(220, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 252
        Me.Label8.Text = "%"
        '
        'txtPerc2
        '
        Me.txtPerc2.Location = New System.Drawing.Point(250, 82)
        Me.txtPerc2.Name = "txtPerc2"
        Me.txtPerc2.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc2.TabIndex = 13
        Me.txtPerc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(220, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 250
        Me.Label7.Text = "%"
        '
        'txtPerc1
        '
        Me.txtPerc1.Location = New System.Drawing.Point(250, 54)
        Me.txtPerc1.Name = "txtPerc1"
        Me.txtPerc1.Size = New System.Drawing.Size(48, 20)
        Me.txtPerc1.TabIndex = 12
        Me.txtPerc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 248
        Me.Label6.Text = "Marzo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 247
        Me.Label5.Text = "Febbraio"
        '
        'txtImporto3
        '
        Me.txtImporto3.Location = New System.Drawing.Point(105, 110)
        Me.txtImporto3.Name = "txtImporto3"
        Me.txtImporto3.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto3.TabIndex = 2
        Me.txtImporto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImporto2
        '
        Me.txtImporto2.Location = New System.Drawing.Point(105, 82)
        Me.txtImporto2.Name = "txtImporto2"
        Me.txtImporto2.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto2.TabIndex = 1
        Me.txtImporto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 244
        Me.Label4.Text = "Gennaio"
        '
        'txtImporto1
        '
        Me.txtImporto1.Location = New System.Drawing.Point(105, 54)
        Me.txtImporto1.Name = "txtImporto1"
        Me.txtImporto1.Size = New System.Drawing.Size(109, 20)
        Me.txtImporto1.TabIndex = 0
        Me.txtImporto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.txtIDCli.Size = New System.Drawing.Size(45, 20)
        Me.txtIDCli.TabIndex = 241
        Me.txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.Enabled = False
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 12
        Me.cbCliente.Location = New System.Drawing.Point(89, 46)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(480, 20)
        Me.cbCliente.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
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
        Me.txtData.Size = New System.Drawing.Size(124, 20)
        Me.txtData.TabIndex = 238
        '
        'txtIDMan
        '
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Location = New System.Drawing.Point(570, 19)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.ReadOnly = True
        Me.txtIDMan.Size = New System.Drawing.Size(45, 20)
        Me.txtIDMan.TabIndex = 237
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCompetenza
        '
        Me.cbCompetenza.FormattingEnabled = True
        Me.cbCompetenza.Items.AddRange(New Object() {"2022", "2023", "2024"})
        Me.cbCompetenza.Location = New System.Drawing.Point(760, 47)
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
        Me.cbMandante.Location = New System.Drawing.Point(89, 19)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(480, 20)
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
        Me.GroupBox2.Location = New System.Drawing.Point(6, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 588)
        Me.GroupBox2.TabIndex = 247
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
        Me.GroupBox6.Location = New System.Drawing.Point(113, 9)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1090, 106)
        Me.GroupBox6.TabIndex = 248
        Me.GroupBox6.TabStop = False
        '
        'frmBudgetM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1226, 606)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox6)
        Me.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmBudgetM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Budget Mensile Agente"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.GridTarget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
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
        Me.ResumeLayout(False)

    End Sub

End Class

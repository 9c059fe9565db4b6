Imports System.Data.OleDb
Imports MelneNix.frmPartiteAperte
Imports Microsoft.Office.Interop

Partial Class frmRimesse
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRimesse))
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdPartite = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.cmdSalvaIncasso = New System.Windows.Forms.Button()
        Me.cmdNuovo = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.txtIDAgeR = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtIDManR = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.txtIDCliR = New System.Windows.Forms.TextBox()
        Me.cbClienteR = New System.Windows.Forms.ComboBox()
        Me.cbMandanteR = New System.Windows.Forms.ComboBox()
        Me.cbAgenteR = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtNumIncR = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GridIncassi = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numinc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumRim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataRim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotRim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mandante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Agente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.stato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.statoimg = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DettIncasso = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumAssegno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LabelCo = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelAs = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GridPartite = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Acconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataScad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccontoOSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelAl = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NB = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cmdStampaRimessa2 = New System.Windows.Forms.Button()
        Me.cmdStampaRimessa1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdStampaRimessa = New System.Windows.Forms.Button()
        Me.cmdEliminaRimessa = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.cmdSalvaRimessa = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtProv = New System.Windows.Forms.TextBox()
        Me.txtCitta = New System.Windows.Forms.TextBox()
        Me.txtCap = New System.Windows.Forms.TextBox()
        Me.txtIndirizzoM = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.AnnoIncasso = New System.Windows.Forms.Label()
        Me.txtNumeroRim = New System.Windows.Forms.TextBox()
        Me.NumIncasso = New System.Windows.Forms.Label()
        Me.txtDataInc = New System.Windows.Forms.TextBox()
        Me.txtIDAge = New System.Windows.Forms.TextBox()
        Me.txtNumeroInc = New System.Windows.Forms.TextBox()
        Me.txtIDCli = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.cbAgente = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtIDRiga = New System.Windows.Forms.TextBox()
        Me.cbCliente = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cbMandante = New System.Windows.Forms.ComboBox()
        Me.txtAnnoInc = New System.Windows.Forms.TextBox()
        Me.txtIDMan = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTotaleIncasso = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridIncassi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.DettIncasso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPartite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdPartite)
        Me.GroupBox2.Controls.Add(Me.cmdStampa)
        Me.GroupBox2.Controls.Add(Me.cmdElimina)
        Me.GroupBox2.Controls.Add(Me.cmdModifica)
        Me.GroupBox2.Controls.Add(Me.cmdSalvaIncasso)
        Me.GroupBox2.Controls.Add(Me.cmdNuovo)
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(-285, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 586)
        Me.GroupBox2.TabIndex = 246
        Me.GroupBox2.TabStop = False
        '
        'cmdPartite
        '
        Me.cmdPartite.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdPartite.Enabled = False
        Me.cmdPartite.Image = CType(resources.GetObject("cmdPartite.Image"), System.Drawing.Image)
        Me.cmdPartite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPartite.Location = New System.Drawing.Point(90, 402)
        Me.cmdPartite.Name = "cmdPartite"
        Me.cmdPartite.Size = New System.Drawing.Size(84, 30)
        Me.cmdPartite.TabIndex = 239
        Me.cmdPartite.Text = "Partite"
        Me.cmdPartite.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPartite.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampa.Enabled = False
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStampa.Location = New System.Drawing.Point(89, 508)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(84, 30)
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
        Me.cmdElimina.Location = New System.Drawing.Point(90, 58)
        Me.cmdElimina.Name = "cmdElimina"
        Me.cmdElimina.Size = New System.Drawing.Size(84, 30)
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
        Me.cmdModifica.Location = New System.Drawing.Point(90, 94)
        Me.cmdModifica.Name = "cmdModifica"
        Me.cmdModifica.Size = New System.Drawing.Size(84, 30)
        Me.cmdModifica.TabIndex = 236
        Me.cmdModifica.Text = "Modifica"
        Me.cmdModifica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdModifica.UseVisualStyleBackColor = False
        '
        'cmdSalvaIncasso
        '
        Me.cmdSalvaIncasso.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSalvaIncasso.Enabled = False
        Me.cmdSalvaIncasso.Image = CType(resources.GetObject("cmdSalvaIncasso.Image"), System.Drawing.Image)
        Me.cmdSalvaIncasso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalvaIncasso.Location = New System.Drawing.Point(90, 245)
        Me.cmdSalvaIncasso.Name = "cmdSalvaIncasso"
        Me.cmdSalvaIncasso.Size = New System.Drawing.Size(84, 30)
        Me.cmdSalvaIncasso.TabIndex = 0
        Me.cmdSalvaIncasso.Text = "Salva"
        Me.cmdSalvaIncasso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalvaIncasso.UseVisualStyleBackColor = False
        '
        'cmdNuovo
        '
        Me.cmdNuovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuovo.Image = CType(resources.GetObject("cmdNuovo.Image"), System.Drawing.Image)
        Me.cmdNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNuovo.Location = New System.Drawing.Point(90, 209)
        Me.cmdNuovo.Name = "cmdNuovo"
        Me.cmdNuovo.Size = New System.Drawing.Size(84, 30)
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
        Me.cmdCerca.Location = New System.Drawing.Point(89, 20)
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
        Me.cmdChiudi.Location = New System.Drawing.Point(89, 548)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.GridIncassi)
        Me.GroupBox5.Location = New System.Drawing.Point(353, -221)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1090, 585)
        Me.GroupBox5.TabIndex = 251
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Elenco Rimesse"
        Me.GroupBox5.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PictureBox6)
        Me.GroupBox6.Controls.Add(Me.txtIDAgeR)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.PictureBox1)
        Me.GroupBox6.Controls.Add(Me.Label51)
        Me.GroupBox6.Controls.Add(Me.txtIDManR)
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        Me.GroupBox6.Controls.Add(Me.txtIDCliR)
        Me.GroupBox6.Controls.Add(Me.cbClienteR)
        Me.GroupBox6.Controls.Add(Me.cbMandanteR)
        Me.GroupBox6.Controls.Add(Me.cbAgenteR)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.ComboBox1)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.txtNumIncR)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.TextBox2)
        Me.GroupBox6.Location = New System.Drawing.Point(11, 14)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1063, 109)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.ErrorImage = CType(resources.GetObject("PictureBox6.ErrorImage"), System.Drawing.Image)
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(907, 69)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(23, 22)
        Me.PictureBox6.TabIndex = 249
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Tag = ""
        '
        'txtIDAgeR
        '
        Me.txtIDAgeR.Enabled = False
        Me.txtIDAgeR.Location = New System.Drawing.Point(635, 68)
        Me.txtIDAgeR.MaxLength = 2
        Me.txtIDAgeR.Name = "txtIDAgeR"
        Me.txtIDAgeR.ReadOnly = True
        Me.txtIDAgeR.Size = New System.Drawing.Size(45, 28)
        Me.txtIDAgeR.TabIndex = 272
        Me.txtIDAgeR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(935, 41)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(93, 20)
        Me.Label50.TabIndex = 184
        Me.Label50.Text = "Stampata"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(910, 39)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox1.TabIndex = 181
        Me.PictureBox1.TabStop = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(928, 16)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(133, 20)
        Me.Label51.TabIndex = 185
        Me.Label51.Text = "Non Stampata"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtIDManR
        '
        Me.txtIDManR.Enabled = False
        Me.txtIDManR.Location = New System.Drawing.Point(635, 13)
        Me.txtIDManR.MaxLength = 2
        Me.txtIDManR.Name = "txtIDManR"
        Me.txtIDManR.ReadOnly = True
        Me.txtIDManR.Size = New System.Drawing.Size(45, 28)
        Me.txtIDManR.TabIndex = 271
        Me.txtIDManR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(907, 13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox2.TabIndex = 182
        Me.PictureBox2.TabStop = False
        '
        'txtIDCliR
        '
        Me.txtIDCliR.Enabled = False
        Me.txtIDCliR.Location = New System.Drawing.Point(635, 41)
        Me.txtIDCliR.MaxLength = 2
        Me.txtIDCliR.Name = "txtIDCliR"
        Me.txtIDCliR.ReadOnly = True
        Me.txtIDCliR.Size = New System.Drawing.Size(45, 28)
        Me.txtIDCliR.TabIndex = 270
        Me.txtIDCliR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbClienteR
        '
        Me.cbClienteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbClienteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbClienteR.BackColor = System.Drawing.SystemColors.Window
        Me.cbClienteR.FormattingEnabled = True
        Me.cbClienteR.ItemHeight = 20
        Me.cbClienteR.Location = New System.Drawing.Point(83, 41)
        Me.cbClienteR.Name = "cbClienteR"
        Me.cbClienteR.Size = New System.Drawing.Size(550, 28)
        Me.cbClienteR.TabIndex = 47
        '
        'cbMandanteR
        '
        Me.cbMandanteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandanteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandanteR.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandanteR.FormattingEnabled = True
        Me.cbMandanteR.ItemHeight = 20
        Me.cbMandanteR.Location = New System.Drawing.Point(83, 13)
        Me.cbMandanteR.Name = "cbMandanteR"
        Me.cbMandanteR.Size = New System.Drawing.Size(550, 28)
        Me.cbMandanteR.TabIndex = 45
        '
        'cbAgenteR
        '
        Me.cbAgenteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgenteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgenteR.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgenteR.FormattingEnabled = True
        Me.cbAgenteR.ItemHeight = 20
        Me.cbAgenteR.Location = New System.Drawing.Point(83, 69)
        Me.cbAgenteR.Name = "cbAgenteR"
        Me.cbAgenteR.Size = New System.Drawing.Size(550, 28)
        Me.cbAgenteR.TabIndex = 48
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(9, 73)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 20)
        Me.Label24.TabIndex = 50
        Me.Label24.Text = "Agente"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"2018", "2019", "2020"})
        Me.ComboBox1.Location = New System.Drawing.Point(789, 68)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(70, 28)
        Me.ComboBox1.TabIndex = 2
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(9, 45)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 20)
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "Cliente"
        '
        'txtNumIncR
        '
        Me.txtNumIncR.Location = New System.Drawing.Point(789, 13)
        Me.txtNumIncR.Name = "txtNumIncR"
        Me.txtNumIncR.Size = New System.Drawing.Size(85, 28)
        Me.txtNumIncR.TabIndex = 0
        Me.txtNumIncR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(9, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(93, 20)
        Me.Label26.TabIndex = 46
        Me.Label26.Text = "Mandante"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(700, 45)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 20)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Data Inc."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(700, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 20)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Num Inc."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(706, 71)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(93, 20)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Anno Inc."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(789, 41)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(85, 28)
        Me.TextBox2.TabIndex = 4
        '
        'GridIncassi
        '
        Me.GridIncassi.AllowUserToAddRows = False
        Me.GridIncassi.AllowUserToDeleteRows = False
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridIncassi.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle36
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIncassi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.GridIncassi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridIncassi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.numinc, Me.Anno, Me.NumRim, Me.DataRim, Me.TotRim, Me.Mandante, Me.Cliente, Me.Agente, Me.stato, Me.statoimg})
        Me.GridIncassi.Location = New System.Drawing.Point(11, 135)
        Me.GridIncassi.Name = "GridIncassi"
        Me.GridIncassi.ReadOnly = True
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle63.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIncassi.RowHeadersDefaultCellStyle = DataGridViewCellStyle63
        Me.GridIncassi.RowHeadersWidth = 20
        Me.GridIncassi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridIncassi.Size = New System.Drawing.Size(1074, 438)
        Me.GridIncassi.TabIndex = 14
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
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.numinc.DefaultCellStyle = DataGridViewCellStyle64
        Me.numinc.HeaderText = "Num.Inc."
        Me.numinc.Name = "numinc"
        Me.numinc.ReadOnly = True
        Me.numinc.Visible = False
        Me.numinc.Width = 70
        '
        'Anno
        '
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Anno.DefaultCellStyle = DataGridViewCellStyle65
        Me.Anno.HeaderText = "Anno"
        Me.Anno.Name = "Anno"
        Me.Anno.ReadOnly = True
        Me.Anno.Width = 50
        '
        'NumRim
        '
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumRim.DefaultCellStyle = DataGridViewCellStyle66
        Me.NumRim.HeaderText = "Num.Rim."
        Me.NumRim.Name = "NumRim"
        Me.NumRim.ReadOnly = True
        Me.NumRim.Width = 70
        '
        'DataRim
        '
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataRim.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataRim.HeaderText = "DataRim."
        Me.DataRim.Name = "DataRim"
        Me.DataRim.ReadOnly = True
        Me.DataRim.Width = 80
        '
        'TotRim
        '
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle68.Format = "N2"
        DataGridViewCellStyle68.NullValue = Nothing
        Me.TotRim.DefaultCellStyle = DataGridViewCellStyle68
        Me.TotRim.HeaderText = "Tot.Rim."
        Me.TotRim.Name = "TotRim"
        Me.TotRim.ReadOnly = True
        '
        'Mandante
        '
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Mandante.DefaultCellStyle = DataGridViewCellStyle69
        Me.Mandante.HeaderText = "Mandante"
        Me.Mandante.Name = "Mandante"
        Me.Mandante.ReadOnly = True
        Me.Mandante.Width = 380
        '
        'Cliente
        '
        DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Cliente.DefaultCellStyle = DataGridViewCellStyle70
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.ReadOnly = True
        Me.Cliente.Width = 270
        '
        'Agente
        '
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Agente.DefaultCellStyle = DataGridViewCellStyle71
        Me.Agente.HeaderText = "Agente"
        Me.Agente.Name = "Agente"
        Me.Agente.ReadOnly = True
        Me.Agente.Visible = False
        Me.Agente.Width = 180
        '
        'stato
        '
        Me.stato.HeaderText = "Stato"
        Me.stato.Name = "stato"
        Me.stato.ReadOnly = True
        Me.stato.Visible = False
        '
        'statoimg
        '
        Me.statoimg.HeaderText = "Stato"
        Me.statoimg.Name = "statoimg"
        Me.statoimg.ReadOnly = True
        Me.statoimg.Width = 50
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.DettIncasso)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Location = New System.Drawing.Point(112, 199)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(951, 170)
        Me.GroupBox8.TabIndex = 252
        Me.GroupBox8.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(11, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(83, 20)
        Me.Label22.TabIndex = 244
        Me.Label22.Text = "Incasso"
        '
        'DettIncasso
        '
        Me.DettIncasso.AllowUserToAddRows = False
        Me.DettIncasso.AllowUserToDeleteRows = False
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettIncasso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.DettIncasso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DettIncasso.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.Importo, Me.DataScadenza, Me.NumAssegno, Me.NumI})
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DettIncasso.DefaultCellStyle = DataGridViewCellStyle39
        Me.DettIncasso.Location = New System.Drawing.Point(13, 18)
        Me.DettIncasso.Name = "DettIncasso"
        Me.DettIncasso.ReadOnly = True
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettIncasso.RowHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.DettIncasso.RowHeadersWidth = 20
        Me.DettIncasso.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DettIncasso.Size = New System.Drawing.Size(920, 141)
        Me.DettIncasso.TabIndex = 240
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn10.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 43
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn11.HeaderText = "Descrizione Incasso"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 415
        '
        'Importo
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.Format = "N2"
        DataGridViewCellStyle43.NullValue = Nothing
        Me.Importo.DefaultCellStyle = DataGridViewCellStyle43
        Me.Importo.HeaderText = "Importo"
        Me.Importo.Name = "Importo"
        Me.Importo.ReadOnly = True
        '
        'DataScadenza
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.Format = "d"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.DataScadenza.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataScadenza.HeaderText = "DataScadenza"
        Me.DataScadenza.Name = "DataScadenza"
        Me.DataScadenza.ReadOnly = True
        Me.DataScadenza.Width = 95
        '
        'NumAssegno
        '
        Me.NumAssegno.HeaderText = "NumAssegno"
        Me.NumAssegno.Name = "NumAssegno"
        Me.NumAssegno.ReadOnly = True
        Me.NumAssegno.Width = 170
        '
        'NumI
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumI.DefaultCellStyle = DataGridViewCellStyle45
        Me.NumI.HeaderText = "N°Inc."
        Me.NumI.Name = "NumI"
        Me.NumI.ReadOnly = True
        Me.NumI.Width = 50
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(223, 1)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 20)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "#"
        '
        'LabelCo
        '
        Me.LabelCo.AutoSize = True
        Me.LabelCo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelCo.Location = New System.Drawing.Point(855, 72)
        Me.LabelCo.Name = "LabelCo"
        Me.LabelCo.Size = New System.Drawing.Size(21, 20)
        Me.LabelCo.TabIndex = 249
        Me.LabelCo.Text = "0"
        Me.LabelCo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(732, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 20)
        Me.Label4.TabIndex = 248
        Me.Label4.Text = "Importo Assegni"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelAs
        '
        Me.LabelAs.AutoSize = True
        Me.LabelAs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelAs.Location = New System.Drawing.Point(855, 51)
        Me.LabelAs.Name = "LabelAs"
        Me.LabelAs.Size = New System.Drawing.Size(21, 20)
        Me.LabelAs.TabIndex = 247
        Me.LabelAs.Text = "0"
        Me.LabelAs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(732, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 20)
        Me.Label7.TabIndex = 246
        Me.Label7.Text = "Totale"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(855, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(21, 20)
        Me.Label16.TabIndex = 245
        Me.Label16.Text = "0"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GridPartite
        '
        Me.GridPartite.AllowUserToAddRows = False
        Me.GridPartite.AllowUserToDeleteRows = False
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridPartite.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle46
        Me.GridPartite.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridPartite.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.Tipo, Me.DataGridViewTextBoxColumn18, Me.DataDoc, Me.ImportoDoc, Me.Acconto, Me.DataScad, Me.AccontoOSaldo, Me.NumIn})
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle47.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle47.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridPartite.DefaultCellStyle = DataGridViewCellStyle47
        Me.GridPartite.Location = New System.Drawing.Point(13, 18)
        Me.GridPartite.Name = "GridPartite"
        Me.GridPartite.ReadOnly = True
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle48.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridPartite.RowHeadersDefaultCellStyle = DataGridViewCellStyle48
        Me.GridPartite.RowHeadersWidth = 20
        Me.GridPartite.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridPartite.Size = New System.Drawing.Size(714, 192)
        Me.GridPartite.TabIndex = 240
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 50
        '
        'Tipo
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Tipo.DefaultCellStyle = DataGridViewCellStyle49
        Me.Tipo.HeaderText = "T"
        Me.Tipo.Name = "Tipo"
        Me.Tipo.ReadOnly = True
        Me.Tipo.Width = 43
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn18.HeaderText = "N°Doc"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 160
        '
        'DataDoc
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataDoc.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataDoc.FillWeight = 80.0!
        Me.DataDoc.HeaderText = "DataDoc"
        Me.DataDoc.Name = "DataDoc"
        Me.DataDoc.ReadOnly = True
        Me.DataDoc.Width = 80
        '
        'ImportoDoc
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle52.Format = "N2"
        DataGridViewCellStyle52.NullValue = Nothing
        Me.ImportoDoc.DefaultCellStyle = DataGridViewCellStyle52
        Me.ImportoDoc.HeaderText = "ImportoDoc"
        Me.ImportoDoc.Name = "ImportoDoc"
        Me.ImportoDoc.ReadOnly = True
        Me.ImportoDoc.Width = 90
        '
        'Acconto
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle53.Format = "N2"
        DataGridViewCellStyle53.NullValue = Nothing
        Me.Acconto.DefaultCellStyle = DataGridViewCellStyle53
        Me.Acconto.HeaderText = "Acconto"
        Me.Acconto.Name = "Acconto"
        Me.Acconto.ReadOnly = True
        '
        'DataScad
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle54.Format = "d"
        DataGridViewCellStyle54.NullValue = Nothing
        Me.DataScad.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataScad.FillWeight = 80.0!
        Me.DataScad.HeaderText = "DataScad"
        Me.DataScad.Name = "DataScad"
        Me.DataScad.ReadOnly = True
        Me.DataScad.Width = 80
        '
        'AccontoOSaldo
        '
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.AccontoOSaldo.DefaultCellStyle = DataGridViewCellStyle55
        Me.AccontoOSaldo.HeaderText = "A o S"
        Me.AccontoOSaldo.Name = "AccontoOSaldo"
        Me.AccontoOSaldo.ReadOnly = True
        Me.AccontoOSaldo.Width = 70
        '
        'NumIn
        '
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumIn.DefaultCellStyle = DataGridViewCellStyle56
        Me.NumIn.HeaderText = "N°Inc."
        Me.NumIn.Name = "NumIn"
        Me.NumIn.ReadOnly = True
        Me.NumIn.Width = 50
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.LabelAl)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LabelCo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.GridPartite)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.LabelAs)
        Me.GroupBox1.Controls.Add(Me.NB)
        Me.GroupBox1.Location = New System.Drawing.Point(112, 370)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1126, 225)
        Me.GroupBox1.TabIndex = 250
        Me.GroupBox1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(735, 109)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(328, 20)
        Me.Label15.TabIndex = 260
        Me.Label15.Text = "_____________________________"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(732, 191)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(176, 20)
        Me.Label28.TabIndex = 259
        Me.Label28.Text = "Totale a pareggio"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(855, 191)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(21, 20)
        Me.Label29.TabIndex = 258
        Me.Label29.Text = "0"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(733, 29)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(328, 20)
        Me.Label21.TabIndex = 257
        Me.Label21.Text = "_____________________________"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(736, 141)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(328, 20)
        Me.Label17.TabIndex = 256
        Me.Label17.Text = "_____________________________"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(732, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(166, 20)
        Me.Label13.TabIndex = 254
        Me.Label13.Text = "Arrotondamento"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(855, 128)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(21, 20)
        Me.Label14.TabIndex = 253
        Me.Label14.Text = "0"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(732, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(141, 20)
        Me.Label8.TabIndex = 252
        Me.Label8.Text = "Importo Altro"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelAl
        '
        Me.LabelAl.AutoSize = True
        Me.LabelAl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelAl.Location = New System.Drawing.Point(855, 93)
        Me.LabelAl.Name = "LabelAl"
        Me.LabelAl.Size = New System.Drawing.Size(21, 20)
        Me.LabelAl.TabIndex = 251
        Me.LabelAl.Text = "0"
        Me.LabelAl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(732, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 20)
        Me.Label2.TabIndex = 250
        Me.Label2.Text = "Importo Contanti"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(11, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 20)
        Me.Label6.TabIndex = 244
        Me.Label6.Text = "Partite Aperte"
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.Location = New System.Drawing.Point(223, 1)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(23, 20)
        Me.NB.TabIndex = 0
        Me.NB.Text = "#"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cmdStampaRimessa2)
        Me.GroupBox7.Controls.Add(Me.cmdStampaRimessa1)
        Me.GroupBox7.Controls.Add(Me.Button1)
        Me.GroupBox7.Controls.Add(Me.cmdStampaRimessa)
        Me.GroupBox7.Controls.Add(Me.cmdEliminaRimessa)
        Me.GroupBox7.Controls.Add(Me.Button4)
        Me.GroupBox7.Controls.Add(Me.cmdSalvaRimessa)
        Me.GroupBox7.Controls.Add(Me.Button6)
        Me.GroupBox7.Controls.Add(Me.Button7)
        Me.GroupBox7.Controls.Add(Me.Button8)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(100, 592)
        Me.GroupBox7.TabIndex = 247
        Me.GroupBox7.TabStop = False
        '
        'cmdStampaRimessa2
        '
        Me.cmdStampaRimessa2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampaRimessa2.Enabled = False
        Me.cmdStampaRimessa2.Image = CType(resources.GetObject("cmdStampaRimessa2.Image"), System.Drawing.Image)
        Me.cmdStampaRimessa2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStampaRimessa2.Location = New System.Drawing.Point(10, 396)
        Me.cmdStampaRimessa2.Name = "cmdStampaRimessa2"
        Me.cmdStampaRimessa2.Size = New System.Drawing.Size(84, 45)
        Me.cmdStampaRimessa2.TabIndex = 246
        Me.cmdStampaRimessa2.Text = "Excel"
        Me.cmdStampaRimessa2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdStampaRimessa2, "Modello Rimessa.xls")
        Me.cmdStampaRimessa2.UseVisualStyleBackColor = False
        '
        'cmdStampaRimessa1
        '
        Me.cmdStampaRimessa1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampaRimessa1.Enabled = False
        Me.cmdStampaRimessa1.Image = CType(resources.GetObject("cmdStampaRimessa1.Image"), System.Drawing.Image)
        Me.cmdStampaRimessa1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStampaRimessa1.Location = New System.Drawing.Point(9, 444)
        Me.cmdStampaRimessa1.Name = "cmdStampaRimessa1"
        Me.cmdStampaRimessa1.Size = New System.Drawing.Size(84, 45)
        Me.cmdStampaRimessa1.TabIndex = 245
        Me.cmdStampaRimessa1.Text = "Excel"
        Me.cmdStampaRimessa1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdStampaRimessa1, "Componi il foglio .xls")
        Me.cmdStampaRimessa1.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Enabled = False
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(10, 312)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 30)
        Me.Button1.TabIndex = 239
        Me.Button1.Text = "Partite"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdStampaRimessa
        '
        Me.cmdStampaRimessa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampaRimessa.Enabled = False
        Me.cmdStampaRimessa.Image = CType(resources.GetObject("cmdStampaRimessa.Image"), System.Drawing.Image)
        Me.cmdStampaRimessa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStampaRimessa.Location = New System.Drawing.Point(9, 492)
        Me.cmdStampaRimessa.Name = "cmdStampaRimessa"
        Me.cmdStampaRimessa.Size = New System.Drawing.Size(84, 45)
        Me.cmdStampaRimessa.TabIndex = 238
        Me.cmdStampaRimessa.Text = "Stampa"
        Me.cmdStampaRimessa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdStampaRimessa, "Stampa in pdf")
        Me.cmdStampaRimessa.UseVisualStyleBackColor = False
        '
        'cmdEliminaRimessa
        '
        Me.cmdEliminaRimessa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdEliminaRimessa.Enabled = False
        Me.cmdEliminaRimessa.Image = CType(resources.GetObject("cmdEliminaRimessa.Image"), System.Drawing.Image)
        Me.cmdEliminaRimessa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEliminaRimessa.Location = New System.Drawing.Point(10, 262)
        Me.cmdEliminaRimessa.Name = "cmdEliminaRimessa"
        Me.cmdEliminaRimessa.Size = New System.Drawing.Size(84, 43)
        Me.cmdEliminaRimessa.TabIndex = 237
        Me.cmdEliminaRimessa.Text = "Elimina"
        Me.cmdEliminaRimessa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdEliminaRimessa.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Enabled = False
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(10, 94)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 30)
        Me.Button4.TabIndex = 236
        Me.Button4.Text = "Modifica"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = False
        '
        'cmdSalvaRimessa
        '
        Me.cmdSalvaRimessa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSalvaRimessa.Enabled = False
        Me.cmdSalvaRimessa.Image = CType(resources.GetObject("cmdSalvaRimessa.Image"), System.Drawing.Image)
        Me.cmdSalvaRimessa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalvaRimessa.Location = New System.Drawing.Point(10, 216)
        Me.cmdSalvaRimessa.Name = "cmdSalvaRimessa"
        Me.cmdSalvaRimessa.Size = New System.Drawing.Size(84, 45)
        Me.cmdSalvaRimessa.TabIndex = 0
        Me.cmdSalvaRimessa.Text = "Salva"
        Me.cmdSalvaRimessa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalvaRimessa.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(10, 172)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(84, 43)
        Me.Button6.TabIndex = 1
        Me.Button6.Text = "Nuovo"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(9, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(84, 30)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "Cerca"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(9, 540)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(84, 45)
        Me.Button8.TabIndex = 233
        Me.Button8.Text = "Chiudi"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(112, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(904, 195)
        Me.TabControl1.TabIndex = 290
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(896, 162)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dati Rimessa"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtProv)
        Me.GroupBox3.Controls.Add(Me.txtCitta)
        Me.GroupBox3.Controls.Add(Me.txtCap)
        Me.GroupBox3.Controls.Add(Me.txtIndirizzoM)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Button9)
        Me.GroupBox3.Controls.Add(Me.AnnoIncasso)
        Me.GroupBox3.Controls.Add(Me.txtNumeroRim)
        Me.GroupBox3.Controls.Add(Me.NumIncasso)
        Me.GroupBox3.Controls.Add(Me.txtDataInc)
        Me.GroupBox3.Controls.Add(Me.txtIDAge)
        Me.GroupBox3.Controls.Add(Me.txtNumeroInc)
        Me.GroupBox3.Controls.Add(Me.txtIDCli)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.cbAgente)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.txtIDRiga)
        Me.GroupBox3.Controls.Add(Me.cbCliente)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.cbMandante)
        Me.GroupBox3.Controls.Add(Me.txtAnnoInc)
        Me.GroupBox3.Controls.Add(Me.txtIDMan)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(880, 160)
        Me.GroupBox3.TabIndex = 313
        Me.GroupBox3.TabStop = False
        '
        'txtProv
        '
        Me.txtProv.BackColor = System.Drawing.SystemColors.Window
        Me.txtProv.Location = New System.Drawing.Point(825, 71)
        Me.txtProv.MaxLength = 250
        Me.txtProv.Multiline = True
        Me.txtProv.Name = "txtProv"
        Me.txtProv.Size = New System.Drawing.Size(49, 21)
        Me.txtProv.TabIndex = 320
        Me.txtProv.TabStop = False
        Me.txtProv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCitta
        '
        Me.txtCitta.BackColor = System.Drawing.SystemColors.Window
        Me.txtCitta.Location = New System.Drawing.Point(736, 71)
        Me.txtCitta.MaxLength = 250
        Me.txtCitta.Multiline = True
        Me.txtCitta.Name = "txtCitta"
        Me.txtCitta.Size = New System.Drawing.Size(83, 21)
        Me.txtCitta.TabIndex = 319
        Me.txtCitta.TabStop = False
        Me.txtCitta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCap
        '
        Me.txtCap.BackColor = System.Drawing.SystemColors.Window
        Me.txtCap.Location = New System.Drawing.Point(736, 42)
        Me.txtCap.MaxLength = 250
        Me.txtCap.Multiline = True
        Me.txtCap.Name = "txtCap"
        Me.txtCap.Size = New System.Drawing.Size(83, 21)
        Me.txtCap.TabIndex = 318
        Me.txtCap.TabStop = False
        Me.txtCap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIndirizzoM
        '
        Me.txtIndirizzoM.BackColor = System.Drawing.SystemColors.Window
        Me.txtIndirizzoM.Location = New System.Drawing.Point(736, 15)
        Me.txtIndirizzoM.MaxLength = 250
        Me.txtIndirizzoM.Multiline = True
        Me.txtIndirizzoM.Name = "txtIndirizzoM"
        Me.txtIndirizzoM.Size = New System.Drawing.Size(138, 21)
        Me.txtIndirizzoM.TabIndex = 317
        Me.txtIndirizzoM.TabStop = False
        Me.txtIndirizzoM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(224, 67)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(140, 24)
        Me.Button2.TabIndex = 316
        Me.Button2.Text = "Visualizza Elenco Incassi"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 20)
        Me.Label1.TabIndex = 300
        Me.Label1.Text = "DATA"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(692, 97)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(89, 24)
        Me.Button9.TabIndex = 311
        Me.Button9.Text = "Reset Elenco"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'AnnoIncasso
        '
        Me.AnnoIncasso.AutoSize = True
        Me.AnnoIncasso.Location = New System.Drawing.Point(689, 147)
        Me.AnnoIncasso.Name = "AnnoIncasso"
        Me.AnnoIncasso.Size = New System.Drawing.Size(119, 20)
        Me.AnnoIncasso.TabIndex = 309
        Me.AnnoIncasso.Text = "AnnoIncasso"
        Me.AnnoIncasso.Visible = False
        '
        'txtNumeroRim
        '
        Me.txtNumeroRim.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumeroRim.Location = New System.Drawing.Point(244, 13)
        Me.txtNumeroRim.MaxLength = 250
        Me.txtNumeroRim.Multiline = True
        Me.txtNumeroRim.Name = "txtNumeroRim"
        Me.txtNumeroRim.Size = New System.Drawing.Size(67, 21)
        Me.txtNumeroRim.TabIndex = 312
        Me.txtNumeroRim.TabStop = False
        Me.txtNumeroRim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumIncasso
        '
        Me.NumIncasso.AutoSize = True
        Me.NumIncasso.Location = New System.Drawing.Point(689, 130)
        Me.NumIncasso.Name = "NumIncasso"
        Me.NumIncasso.Size = New System.Drawing.Size(116, 20)
        Me.NumIncasso.TabIndex = 308
        Me.NumIncasso.Text = "NumIncasso"
        Me.NumIncasso.Visible = False
        '
        'txtDataInc
        '
        Me.txtDataInc.BackColor = System.Drawing.SystemColors.Window
        Me.txtDataInc.Location = New System.Drawing.Point(76, 13)
        Me.txtDataInc.MaxLength = 250
        Me.txtDataInc.Multiline = True
        Me.txtDataInc.Name = "txtDataInc"
        Me.txtDataInc.Size = New System.Drawing.Size(83, 21)
        Me.txtDataInc.TabIndex = 299
        Me.txtDataInc.TabStop = False
        Me.txtDataInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDAge
        '
        Me.txtIDAge.Enabled = False
        Me.txtIDAge.Location = New System.Drawing.Point(630, 124)
        Me.txtIDAge.MaxLength = 2
        Me.txtIDAge.Name = "txtIDAge"
        Me.txtIDAge.ReadOnly = True
        Me.txtIDAge.Size = New System.Drawing.Size(45, 28)
        Me.txtIDAge.TabIndex = 296
        Me.txtIDAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumeroInc
        '
        Me.txtNumeroInc.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumeroInc.Location = New System.Drawing.Point(632, 13)
        Me.txtNumeroInc.MaxLength = 250
        Me.txtNumeroInc.Multiline = True
        Me.txtNumeroInc.Name = "txtNumeroInc"
        Me.txtNumeroInc.Size = New System.Drawing.Size(45, 21)
        Me.txtNumeroInc.TabIndex = 297
        Me.txtNumeroInc.TabStop = False
        Me.txtNumeroInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDCli
        '
        Me.txtIDCli.Enabled = False
        Me.txtIDCli.Location = New System.Drawing.Point(630, 95)
        Me.txtIDCli.MaxLength = 2
        Me.txtIDCli.Name = "txtIDCli"
        Me.txtIDCli.ReadOnly = True
        Me.txtIDCli.Size = New System.Drawing.Size(45, 28)
        Me.txtIDCli.TabIndex = 294
        Me.txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(78, 68)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(140, 24)
        Me.Button5.TabIndex = 310
        Me.Button5.Text = "Carica Elenco Incassi"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'cbAgente
        '
        Me.cbAgente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgente.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgente.FormattingEnabled = True
        Me.cbAgente.ItemHeight = 20
        Me.cbAgente.Location = New System.Drawing.Point(76, 124)
        Me.cbAgente.Name = "cbAgente"
        Me.cbAgente.Size = New System.Drawing.Size(550, 28)
        Me.cbAgente.TabIndex = 291
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(6, 44)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(93, 20)
        Me.Label47.TabIndex = 306
        Me.Label47.Text = "Mandante"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(17, 127)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(70, 20)
        Me.Label44.TabIndex = 295
        Me.Label44.Text = "Agente"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(182, 17)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(84, 20)
        Me.Label40.TabIndex = 298
        Me.Label40.Text = "NUMERO"
        '
        'txtIDRiga
        '
        Me.txtIDRiga.Enabled = False
        Me.txtIDRiga.Location = New System.Drawing.Point(431, 13)
        Me.txtIDRiga.MaxLength = 100
        Me.txtIDRiga.Name = "txtIDRiga"
        Me.txtIDRiga.Size = New System.Drawing.Size(45, 28)
        Me.txtIDRiga.TabIndex = 292
        Me.txtIDRiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 20
        Me.cbCliente.Location = New System.Drawing.Point(76, 95)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(550, 28)
        Me.cbCliente.TabIndex = 290
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(17, 99)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 20)
        Me.Label46.TabIndex = 293
        Me.Label46.Text = "Cliente"
        '
        'cbMandante
        '
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.ItemHeight = 20
        Me.cbMandante.Location = New System.Drawing.Point(78, 41)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(550, 28)
        Me.cbMandante.TabIndex = 305
        '
        'txtAnnoInc
        '
        Me.txtAnnoInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAnnoInc.Location = New System.Drawing.Point(313, 13)
        Me.txtAnnoInc.MaxLength = 250
        Me.txtAnnoInc.Multiline = True
        Me.txtAnnoInc.Name = "txtAnnoInc"
        Me.txtAnnoInc.Size = New System.Drawing.Size(42, 21)
        Me.txtAnnoInc.TabIndex = 301
        Me.txtAnnoInc.TabStop = False
        Me.txtAnnoInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDMan
        '
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Location = New System.Drawing.Point(632, 41)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.ReadOnly = True
        Me.txtIDMan.Size = New System.Drawing.Size(45, 28)
        Me.txtIDMan.TabIndex = 307
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Location = New System.Drawing.Point(360, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 20)
        Me.Label10.TabIndex = 302
        Me.Label10.Text = "IDRigaPart"
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(557, 13)
        Me.TextBox1.MaxLength = 100
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(45, 28)
        Me.TextBox1.TabIndex = 303
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Enabled = False
        Me.Label20.Location = New System.Drawing.Point(486, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(102, 20)
        Me.Label20.TabIndex = 304
        Me.Label20.Text = "IDRigaPart"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage2.Controls.Add(Me.DataGridView1)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.lblTotaleIncasso)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(896, 162)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Elenco Incassi"
        Me.TabPage2.ToolTipText = "Incassi trovati non ancora inviati"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle57.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn8})
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle58.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle58.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridView1.Location = New System.Drawing.Point(12, 30)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle59.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(872, 128)
        Me.DataGridView1.TabIndex = 255
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 30
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn2.HeaderText = "Num.Inc."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Anno"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 40
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle61.Format = "d"
        DataGridViewCellStyle61.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn4.HeaderText = "DataInc."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle62.Format = "N2"
        DataGridViewCellStyle62.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tot.Inc."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle72
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 170
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle73
        Me.DataGridViewTextBoxColumn6.HeaderText = "Mandante"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 160
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle74
        Me.DataGridViewTextBoxColumn8.HeaderText = "Agente"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 160
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(149, 20)
        Me.Label12.TabIndex = 254
        Me.Label12.Text = "Totale Incasso"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotaleIncasso
        '
        Me.lblTotaleIncasso.AutoSize = True
        Me.lblTotaleIncasso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotaleIncasso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotaleIncasso.Location = New System.Drawing.Point(229, 12)
        Me.lblTotaleIncasso.Name = "lblTotaleIncasso"
        Me.lblTotaleIncasso.Size = New System.Drawing.Size(21, 20)
        Me.lblTotaleIncasso.TabIndex = 253
        Me.lblTotaleIncasso.Text = "0"
        Me.lblTotaleIncasso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(574, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 20)
        Me.Label9.TabIndex = 252
        Me.Label9.Text = "#"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(1019, 59)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(50, 84)
        Me.ListBox1.TabIndex = 314
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(1016, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(233, 20)
        Me.Label3.TabIndex = 315
        Me.Label3.Text = "INCASSI DELLA RIMESSA"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 20
        Me.ListBox2.Location = New System.Drawing.Point(1071, 59)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(50, 84)
        Me.ListBox2.TabIndex = 316
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.ItemHeight = 20
        Me.ListBox3.Location = New System.Drawing.Point(1124, 59)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(50, 84)
        Me.ListBox3.TabIndex = 317
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(1037, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 20)
        Me.Label5.TabIndex = 318
        Me.Label5.Text = "N°"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(1079, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 20)
        Me.Label11.TabIndex = 319
        Me.Label11.Text = "Cli"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(1124, 39)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(42, 20)
        Me.Label30.TabIndex = 320
        Me.Label30.Text = "Age"
        '
        'frmRimesse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 606)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRimesse"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emissione Rimesse"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridIncassi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.DettIncasso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPartite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Class frmClienti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClienti))
        Me.GridOperatori = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ragsoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Indirizzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipologia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Citta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codfis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefono1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scontistica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortoFranco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Agente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.username = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.password = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmailPec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtNazioneR = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cbAnnoR = New System.Windows.Forms.ComboBox()
        Me.NB = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cbCanaleR = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cbCategoriaR = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cbMandantiR = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cbAgentiR = New System.Windows.Forms.ComboBox()
        Me.cbZonaR = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtCerca5 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtCerca4 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtCerca3 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtCerca2 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtCerca = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtCerca1 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Cliente = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtInterlocutore2 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtCU = New System.Windows.Forms.TextBox()
        Me.cbZona = New System.Windows.Forms.ComboBox()
        Me.cbCanale = New System.Windows.Forms.ComboBox()
        Me.cbCategoria = New System.Windows.Forms.ComboBox()
        Me.txtIDCliente = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtDataFine = New System.Windows.Forms.TextBox()
        Me.txtDataInizio = New System.Windows.Forms.TextBox()
        Me.txtNoteInterne = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtDataC = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.txtDataI = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtIban = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtCciaa = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtNaz1 = New System.Windows.Forms.TextBox()
        Me.txtInterlocutore = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtSitoInternet = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtMaxFido = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtParIva = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCodFis = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtEmailPec = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCellulare = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTelefono2 = New System.Windows.Forms.TextBox()
        Me.txtTelefono1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtProv = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCitta = New System.Windows.Forms.TextBox()
        Me.txtCap = New System.Windows.Forms.TextBox()
        Me.txtIndirizzo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNaz = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRagSoc = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbCompetenza = New System.Windows.Forms.ComboBox()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdStampaWeb = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.cmdOttimizza = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Trasporti = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.pgSending = New System.Windows.Forms.ProgressBar()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ButtonOrdini = New System.Windows.Forms.Button()
        Me.sbStatus = New System.Windows.Forms.Label()
        Me.ButtonFatture = New System.Windows.Forms.Button()
        Me.ButtonPreventivi = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdBudget = New System.Windows.Forms.Button()
        Me.cmdPrezziParticolari = New System.Windows.Forms.Button()
        Me.cmdPrezziNetti = New System.Windows.Forms.Button()
        Me.Destinazioni = New System.Windows.Forms.Button()
        Me.SchedeMandCli = New System.Windows.Forms.Button()
        Me.cmdGiri = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button133 = New System.Windows.Forms.Button()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdBudgetStep = New System.Windows.Forms.Button()
        CType(Me.GridOperatori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Cliente.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridOperatori
        '
        Me.GridOperatori.AllowUserToAddRows = False
        Me.GridOperatori.AllowUserToDeleteRows = False
        Me.GridOperatori.AllowUserToResizeRows = False
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridOperatori.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOperatori.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridOperatori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridOperatori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.ragsoc, Me.Indirizzo, Me.Tipologia, Me.Citta, Me.Column1, Me.ParIva, Me.Codfis, Me.Telefono1, Me.Column2, Me.Email, Me.Categoria, Me.Pagamento, Me.Scontistica, Me.PortoFranco, Me.Agente, Me.username, Me.password, Me.EmailPec, Me.CU})
        Me.GridOperatori.Location = New System.Drawing.Point(7, 119)
        Me.GridOperatori.Name = "GridOperatori"
        Me.GridOperatori.ReadOnly = True
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOperatori.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridOperatori.RowHeadersVisible = False
        Me.GridOperatori.RowHeadersWidth = 5
        Me.GridOperatori.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridOperatori.Size = New System.Drawing.Size(1070, 462)
        Me.GridOperatori.TabIndex = 12
        '
        'ID
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.Format = "N0"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.ID.DefaultCellStyle = DataGridViewCellStyle20
        Me.ID.HeaderText = "Cod"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 40
        '
        'ragsoc
        '
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ragsoc.DefaultCellStyle = DataGridViewCellStyle21
        Me.ragsoc.HeaderText = "Ragione Sociale"
        Me.ragsoc.Name = "ragsoc"
        Me.ragsoc.ReadOnly = True
        Me.ragsoc.Width = 305
        '
        'Indirizzo
        '
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Indirizzo.DefaultCellStyle = DataGridViewCellStyle22
        Me.Indirizzo.HeaderText = "Indirizzo"
        Me.Indirizzo.Name = "Indirizzo"
        Me.Indirizzo.ReadOnly = True
        Me.Indirizzo.Width = 200
        '
        'Tipologia
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Tipologia.DefaultCellStyle = DataGridViewCellStyle23
        Me.Tipologia.HeaderText = "Cap"
        Me.Tipologia.Name = "Tipologia"
        Me.Tipologia.ReadOnly = True
        Me.Tipologia.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tipologia.Width = 50
        '
        'Citta
        '
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Citta.DefaultCellStyle = DataGridViewCellStyle24
        Me.Citta.HeaderText = "Città"
        Me.Citta.Name = "Citta"
        Me.Citta.ReadOnly = True
        Me.Citta.Width = 200
        '
        'Column1
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle25
        Me.Column1.HeaderText = "Pr."
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 50
        '
        'ParIva
        '
        Me.ParIva.HeaderText = "PartitaIva"
        Me.ParIva.Name = "ParIva"
        Me.ParIva.ReadOnly = True
        '
        'Codfis
        '
        Me.Codfis.HeaderText = "CodiceFiscale"
        Me.Codfis.Name = "Codfis"
        Me.Codfis.ReadOnly = True
        Me.Codfis.Width = 140
        '
        'Telefono1
        '
        Me.Telefono1.HeaderText = "Telefono"
        Me.Telefono1.Name = "Telefono1"
        Me.Telefono1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Cellulare"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Email
        '
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Email.DefaultCellStyle = DataGridViewCellStyle26
        Me.Email.HeaderText = "Email"
        Me.Email.Name = "Email"
        Me.Email.ReadOnly = True
        Me.Email.Width = 150
        '
        'Categoria
        '
        Me.Categoria.HeaderText = "Categoria"
        Me.Categoria.Name = "Categoria"
        Me.Categoria.ReadOnly = True
        '
        'Pagamento
        '
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Pagamento.DefaultCellStyle = DataGridViewCellStyle27
        Me.Pagamento.HeaderText = "Pagamento"
        Me.Pagamento.Name = "Pagamento"
        Me.Pagamento.ReadOnly = True
        '
        'Scontistica
        '
        Me.Scontistica.HeaderText = "Scontistica"
        Me.Scontistica.Name = "Scontistica"
        Me.Scontistica.ReadOnly = True
        '
        'PortoFranco
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PortoFranco.DefaultCellStyle = DataGridViewCellStyle28
        Me.PortoFranco.HeaderText = "PortoF."
        Me.PortoFranco.Name = "PortoFranco"
        Me.PortoFranco.ReadOnly = True
        Me.PortoFranco.Width = 50
        '
        'Agente
        '
        Me.Agente.HeaderText = "Agente"
        Me.Agente.Name = "Agente"
        Me.Agente.ReadOnly = True
        Me.Agente.Visible = False
        '
        'username
        '
        Me.username.HeaderText = "username"
        Me.username.Name = "username"
        Me.username.ReadOnly = True
        Me.username.Visible = False
        '
        'password
        '
        Me.password.HeaderText = "password"
        Me.password.Name = "password"
        Me.password.ReadOnly = True
        Me.password.Visible = False
        '
        'EmailPec
        '
        Me.EmailPec.HeaderText = "EmailPec"
        Me.EmailPec.Name = "EmailPec"
        Me.EmailPec.ReadOnly = True
        '
        'CU
        '
        Me.CU.HeaderText = "CU"
        Me.CU.Name = "CU"
        Me.CU.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.GridOperatori)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 63)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1090, 590)
        Me.GroupBox2.TabIndex = 35
        Me.GroupBox2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Olive
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Location = New System.Drawing.Point(962, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(104, 34)
        Me.Panel1.TabIndex = 231
        Me.Panel1.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(46, 9)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(15, 13)
        Me.Label42.TabIndex = 233
        Me.Label42.Text = "/"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(11, 9)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(15, 13)
        Me.Label40.TabIndex = 231
        Me.Label40.Text = "0"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(61, 9)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(15, 13)
        Me.Label41.TabIndex = 232
        Me.Label41.Text = "0"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.txtNazioneR)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.cbAnnoR)
        Me.GroupBox3.Controls.Add(Me.NB)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.cbCanaleR)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.cbCategoriaR)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.cbMandantiR)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.cbAgentiR)
        Me.GroupBox3.Controls.Add(Me.cbZonaR)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.txtCerca5)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.txtCerca4)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.txtCerca3)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.txtCerca2)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.txtCerca)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.txtCerca1)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1077, 101)
        Me.GroupBox3.TabIndex = 159
        Me.GroupBox3.TabStop = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(1013, 12)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(52, 13)
        Me.Label55.TabIndex = 242
        Me.Label55.Text = "Nazione"
        '
        'txtNazioneR
        '
        Me.txtNazioneR.Location = New System.Drawing.Point(1016, 29)
        Me.txtNazioneR.MaxLength = 2
        Me.txtNazioneR.Name = "txtNazioneR"
        Me.txtNazioneR.Size = New System.Drawing.Size(53, 20)
        Me.txtNazioneR.TabIndex = 240
        Me.txtNazioneR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(1015, 53)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(36, 13)
        Me.Label46.TabIndex = 239
        Me.Label46.Text = "Anno"
        '
        'cbAnnoR
        '
        Me.cbAnnoR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAnnoR.FormattingEnabled = True
        Me.cbAnnoR.Items.AddRange(New Object() {"2018", "2019", "2020", "2021", "2022", "2023"})
        Me.cbAnnoR.Location = New System.Drawing.Point(1012, 68)
        Me.cbAnnoR.Name = "cbAnnoR"
        Me.cbAnnoR.Size = New System.Drawing.Size(57, 21)
        Me.cbAnnoR.TabIndex = 238
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Location = New System.Drawing.Point(137, 0)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(95, 15)
        Me.NB.TabIndex = 183
        Me.NB.Text = "Numero Clienti: "
        Me.NB.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(797, 13)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(116, 13)
        Me.Label38.TabIndex = 182
        Me.Label38.Text = "Canale Distributivo"
        '
        'cbCanaleR
        '
        Me.cbCanaleR.FormattingEnabled = True
        Me.cbCanaleR.Location = New System.Drawing.Point(794, 29)
        Me.cbCanaleR.Name = "cbCanaleR"
        Me.cbCanaleR.Size = New System.Drawing.Size(220, 20)
        Me.cbCanaleR.TabIndex = 181
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(792, 53)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(107, 13)
        Me.Label26.TabIndex = 179
        Me.Label26.Text = "Categoria Cliente"
        '
        'cbCategoriaR
        '
        Me.cbCategoriaR.FormattingEnabled = True
        Me.cbCategoriaR.Location = New System.Drawing.Point(791, 69)
        Me.cbCategoriaR.Name = "cbCategoriaR"
        Me.cbCategoriaR.Size = New System.Drawing.Size(220, 20)
        Me.cbCategoriaR.TabIndex = 178
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(544, 53)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(62, 13)
        Me.Label47.TabIndex = 170
        Me.Label47.Text = "Mandante"
        '
        'cbMandantiR
        '
        Me.cbMandantiR.FormattingEnabled = True
        Me.cbMandantiR.Location = New System.Drawing.Point(540, 69)
        Me.cbMandantiR.Name = "cbMandantiR"
        Me.cbMandantiR.Size = New System.Drawing.Size(250, 20)
        Me.cbMandantiR.TabIndex = 168
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(544, 13)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(47, 13)
        Me.Label37.TabIndex = 167
        Me.Label37.Text = "Agente"
        '
        'cbAgentiR
        '
        Me.cbAgentiR.FormattingEnabled = True
        Me.cbAgentiR.Location = New System.Drawing.Point(543, 29)
        Me.cbAgentiR.Name = "cbAgentiR"
        Me.cbAgentiR.Size = New System.Drawing.Size(250, 20)
        Me.cbAgentiR.TabIndex = 166
        '
        'cbZonaR
        '
        Me.cbZonaR.BackColor = System.Drawing.SystemColors.Info
        Me.cbZonaR.FormattingEnabled = True
        Me.cbZonaR.Location = New System.Drawing.Point(306, 69)
        Me.cbZonaR.Name = "cbZonaR"
        Me.cbZonaR.Size = New System.Drawing.Size(233, 20)
        Me.cbZonaR.TabIndex = 162
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(313, 53)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(36, 13)
        Me.Label35.TabIndex = 163
        Me.Label35.Text = "Zona"
        '
        'txtCerca5
        '
        Me.txtCerca5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCerca5.Location = New System.Drawing.Point(258, 69)
        Me.txtCerca5.MaxLength = 2
        Me.txtCerca5.Name = "txtCerca5"
        Me.txtCerca5.Size = New System.Drawing.Size(47, 20)
        Me.txtCerca5.TabIndex = 84
        Me.txtCerca5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(266, 53)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(36, 13)
        Me.Label34.TabIndex = 86
        Me.Label34.Text = "Prov."
        '
        'txtCerca4
        '
        Me.txtCerca4.Location = New System.Drawing.Point(69, 69)
        Me.txtCerca4.MaxLength = 20
        Me.txtCerca4.Name = "txtCerca4"
        Me.txtCerca4.Size = New System.Drawing.Size(188, 20)
        Me.txtCerca4.TabIndex = 83
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(67, 53)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 13)
        Me.Label33.TabIndex = 84
        Me.Label33.Text = "Città"
        '
        'txtCerca3
        '
        Me.txtCerca3.Location = New System.Drawing.Point(8, 69)
        Me.txtCerca3.MaxLength = 5
        Me.txtCerca3.Name = "txtCerca3"
        Me.txtCerca3.Size = New System.Drawing.Size(60, 20)
        Me.txtCerca3.TabIndex = 82
        Me.txtCerca3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(9, 53)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(30, 13)
        Me.Label32.TabIndex = 82
        Me.Label32.Text = "Cap"
        '
        'txtCerca2
        '
        Me.txtCerca2.Location = New System.Drawing.Point(489, 29)
        Me.txtCerca2.MaxLength = 5
        Me.txtCerca2.Name = "txtCerca2"
        Me.txtCerca2.Size = New System.Drawing.Size(53, 20)
        Me.txtCerca2.TabIndex = 81
        Me.txtCerca2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(485, 13)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(46, 13)
        Me.Label31.TabIndex = 80
        Me.Label31.Text = "Codice"
        '
        'txtCerca
        '
        Me.txtCerca.Location = New System.Drawing.Point(8, 29)
        Me.txtCerca.Name = "txtCerca"
        Me.txtCerca.Size = New System.Drawing.Size(300, 20)
        Me.txtCerca.TabIndex = 79
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(311, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 13)
        Me.Label24.TabIndex = 77
        Me.Label24.Text = "Partita Iva"
        '
        'txtCerca1
        '
        Me.txtCerca1.Location = New System.Drawing.Point(309, 29)
        Me.txtCerca1.Name = "txtCerca1"
        Me.txtCerca1.Size = New System.Drawing.Size(178, 20)
        Me.txtCerca1.TabIndex = 80
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(9, 13)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(98, 13)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Ragione Sociale"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Ricerca per ... "
        '
        'Cliente
        '
        Me.Cliente.Controls.Add(Me.GroupBox8)
        Me.Cliente.Controls.Add(Me.Label45)
        Me.Cliente.Controls.Add(Me.txtInterlocutore2)
        Me.Cliente.Controls.Add(Me.Label39)
        Me.Cliente.Controls.Add(Me.Label36)
        Me.Cliente.Controls.Add(Me.Label30)
        Me.Cliente.Controls.Add(Me.txtCU)
        Me.Cliente.Controls.Add(Me.cbZona)
        Me.Cliente.Controls.Add(Me.cbCanale)
        Me.Cliente.Controls.Add(Me.cbCategoria)
        Me.Cliente.Controls.Add(Me.txtIDCliente)
        Me.Cliente.Controls.Add(Me.Label29)
        Me.Cliente.Controls.Add(Me.txtDataFine)
        Me.Cliente.Controls.Add(Me.txtDataInizio)
        Me.Cliente.Controls.Add(Me.txtNoteInterne)
        Me.Cliente.Controls.Add(Me.GroupBox4)
        Me.Cliente.Controls.Add(Me.txtIban)
        Me.Cliente.Controls.Add(Me.Label22)
        Me.Cliente.Controls.Add(Me.txtCciaa)
        Me.Cliente.Controls.Add(Me.Label25)
        Me.Cliente.Controls.Add(Me.txtNaz1)
        Me.Cliente.Controls.Add(Me.txtInterlocutore)
        Me.Cliente.Controls.Add(Me.Label21)
        Me.Cliente.Controls.Add(Me.txtSitoInternet)
        Me.Cliente.Controls.Add(Me.Label20)
        Me.Cliente.Controls.Add(Me.Label19)
        Me.Cliente.Controls.Add(Me.txtMaxFido)
        Me.Cliente.Controls.Add(Me.Label18)
        Me.Cliente.Controls.Add(Me.Label17)
        Me.Cliente.Controls.Add(Me.Label16)
        Me.Cliente.Controls.Add(Me.txtParIva)
        Me.Cliente.Controls.Add(Me.Label15)
        Me.Cliente.Controls.Add(Me.txtCodFis)
        Me.Cliente.Controls.Add(Me.Label14)
        Me.Cliente.Controls.Add(Me.Label13)
        Me.Cliente.Controls.Add(Me.txtEmailPec)
        Me.Cliente.Controls.Add(Me.Label11)
        Me.Cliente.Controls.Add(Me.txtNote)
        Me.Cliente.Controls.Add(Me.Label10)
        Me.Cliente.Controls.Add(Me.txtEmail)
        Me.Cliente.Controls.Add(Me.Label9)
        Me.Cliente.Controls.Add(Me.txtCellulare)
        Me.Cliente.Controls.Add(Me.Label8)
        Me.Cliente.Controls.Add(Me.txtTelefono2)
        Me.Cliente.Controls.Add(Me.txtTelefono1)
        Me.Cliente.Controls.Add(Me.Label7)
        Me.Cliente.Controls.Add(Me.Label6)
        Me.Cliente.Controls.Add(Me.txtProv)
        Me.Cliente.Controls.Add(Me.Label5)
        Me.Cliente.Controls.Add(Me.Label4)
        Me.Cliente.Controls.Add(Me.txtCitta)
        Me.Cliente.Controls.Add(Me.txtCap)
        Me.Cliente.Controls.Add(Me.txtIndirizzo)
        Me.Cliente.Controls.Add(Me.Label3)
        Me.Cliente.Controls.Add(Me.txtNaz)
        Me.Cliente.Controls.Add(Me.Label2)
        Me.Cliente.Controls.Add(Me.txtRagSoc)
        Me.Cliente.Controls.Add(Me.Label1)
        Me.Cliente.Location = New System.Drawing.Point(99, 3)
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Size = New System.Drawing.Size(832, 590)
        Me.Cliente.TabIndex = 36
        Me.Cliente.TabStop = False
        Me.Cliente.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.PictureBox3)
        Me.GroupBox8.Controls.Add(Me.Label54)
        Me.GroupBox8.Controls.Add(Me.Label53)
        Me.GroupBox8.Controls.Add(Me.txtPassword)
        Me.GroupBox8.Controls.Add(Me.PictureBox2)
        Me.GroupBox8.Controls.Add(Me.PictureBox1)
        Me.GroupBox8.Controls.Add(Me.Label51)
        Me.GroupBox8.Controls.Add(Me.Label50)
        Me.GroupBox8.Controls.Add(Me.txtUsername)
        Me.GroupBox8.Controls.Add(Me.Label49)
        Me.GroupBox8.Location = New System.Drawing.Point(277, 483)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(345, 100)
        Me.GroupBox8.TabIndex = 177
        Me.GroupBox8.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(309, 61)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 28)
        Me.PictureBox3.TabIndex = 250
        Me.PictureBox3.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox3, "Invia Username e Password automaticamente al Cliente")
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(199, 67)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(48, 13)
        Me.Label54.TabIndex = 249
        Me.Label54.Text = "(6 car.)"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(199, 36)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(48, 13)
        Me.Label53.TabIndex = 248
        Me.Label53.Text = "(8 car.)"
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(89, 61)
        Me.txtPassword.MaxLength = 6
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(107, 24)
        Me.txtPassword.TabIndex = 247
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(260, 61)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox2.TabIndex = 246
        Me.PictureBox2.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox2, "Refresh Username e Password ")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(260, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox1.TabIndex = 245
        Me.PictureBox1.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox1, "Genera Username e Password automaticamente")
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(7, 63)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(61, 13)
        Me.Label51.TabIndex = 243
        Me.Label51.Text = "password"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(7, 33)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(64, 13)
        Me.Label50.TabIndex = 242
        Me.Label50.Text = "username"
        '
        'txtUsername
        '
        Me.txtUsername.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsername.Location = New System.Drawing.Point(90, 30)
        Me.txtUsername.MaxLength = 8
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(106, 24)
        Me.txtUsername.TabIndex = 240
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Green
        Me.Label49.Location = New System.Drawing.Point(6, -2)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(35, 13)
        Me.Label49.TabIndex = 239
        Me.Label49.Text = "WEB"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(16, 403)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(79, 13)
        Me.Label45.TabIndex = 175
        Me.Label45.Text = "Note Interne"
        '
        'txtInterlocutore2
        '
        Me.txtInterlocutore2.Location = New System.Drawing.Point(375, 299)
        Me.txtInterlocutore2.MaxLength = 250
        Me.txtInterlocutore2.Name = "txtInterlocutore2"
        Me.txtInterlocutore2.Size = New System.Drawing.Size(448, 20)
        Me.txtInterlocutore2.TabIndex = 23
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(377, 283)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(171, 13)
        Me.Label39.TabIndex = 174
        Me.Label39.Text = "Interlocutore Amministrativo"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(740, 238)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(67, 13)
        Me.Label36.TabIndex = 171
        Me.Label36.Text = "Codice CU"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(624, 495)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(199, 13)
        Me.Label30.TabIndex = 79
        Me.Label30.Text = "Data Inizio Rapporto/Inserimento"
        '
        'txtCU
        '
        Me.txtCU.Location = New System.Drawing.Point(742, 254)
        Me.txtCU.MaxLength = 7
        Me.txtCU.Name = "txtCU"
        Me.txtCU.Size = New System.Drawing.Size(85, 20)
        Me.txtCU.TabIndex = 21
        Me.txtCU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbZona
        '
        Me.cbZona.BackColor = System.Drawing.SystemColors.Info
        Me.cbZona.FormattingEnabled = True
        Me.cbZona.Location = New System.Drawing.Point(15, 255)
        Me.cbZona.Name = "cbZona"
        Me.cbZona.Size = New System.Drawing.Size(280, 20)
        Me.cbZona.TabIndex = 18
        '
        'cbCanale
        '
        Me.cbCanale.BackColor = System.Drawing.SystemColors.Info
        Me.cbCanale.FormattingEnabled = True
        Me.cbCanale.Location = New System.Drawing.Point(516, 213)
        Me.cbCanale.Name = "cbCanale"
        Me.cbCanale.Size = New System.Drawing.Size(310, 20)
        Me.cbCanale.TabIndex = 17
        '
        'cbCategoria
        '
        Me.cbCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.cbCategoria.FormattingEnabled = True
        Me.cbCategoria.Location = New System.Drawing.Point(194, 213)
        Me.cbCategoria.Name = "cbCategoria"
        Me.cbCategoria.Size = New System.Drawing.Size(310, 20)
        Me.cbCategoria.TabIndex = 16
        '
        'txtIDCliente
        '
        Me.txtIDCliente.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDCliente.Enabled = False
        Me.txtIDCliente.Location = New System.Drawing.Point(725, 33)
        Me.txtIDCliente.MaxLength = 20
        Me.txtIDCliente.Name = "txtIDCliente"
        Me.txtIDCliente.Size = New System.Drawing.Size(54, 20)
        Me.txtIDCliente.TabIndex = 160
        Me.txtIDCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(658, 540)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(117, 13)
        Me.Label29.TabIndex = 80
        Me.Label29.Text = "Data Fine Rapporto"
        '
        'txtDataFine
        '
        Me.txtDataFine.BackColor = System.Drawing.Color.White
        Me.txtDataFine.Location = New System.Drawing.Point(657, 557)
        Me.txtDataFine.MaxLength = 10
        Me.txtDataFine.Name = "txtDataFine"
        Me.txtDataFine.Size = New System.Drawing.Size(146, 20)
        Me.txtDataFine.TabIndex = 25
        Me.txtDataFine.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataInizio
        '
        Me.txtDataInizio.Location = New System.Drawing.Point(657, 514)
        Me.txtDataInizio.MaxLength = 10
        Me.txtDataInizio.Name = "txtDataInizio"
        Me.txtDataInizio.Size = New System.Drawing.Size(146, 20)
        Me.txtDataInizio.TabIndex = 24
        Me.txtDataInizio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNoteInterne
        '
        Me.txtNoteInterne.Location = New System.Drawing.Point(15, 420)
        Me.txtNoteInterne.MaxLength = 250
        Me.txtNoteInterne.Multiline = True
        Me.txtNoteInterne.Name = "txtNoteInterne"
        Me.txtNoteInterne.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteInterne.Size = New System.Drawing.Size(808, 59)
        Me.txtNoteInterne.TabIndex = 25
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.txtDataC)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Controls.Add(Me.txtDataI)
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 483)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(261, 100)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(6, 63)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(63, 13)
        Me.Label52.TabIndex = 246
        Me.Label52.Text = "Consenso"
        '
        'txtDataC
        '
        Me.txtDataC.Location = New System.Drawing.Point(166, 60)
        Me.txtDataC.MaxLength = 20
        Me.txtDataC.Name = "txtDataC"
        Me.txtDataC.Size = New System.Drawing.Size(83, 20)
        Me.txtDataC.TabIndex = 242
        Me.txtDataC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(116, 63)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 13)
        Me.Label28.TabIndex = 244
        Me.Label28.Text = "Data"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 33)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(74, 13)
        Me.Label48.TabIndex = 245
        Me.Label48.Text = "Informativa"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(99, 63)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 241
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'txtDataI
        '
        Me.txtDataI.Location = New System.Drawing.Point(166, 30)
        Me.txtDataI.MaxLength = 20
        Me.txtDataI.Name = "txtDataI"
        Me.txtDataI.Size = New System.Drawing.Size(83, 20)
        Me.txtDataI.TabIndex = 240
        Me.txtDataI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(99, 33)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 239
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(117, 33)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(34, 13)
        Me.Label27.TabIndex = 243
        Me.Label27.Text = "Data"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(7, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(56, 13)
        Me.Label43.TabIndex = 238
        Me.Label43.Text = "Privacy"
        '
        'txtIban
        '
        Me.txtIban.Location = New System.Drawing.Point(474, 255)
        Me.txtIban.MaxLength = 27
        Me.txtIban.Name = "txtIban"
        Me.txtIban.Size = New System.Drawing.Size(265, 20)
        Me.txtIban.TabIndex = 20
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(472, 238)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 74
        Me.Label22.Text = "IBAN"
        '
        'txtCciaa
        '
        Me.txtCciaa.Location = New System.Drawing.Point(15, 214)
        Me.txtCciaa.MaxLength = 20
        Me.txtCciaa.Name = "txtCciaa"
        Me.txtCciaa.Size = New System.Drawing.Size(174, 20)
        Me.txtCciaa.TabIndex = 15
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(13, 196)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 13)
        Me.Label25.TabIndex = 72
        Me.Label25.Text = "CC.IAA"
        '
        'txtNaz1
        '
        Me.txtNaz1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNaz1.Location = New System.Drawing.Point(194, 168)
        Me.txtNaz1.MaxLength = 2
        Me.txtNaz1.Name = "txtNaz1"
        Me.txtNaz1.Size = New System.Drawing.Size(31, 20)
        Me.txtNaz1.TabIndex = 11
        Me.txtNaz1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInterlocutore
        '
        Me.txtInterlocutore.Location = New System.Drawing.Point(16, 299)
        Me.txtInterlocutore.MaxLength = 50
        Me.txtInterlocutore.Name = "txtInterlocutore"
        Me.txtInterlocutore.Size = New System.Drawing.Size(351, 20)
        Me.txtInterlocutore.TabIndex = 22
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(14, 283)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(81, 13)
        Me.Label21.TabIndex = 68
        Me.Label21.Text = "Interlocutore"
        '
        'txtSitoInternet
        '
        Me.txtSitoInternet.Location = New System.Drawing.Point(375, 168)
        Me.txtSitoInternet.MaxLength = 250
        Me.txtSitoInternet.Name = "txtSitoInternet"
        Me.txtSitoInternet.Size = New System.Drawing.Size(174, 20)
        Me.txtSitoInternet.TabIndex = 13
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(375, 150)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 13)
        Me.Label20.TabIndex = 66
        Me.Label20.Text = "Sito Internet"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(516, 196)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(116, 13)
        Me.Label19.TabIndex = 64
        Me.Label19.Text = "Canale Distributivo"
        '
        'txtMaxFido
        '
        Me.txtMaxFido.Location = New System.Drawing.Point(297, 255)
        Me.txtMaxFido.MaxLength = 20
        Me.txtMaxFido.Name = "txtMaxFido"
        Me.txtMaxFido.Size = New System.Drawing.Size(174, 20)
        Me.txtMaxFido.TabIndex = 19
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(296, 238)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 62
        Me.Label18.Text = "Max Fido"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(196, 196)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(118, 13)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "Categoria cliente"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(14, 238)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 13)
        Me.Label16.TabIndex = 58
        Me.Label16.Text = "Zona"
        '
        'txtParIva
        '
        Me.txtParIva.Location = New System.Drawing.Point(226, 168)
        Me.txtParIva.MaxLength = 11
        Me.txtParIva.Name = "txtParIva"
        Me.txtParIva.Size = New System.Drawing.Size(144, 20)
        Me.txtParIva.TabIndex = 12
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(195, 150)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 56
        Me.Label15.Text = "Partita Iva"
        '
        'txtCodFis
        '
        Me.txtCodFis.Location = New System.Drawing.Point(16, 168)
        Me.txtCodFis.MaxLength = 16
        Me.txtCodFis.Name = "txtCodFis"
        Me.txtCodFis.Size = New System.Drawing.Size(174, 20)
        Me.txtCodFis.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(14, 150)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 13)
        Me.Label14.TabIndex = 54
        Me.Label14.Text = "Codice Fiscale"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(556, 150)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 13)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "E-mail PEC"
        '
        'txtEmailPec
        '
        Me.txtEmailPec.Location = New System.Drawing.Point(558, 168)
        Me.txtEmailPec.MaxLength = 250
        Me.txtEmailPec.Name = "txtEmailPec"
        Me.txtEmailPec.Size = New System.Drawing.Size(265, 20)
        Me.txtEmailPec.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 326)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(15, 344)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(808, 56)
        Me.txtNote.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(556, 105)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 49
        Me.Label10.Text = "E-mail"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(558, 122)
        Me.txtEmail.MaxLength = 250
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(265, 20)
        Me.txtEmail.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(375, 105)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Cellulare"
        '
        'txtCellulare
        '
        Me.txtCellulare.Location = New System.Drawing.Point(375, 122)
        Me.txtCellulare.MaxLength = 20
        Me.txtCellulare.Name = "txtCellulare"
        Me.txtCellulare.Size = New System.Drawing.Size(176, 20)
        Me.txtCellulare.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(191, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "Telefono2"
        '
        'txtTelefono2
        '
        Me.txtTelefono2.Location = New System.Drawing.Point(195, 122)
        Me.txtTelefono2.MaxLength = 20
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(174, 20)
        Me.txtTelefono2.TabIndex = 7
        '
        'txtTelefono1
        '
        Me.txtTelefono1.Location = New System.Drawing.Point(15, 122)
        Me.txtTelefono1.MaxLength = 20
        Me.txtTelefono1.Name = "txtTelefono1"
        Me.txtTelefono1.Size = New System.Drawing.Size(174, 20)
        Me.txtTelefono1.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Telefono1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(786, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Prov."
        '
        'txtProv
        '
        Me.txtProv.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtProv.Location = New System.Drawing.Point(783, 77)
        Me.txtProv.MaxLength = 2
        Me.txtProv.Name = "txtProv"
        Me.txtProv.Size = New System.Drawing.Size(40, 20)
        Me.txtProv.TabIndex = 5
        Me.txtProv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(380, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Città"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(725, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Cap"
        '
        'txtCitta
        '
        Me.txtCitta.Location = New System.Drawing.Point(378, 77)
        Me.txtCitta.MaxLength = 50
        Me.txtCitta.Name = "txtCitta"
        Me.txtCitta.Size = New System.Drawing.Size(344, 20)
        Me.txtCitta.TabIndex = 3
        '
        'txtCap
        '
        Me.txtCap.Location = New System.Drawing.Point(725, 77)
        Me.txtCap.MaxLength = 5
        Me.txtCap.Name = "txtCap"
        Me.txtCap.Size = New System.Drawing.Size(54, 20)
        Me.txtCap.TabIndex = 4
        Me.txtCap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(15, 77)
        Me.txtIndirizzo.MaxLength = 100
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(355, 20)
        Me.txtIndirizzo.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Indirizzo"
        '
        'txtNaz
        '
        Me.txtNaz.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNaz.Location = New System.Drawing.Point(783, 33)
        Me.txtNaz.MaxLength = 2
        Me.txtNaz.Name = "txtNaz"
        Me.txtNaz.Size = New System.Drawing.Size(40, 20)
        Me.txtNaz.TabIndex = 1
        Me.txtNaz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(788, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Naz."
        '
        'txtRagSoc
        '
        Me.txtRagSoc.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRagSoc.Location = New System.Drawing.Point(15, 32)
        Me.txtRagSoc.MaxLength = 100
        Me.txtRagSoc.Name = "txtRagSoc"
        Me.txtRagSoc.Size = New System.Drawing.Size(707, 21)
        Me.txtRagSoc.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Ragione Sociale"
        '
        'cbCompetenza
        '
        Me.cbCompetenza.Font = New System.Drawing.Font("Verdana", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCompetenza.FormattingEnabled = True
        Me.cbCompetenza.Items.AddRange(New Object() {"2018", "2019", "2020", "2021", "2022", "2023", "2024"})
        Me.cbCompetenza.Location = New System.Drawing.Point(1087, 410)
        Me.cbCompetenza.Name = "cbCompetenza"
        Me.cbCompetenza.Size = New System.Drawing.Size(105, 34)
        Me.cbCompetenza.TabIndex = 237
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdStampaWeb)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.cmdPDF)
        Me.GroupBox1.Controls.Add(Me.cmdOttimizza)
        Me.GroupBox1.Controls.Add(Me.cmdStampa)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Trasporti)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(100, 590)
        Me.GroupBox1.TabIndex = 240
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Stampa Lista")
        '
        'cmdStampaWeb
        '
        Me.cmdStampaWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdStampaWeb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampaWeb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStampaWeb.Image = CType(resources.GetObject("cmdStampaWeb.Image"), System.Drawing.Image)
        Me.cmdStampaWeb.Location = New System.Drawing.Point(51, 293)
        Me.cmdStampaWeb.Name = "cmdStampaWeb"
        Me.cmdStampaWeb.Size = New System.Drawing.Size(40, 40)
        Me.cmdStampaWeb.TabIndex = 251
        Me.ToolTip2.SetToolTip(Me.cmdStampaWeb, "Stampa Lista con Username e Password")
        Me.cmdStampaWeb.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(8, 293)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(40, 40)
        Me.Button9.TabIndex = 250
        Me.ToolTip2.SetToolTip(Me.Button9, "Stampa Scheda Vuota")
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Lime
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(8, 337)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(40, 40)
        Me.Button7.TabIndex = 249
        Me.ToolTip2.SetToolTip(Me.Button7, "Stampa Scheda in Pdf")
        Me.Button7.UseVisualStyleBackColor = False
        '
        'cmdPDF
        '
        Me.cmdPDF.BackColor = System.Drawing.Color.Lime
        Me.cmdPDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPDF.Image = CType(resources.GetObject("cmdPDF.Image"), System.Drawing.Image)
        Me.cmdPDF.Location = New System.Drawing.Point(51, 337)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.Size = New System.Drawing.Size(40, 40)
        Me.cmdPDF.TabIndex = 248
        Me.ToolTip2.SetToolTip(Me.cmdPDF, "Esporta Scheda in Pdf")
        Me.cmdPDF.UseVisualStyleBackColor = False
        '
        'cmdOttimizza
        '
        Me.cmdOttimizza.Image = CType(resources.GetObject("cmdOttimizza.Image"), System.Drawing.Image)
        Me.cmdOttimizza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOttimizza.Location = New System.Drawing.Point(6, 521)
        Me.cmdOttimizza.Name = "cmdOttimizza"
        Me.cmdOttimizza.Size = New System.Drawing.Size(84, 30)
        Me.cmdOttimizza.TabIndex = 247
        Me.cmdOttimizza.Text = "Ottimizza"
        Me.cmdOttimizza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOttimizza.UseVisualStyleBackColor = True
        '
        'cmdStampa
        '
        Me.cmdStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.Location = New System.Drawing.Point(51, 249)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(40, 40)
        Me.cmdStampa.TabIndex = 246
        Me.ToolTip2.SetToolTip(Me.cmdStampa, "Stampa Lista")
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(8, 249)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 40)
        Me.Button3.TabIndex = 245
        Me.ToolTip2.SetToolTip(Me.Button3, "Esporta Lista in Excel")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(8, 431)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 43)
        Me.Button2.TabIndex = 243
        Me.Button2.Text = "No M.ati"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button2, "Elenco Clienti che non hanno scheda mand_cli")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(9, 383)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 42)
        Me.Button1.TabIndex = 242
        Me.Button1.Text = "Mov.ati"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button1, "Elenco Clienti che hanno scheda mand_cli")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Trasporti
        '
        Me.Trasporti.Image = CType(resources.GetObject("Trasporti.Image"), System.Drawing.Image)
        Me.Trasporti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Trasporti.Location = New System.Drawing.Point(8, 478)
        Me.Trasporti.Name = "Trasporti"
        Me.Trasporti.Size = New System.Drawing.Size(84, 30)
        Me.Trasporti.TabIndex = 239
        Me.Trasporti.Text = "Trasporti"
        Me.Trasporti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Trasporti.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(9, 54)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 30)
        Me.Button4.TabIndex = 237
        Me.Button4.Text = "Elimina"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(9, 88)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(84, 30)
        Me.Button8.TabIndex = 236
        Me.Button8.Text = "Modifica"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button10.Enabled = False
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(9, 169)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(84, 30)
        Me.Button10.TabIndex = 5
        Me.Button10.Text = "Salva"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(9, 135)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(84, 30)
        Me.Button11.TabIndex = 235
        Me.Button11.Text = "Nuovo"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(8, 19)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(84, 30)
        Me.Button12.TabIndex = 234
        Me.Button12.Text = "Cerca"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button14.Location = New System.Drawing.Point(5, 553)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(84, 30)
        Me.Button14.TabIndex = 233
        Me.Button14.Text = "Chiudi"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.pgSending)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.ButtonOrdini)
        Me.GroupBox5.Controls.Add(Me.sbStatus)
        Me.GroupBox5.Controls.Add(Me.ButtonFatture)
        Me.GroupBox5.Controls.Add(Me.ButtonPreventivi)
        Me.GroupBox5.Location = New System.Drawing.Point(951, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(250, 165)
        Me.GroupBox5.TabIndex = 241
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Visible = False
        '
        'pgSending
        '
        Me.pgSending.ForeColor = System.Drawing.Color.Yellow
        Me.pgSending.Location = New System.Drawing.Point(136, 46)
        Me.pgSending.Name = "pgSending"
        Me.pgSending.Size = New System.Drawing.Size(105, 18)
        Me.pgSending.TabIndex = 243
        Me.pgSending.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(13, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(76, 13)
        Me.Label44.TabIndex = 239
        Me.Label44.Text = "Statistiche"
        '
        'ButtonOrdini
        '
        Me.ButtonOrdini.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOrdini.Image = CType(resources.GetObject("ButtonOrdini.Image"), System.Drawing.Image)
        Me.ButtonOrdini.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonOrdini.Location = New System.Drawing.Point(11, 25)
        Me.ButtonOrdini.Name = "ButtonOrdini"
        Me.ButtonOrdini.Size = New System.Drawing.Size(120, 42)
        Me.ButtonOrdini.TabIndex = 164
        Me.ButtonOrdini.Text = "Ordini"
        Me.ButtonOrdini.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonOrdini.UseVisualStyleBackColor = True
        '
        'sbStatus
        '
        Me.sbStatus.BackColor = System.Drawing.Color.Yellow
        Me.sbStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sbStatus.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbStatus.ForeColor = System.Drawing.Color.Blue
        Me.sbStatus.Location = New System.Drawing.Point(136, 25)
        Me.sbStatus.Name = "sbStatus"
        Me.sbStatus.Size = New System.Drawing.Size(105, 18)
        Me.sbStatus.TabIndex = 242
        Me.sbStatus.Text = "In attesa ..."
        Me.sbStatus.Visible = False
        '
        'ButtonFatture
        '
        Me.ButtonFatture.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFatture.Image = CType(resources.GetObject("ButtonFatture.Image"), System.Drawing.Image)
        Me.ButtonFatture.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonFatture.Location = New System.Drawing.Point(12, 71)
        Me.ButtonFatture.Name = "ButtonFatture"
        Me.ButtonFatture.Size = New System.Drawing.Size(120, 38)
        Me.ButtonFatture.TabIndex = 166
        Me.ButtonFatture.Text = "Documenti"
        Me.ButtonFatture.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonFatture.UseVisualStyleBackColor = True
        '
        'ButtonPreventivi
        '
        Me.ButtonPreventivi.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPreventivi.Image = CType(resources.GetObject("ButtonPreventivi.Image"), System.Drawing.Image)
        Me.ButtonPreventivi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPreventivi.Location = New System.Drawing.Point(12, 113)
        Me.ButtonPreventivi.Name = "ButtonPreventivi"
        Me.ButtonPreventivi.Size = New System.Drawing.Size(120, 38)
        Me.ButtonPreventivi.TabIndex = 165
        Me.ButtonPreventivi.Text = "Preventivi"
        Me.ButtonPreventivi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonPreventivi.UseVisualStyleBackColor = True
        '
        'cmdBudget
        '
        Me.cmdBudget.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdBudget.Image = CType(resources.GetObject("cmdBudget.Image"), System.Drawing.Image)
        Me.cmdBudget.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBudget.Location = New System.Drawing.Point(951, 406)
        Me.cmdBudget.Name = "cmdBudget"
        Me.cmdBudget.Size = New System.Drawing.Size(135, 42)
        Me.cmdBudget.TabIndex = 167
        Me.cmdBudget.Text = "Budget"
        Me.cmdBudget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdBudget.UseVisualStyleBackColor = False
        '
        'cmdPrezziParticolari
        '
        Me.cmdPrezziParticolari.Image = CType(resources.GetObject("cmdPrezziParticolari.Image"), System.Drawing.Image)
        Me.cmdPrezziParticolari.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPrezziParticolari.Location = New System.Drawing.Point(951, 267)
        Me.cmdPrezziParticolari.Name = "cmdPrezziParticolari"
        Me.cmdPrezziParticolari.Size = New System.Drawing.Size(135, 42)
        Me.cmdPrezziParticolari.TabIndex = 172
        Me.cmdPrezziParticolari.Text = "Prezzi Particolari"
        Me.cmdPrezziParticolari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPrezziParticolari.UseVisualStyleBackColor = True
        '
        'cmdPrezziNetti
        '
        Me.cmdPrezziNetti.Image = CType(resources.GetObject("cmdPrezziNetti.Image"), System.Drawing.Image)
        Me.cmdPrezziNetti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPrezziNetti.Location = New System.Drawing.Point(951, 221)
        Me.cmdPrezziNetti.Name = "cmdPrezziNetti"
        Me.cmdPrezziNetti.Size = New System.Drawing.Size(135, 42)
        Me.cmdPrezziNetti.TabIndex = 169
        Me.cmdPrezziNetti.Text = "Prezzi Netti"
        Me.cmdPrezziNetti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPrezziNetti.UseVisualStyleBackColor = True
        '
        'Destinazioni
        '
        Me.Destinazioni.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Destinazioni.Image = CType(resources.GetObject("Destinazioni.Image"), System.Drawing.Image)
        Me.Destinazioni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Destinazioni.Location = New System.Drawing.Point(951, 312)
        Me.Destinazioni.Name = "Destinazioni"
        Me.Destinazioni.Size = New System.Drawing.Size(135, 41)
        Me.Destinazioni.TabIndex = 161
        Me.Destinazioni.Text = "Destinazioni"
        Me.Destinazioni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Destinazioni.UseVisualStyleBackColor = False
        '
        'SchedeMandCli
        '
        Me.SchedeMandCli.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SchedeMandCli.Image = CType(resources.GetObject("SchedeMandCli.Image"), System.Drawing.Image)
        Me.SchedeMandCli.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SchedeMandCli.Location = New System.Drawing.Point(951, 173)
        Me.SchedeMandCli.Name = "SchedeMandCli"
        Me.SchedeMandCli.Size = New System.Drawing.Size(250, 42)
        Me.SchedeMandCli.TabIndex = 81
        Me.SchedeMandCli.Text = "Schede Mand_Cli"
        Me.SchedeMandCli.UseVisualStyleBackColor = False
        '
        'cmdGiri
        '
        Me.cmdGiri.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdGiri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGiri.Image = CType(resources.GetObject("cmdGiri.Image"), System.Drawing.Image)
        Me.cmdGiri.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGiri.Location = New System.Drawing.Point(951, 454)
        Me.cmdGiri.Name = "cmdGiri"
        Me.cmdGiri.Size = New System.Drawing.Size(241, 40)
        Me.cmdGiri.TabIndex = 242
        Me.cmdGiri.Text = "Annotazioni/Giri Visita"
        Me.cmdGiri.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(975, 498)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(241, 60)
        Me.Button6.TabIndex = 176
        Me.Button6.Text = "Allegati"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button133
        '
        Me.Button133.BackColor = System.Drawing.Color.Red
        Me.Button133.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button133.ForeColor = System.Drawing.Color.White
        Me.Button133.Location = New System.Drawing.Point(1090, 312)
        Me.Button133.Name = "Button133"
        Me.Button133.Size = New System.Drawing.Size(132, 88)
        Me.Button133.TabIndex = 264
        Me.Button133.Text = "CONVALIDA CLIENTE DA APP"
        Me.Button133.UseVisualStyleBackColor = False
        Me.Button133.Visible = False
        '
        'cmdBudgetStep
        '
        Me.cmdBudgetStep.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBudgetStep.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBudgetStep.Image = CType(resources.GetObject("cmdBudgetStep.Image"), System.Drawing.Image)
        Me.cmdBudgetStep.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBudgetStep.Location = New System.Drawing.Point(951, 359)
        Me.cmdBudgetStep.Name = "cmdBudgetStep"
        Me.cmdBudgetStep.Size = New System.Drawing.Size(135, 41)
        Me.cmdBudgetStep.TabIndex = 265
        Me.cmdBudgetStep.Text = "Budget a Step"
        Me.cmdBudgetStep.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdBudgetStep.UseVisualStyleBackColor = True
        '
        'frmClienti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1234, 602)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Cliente)
        Me.Controls.Add(Me.cmdBudget)
        Me.Controls.Add(Me.cmdPrezziParticolari)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.cmdPrezziNetti)
        Me.Controls.Add(Me.Destinazioni)
        Me.Controls.Add(Me.SchedeMandCli)
        Me.Controls.Add(Me.cbCompetenza)
        Me.Controls.Add(Me.cmdGiri)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.cmdBudgetStep)
        Me.Controls.Add(Me.Button133)
        Me.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClienti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco - Clienti"
        CType(Me.GridOperatori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Cliente.ResumeLayout(False)
        Me.Cliente.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class frmMandanti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMandanti))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GridOperatori = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codfis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NB = New System.Windows.Forms.Label()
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
        Me.Mandante = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cbModOrd = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTaglieEColori = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDataInizio = New System.Windows.Forms.TextBox()
        Me.txtDataFine = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtCU = New System.Windows.Forms.TextBox()
        Me.txtGGConsegna = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtNumDec = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtMinOrd = New System.Windows.Forms.TextBox()
        Me.txtIDMandante = New System.Windows.Forms.TextBox()
        Me.txtSedeOperativa = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtDataC = New System.Windows.Forms.TextBox()
        Me.txtDataI = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txtIban = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtInterlocutore2 = New System.Windows.Forms.TextBox()
        Me.txtNaz1 = New System.Windows.Forms.TextBox()
        Me.txtInterlocutore = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtSitoInternet = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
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
        Me.txtNumFat = New System.Windows.Forms.TextBox()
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
        Me.cmdBudget = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.cmdOttimizza = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Trasporti = New System.Windows.Forms.Button()
        Me.Articoli = New System.Windows.Forms.GroupBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.txtDesc = New System.Windows.Forms.TextBox()
        Me.lblCaric = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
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
        Me.ButtonChiudiGrid = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtNazioneR = New System.Windows.Forms.TextBox()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridOperatori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Mandante.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Articoli.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GridOperatori)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1090, 590)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        '
        'GridOperatori
        '
        Me.GridOperatori.AllowUserToAddRows = False
        Me.GridOperatori.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridOperatori.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOperatori.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridOperatori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridOperatori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.ParIva, Me.Codfis, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.GridOperatori.Location = New System.Drawing.Point(7, 123)
        Me.GridOperatori.Name = "GridOperatori"
        Me.GridOperatori.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOperatori.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridOperatori.RowHeadersVisible = False
        Me.GridOperatori.RowHeadersWidth = 5
        Me.GridOperatori.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridOperatori.Size = New System.Drawing.Size(1070, 462)
        Me.GridOperatori.TabIndex = 160
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cod"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "Ragione Sociale"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 305
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn3.HeaderText = "Indirizzo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cap"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn5.HeaderText = "Città"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn6.HeaderText = "Pr."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 50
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
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Telefono"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Telefono2"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn9.HeaderText = "Email"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 150
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.txtNazioneR)
        Me.GroupBox3.Controls.Add(Me.NB)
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
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1070, 110)
        Me.GroupBox3.TabIndex = 159
        Me.GroupBox3.TabStop = False
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Location = New System.Drawing.Point(134, 0)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(96, 15)
        Me.NB.TabIndex = 87
        Me.NB.Text = "Numero Agenti: "
        Me.NB.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCerca5
        '
        Me.txtCerca5.Location = New System.Drawing.Point(933, 38)
        Me.txtCerca5.MaxLength = 2
        Me.txtCerca5.Name = "txtCerca5"
        Me.txtCerca5.Size = New System.Drawing.Size(49, 21)
        Me.txtCerca5.TabIndex = 84
        Me.txtCerca5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(939, 22)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(36, 13)
        Me.Label34.TabIndex = 86
        Me.Label34.Text = "Prov."
        '
        'txtCerca4
        '
        Me.txtCerca4.Location = New System.Drawing.Point(750, 38)
        Me.txtCerca4.MaxLength = 20
        Me.txtCerca4.Name = "txtCerca4"
        Me.txtCerca4.Size = New System.Drawing.Size(182, 21)
        Me.txtCerca4.TabIndex = 83
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(756, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 13)
        Me.Label33.TabIndex = 84
        Me.Label33.Text = "Città"
        '
        'txtCerca3
        '
        Me.txtCerca3.Location = New System.Drawing.Point(665, 38)
        Me.txtCerca3.MaxLength = 5
        Me.txtCerca3.Name = "txtCerca3"
        Me.txtCerca3.Size = New System.Drawing.Size(83, 21)
        Me.txtCerca3.TabIndex = 82
        Me.txtCerca3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(665, 21)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(30, 13)
        Me.Label32.TabIndex = 82
        Me.Label32.Text = "Cap"
        '
        'txtCerca2
        '
        Me.txtCerca2.Location = New System.Drawing.Point(580, 38)
        Me.txtCerca2.MaxLength = 5
        Me.txtCerca2.Name = "txtCerca2"
        Me.txtCerca2.Size = New System.Drawing.Size(83, 21)
        Me.txtCerca2.TabIndex = 81
        Me.txtCerca2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(596, 21)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 13)
        Me.Label31.TabIndex = 80
        Me.Label31.Text = "Codice ID"
        '
        'txtCerca
        '
        Me.txtCerca.Location = New System.Drawing.Point(10, 38)
        Me.txtCerca.Name = "txtCerca"
        Me.txtCerca.Size = New System.Drawing.Size(369, 21)
        Me.txtCerca.TabIndex = 79
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(379, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 13)
        Me.Label24.TabIndex = 77
        Me.Label24.Text = "Partita Iva"
        '
        'txtCerca1
        '
        Me.txtCerca1.Location = New System.Drawing.Point(381, 38)
        Me.txtCerca1.Name = "txtCerca1"
        Me.txtCerca1.Size = New System.Drawing.Size(197, 21)
        Me.txtCerca1.TabIndex = 80
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(7, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(98, 13)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Ragione Sociale"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Ricerca per ... "
        '
        'Mandante
        '
        Me.Mandante.Controls.Add(Me.GroupBox7)
        Me.Mandante.Controls.Add(Me.GroupBox6)
        Me.Mandante.Controls.Add(Me.GroupBox5)
        Me.Mandante.Controls.Add(Me.Label36)
        Me.Mandante.Controls.Add(Me.Label25)
        Me.Mandante.Controls.Add(Me.txtCU)
        Me.Mandante.Controls.Add(Me.txtGGConsegna)
        Me.Mandante.Controls.Add(Me.Label18)
        Me.Mandante.Controls.Add(Me.Label17)
        Me.Mandante.Controls.Add(Me.txtNumDec)
        Me.Mandante.Controls.Add(Me.Label16)
        Me.Mandante.Controls.Add(Me.txtMinOrd)
        Me.Mandante.Controls.Add(Me.txtIDMandante)
        Me.Mandante.Controls.Add(Me.txtSedeOperativa)
        Me.Mandante.Controls.Add(Me.GroupBox4)
        Me.Mandante.Controls.Add(Me.txtIban)
        Me.Mandante.Controls.Add(Me.Label22)
        Me.Mandante.Controls.Add(Me.txtInterlocutore2)
        Me.Mandante.Controls.Add(Me.txtNaz1)
        Me.Mandante.Controls.Add(Me.txtInterlocutore)
        Me.Mandante.Controls.Add(Me.Label21)
        Me.Mandante.Controls.Add(Me.txtSitoInternet)
        Me.Mandante.Controls.Add(Me.Label20)
        Me.Mandante.Controls.Add(Me.Label19)
        Me.Mandante.Controls.Add(Me.txtParIva)
        Me.Mandante.Controls.Add(Me.Label15)
        Me.Mandante.Controls.Add(Me.txtCodFis)
        Me.Mandante.Controls.Add(Me.Label14)
        Me.Mandante.Controls.Add(Me.Label13)
        Me.Mandante.Controls.Add(Me.txtEmailPec)
        Me.Mandante.Controls.Add(Me.Label11)
        Me.Mandante.Controls.Add(Me.txtNote)
        Me.Mandante.Controls.Add(Me.Label10)
        Me.Mandante.Controls.Add(Me.txtEmail)
        Me.Mandante.Controls.Add(Me.Label9)
        Me.Mandante.Controls.Add(Me.txtNumFat)
        Me.Mandante.Controls.Add(Me.Label8)
        Me.Mandante.Controls.Add(Me.txtTelefono2)
        Me.Mandante.Controls.Add(Me.txtTelefono1)
        Me.Mandante.Controls.Add(Me.Label7)
        Me.Mandante.Controls.Add(Me.Label6)
        Me.Mandante.Controls.Add(Me.txtProv)
        Me.Mandante.Controls.Add(Me.Label5)
        Me.Mandante.Controls.Add(Me.Label4)
        Me.Mandante.Controls.Add(Me.txtCitta)
        Me.Mandante.Controls.Add(Me.txtCap)
        Me.Mandante.Controls.Add(Me.txtIndirizzo)
        Me.Mandante.Controls.Add(Me.Label3)
        Me.Mandante.Controls.Add(Me.txtNaz)
        Me.Mandante.Controls.Add(Me.Label2)
        Me.Mandante.Controls.Add(Me.txtRagSoc)
        Me.Mandante.Controls.Add(Me.Label1)
        Me.Mandante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mandante.Location = New System.Drawing.Point(110, 1)
        Me.Mandante.Name = "Mandante"
        Me.Mandante.Size = New System.Drawing.Size(935, 590)
        Me.Mandante.TabIndex = 1
        Me.Mandante.TabStop = False
        Me.Mandante.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cbModOrd)
        Me.GroupBox7.Controls.Add(Me.Label38)
        Me.GroupBox7.Location = New System.Drawing.Point(232, 355)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(366, 64)
        Me.GroupBox7.TabIndex = 176
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Varianti In Ordine"
        '
        'cbModOrd
        '
        Me.cbModOrd.FormattingEnabled = True
        Me.cbModOrd.Items.AddRange(New Object() {"OrdineA", "OrdineB", "OrdineC - Senza colonna MOL."})
        Me.cbModOrd.Location = New System.Drawing.Point(125, 25)
        Me.cbModOrd.Name = "cbModOrd"
        Me.cbModOrd.Size = New System.Drawing.Size(222, 21)
        Me.cbModOrd.TabIndex = 173
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 30)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(92, 13)
        Me.Label38.TabIndex = 172
        Me.Label38.Text = "Modello Ordine"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.txtTaglieEColori)
        Me.GroupBox6.Location = New System.Drawing.Point(11, 353)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(215, 64)
        Me.GroupBox6.TabIndex = 175
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Varianti In Ordine"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 30)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(138, 13)
        Me.Label26.TabIndex = 172
        Me.Label26.Text = "Taglie e Colori (SI/NO)"
        '
        'txtTaglieEColori
        '
        Me.txtTaglieEColori.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaglieEColori.Location = New System.Drawing.Point(151, 25)
        Me.txtTaglieEColori.MaxLength = 10
        Me.txtTaglieEColori.Name = "txtTaglieEColori"
        Me.txtTaglieEColori.Size = New System.Drawing.Size(51, 21)
        Me.txtTaglieEColori.TabIndex = 171
        Me.txtTaglieEColori.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.txtDataInizio)
        Me.GroupBox5.Controls.Add(Me.txtDataFine)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Location = New System.Drawing.Point(606, 285)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(319, 64)
        Me.GroupBox5.TabIndex = 174
        Me.GroupBox5.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(21, 12)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(125, 13)
        Me.Label30.TabIndex = 79
        Me.Label30.Text = "Data Inizio Rapporto"
        '
        'txtDataInizio
        '
        Me.txtDataInizio.Location = New System.Drawing.Point(24, 29)
        Me.txtDataInizio.MaxLength = 10
        Me.txtDataInizio.Name = "txtDataInizio"
        Me.txtDataInizio.Size = New System.Drawing.Size(122, 21)
        Me.txtDataInizio.TabIndex = 27
        Me.txtDataInizio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataFine
        '
        Me.txtDataFine.BackColor = System.Drawing.Color.White
        Me.txtDataFine.Location = New System.Drawing.Point(183, 29)
        Me.txtDataFine.MaxLength = 10
        Me.txtDataFine.Name = "txtDataFine"
        Me.txtDataFine.Size = New System.Drawing.Size(117, 21)
        Me.txtDataFine.TabIndex = 28
        Me.txtDataFine.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(183, 11)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(117, 13)
        Me.Label29.TabIndex = 80
        Me.Label29.Text = "Data Fine Rapporto"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(824, 198)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(67, 13)
        Me.Label36.TabIndex = 173
        Me.Label36.Text = "Codice CU"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(276, 199)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(86, 13)
        Me.Label25.TabIndex = 170
        Me.Label25.Text = "GG.Consegna"
        '
        'txtCU
        '
        Me.txtCU.Location = New System.Drawing.Point(827, 215)
        Me.txtCU.MaxLength = 7
        Me.txtCU.Name = "txtCU"
        Me.txtCU.Size = New System.Drawing.Size(98, 21)
        Me.txtCU.TabIndex = 19
        Me.txtCU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGGConsegna
        '
        Me.txtGGConsegna.Location = New System.Drawing.Point(296, 215)
        Me.txtGGConsegna.MaxLength = 10
        Me.txtGGConsegna.Name = "txtGGConsegna"
        Me.txtGGConsegna.Size = New System.Drawing.Size(51, 21)
        Me.txtGGConsegna.TabIndex = 16
        Me.txtGGConsegna.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 420)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 13)
        Me.Label18.TabIndex = 168
        Me.Label18.Text = "Sede Operativa"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(612, 199)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 13)
        Me.Label17.TabIndex = 167
        Me.Label17.Text = "Cifre Decimali"
        '
        'txtNumDec
        '
        Me.txtNumDec.Location = New System.Drawing.Point(611, 215)
        Me.txtNumDec.MaxLength = 10
        Me.txtNumDec.Name = "txtNumDec"
        Me.txtNumDec.Size = New System.Drawing.Size(89, 21)
        Me.txtNumDec.TabIndex = 18
        Me.txtNumDec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(412, 199)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(139, 13)
        Me.Label16.TabIndex = 165
        Me.Label16.Text = "Importo Minimo Ordine"
        '
        'txtMinOrd
        '
        Me.txtMinOrd.Location = New System.Drawing.Point(410, 215)
        Me.txtMinOrd.MaxLength = 10
        Me.txtMinOrd.Name = "txtMinOrd"
        Me.txtMinOrd.Size = New System.Drawing.Size(154, 21)
        Me.txtMinOrd.TabIndex = 17
        Me.txtMinOrd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDMandante
        '
        Me.txtIDMandante.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDMandante.Enabled = False
        Me.txtIDMandante.Location = New System.Drawing.Point(834, 39)
        Me.txtIDMandante.MaxLength = 20
        Me.txtIDMandante.Name = "txtIDMandante"
        Me.txtIDMandante.Size = New System.Drawing.Size(40, 21)
        Me.txtIDMandante.TabIndex = 160
        Me.txtIDMandante.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSedeOperativa
        '
        Me.txtSedeOperativa.Location = New System.Drawing.Point(11, 439)
        Me.txtSedeOperativa.MaxLength = 250
        Me.txtSedeOperativa.Multiline = True
        Me.txtSedeOperativa.Name = "txtSedeOperativa"
        Me.txtSedeOperativa.Size = New System.Drawing.Size(914, 53)
        Me.txtSedeOperativa.TabIndex = 29
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.txtDataC)
        Me.GroupBox4.Controls.Add(Me.txtDataI)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 285)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(587, 64)
        Me.GroupBox4.TabIndex = 75
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Privacy"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(413, 31)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 13)
        Me.Label28.TabIndex = 70
        Me.Label28.Text = "Data"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(128, 31)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(34, 13)
        Me.Label27.TabIndex = 69
        Me.Label27.Text = "Data"
        '
        'txtDataC
        '
        Me.txtDataC.Location = New System.Drawing.Point(460, 26)
        Me.txtDataC.MaxLength = 20
        Me.txtDataC.Name = "txtDataC"
        Me.txtDataC.Size = New System.Drawing.Size(108, 21)
        Me.txtDataC.TabIndex = 3
        Me.txtDataC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDataI
        '
        Me.txtDataI.Location = New System.Drawing.Point(175, 28)
        Me.txtDataI.MaxLength = 20
        Me.txtDataI.Name = "txtDataI"
        Me.txtDataI.Size = New System.Drawing.Size(108, 21)
        Me.txtDataI.TabIndex = 2
        Me.txtDataI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(310, 30)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox2.TabIndex = 27
        Me.CheckBox2.Text = "Consenso"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(9, 31)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(93, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Informativa"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txtIban
        '
        Me.txtIban.Location = New System.Drawing.Point(11, 215)
        Me.txtIban.MaxLength = 27
        Me.txtIban.Name = "txtIban"
        Me.txtIban.Size = New System.Drawing.Size(232, 21)
        Me.txtIban.TabIndex = 15
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 198)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 74
        Me.Label22.Text = "IBAN"
        '
        'txtInterlocutore2
        '
        Me.txtInterlocutore2.Location = New System.Drawing.Point(411, 259)
        Me.txtInterlocutore2.MaxLength = 250
        Me.txtInterlocutore2.Name = "txtInterlocutore2"
        Me.txtInterlocutore2.Size = New System.Drawing.Size(514, 21)
        Me.txtInterlocutore2.TabIndex = 21
        '
        'txtNaz1
        '
        Me.txtNaz1.Location = New System.Drawing.Point(209, 172)
        Me.txtNaz1.MaxLength = 2
        Me.txtNaz1.Name = "txtNaz1"
        Me.txtNaz1.Size = New System.Drawing.Size(34, 21)
        Me.txtNaz1.TabIndex = 11
        Me.txtNaz1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInterlocutore
        '
        Me.txtInterlocutore.Location = New System.Drawing.Point(11, 259)
        Me.txtInterlocutore.MaxLength = 250
        Me.txtInterlocutore.Name = "txtInterlocutore"
        Me.txtInterlocutore.Size = New System.Drawing.Size(396, 21)
        Me.txtInterlocutore.TabIndex = 20
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 243)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(161, 13)
        Me.Label21.TabIndex = 68
        Me.Label21.Text = "Interlocutore Commerciale"
        '
        'txtSitoInternet
        '
        Me.txtSitoInternet.Location = New System.Drawing.Point(409, 172)
        Me.txtSitoInternet.MaxLength = 250
        Me.txtSitoInternet.Name = "txtSitoInternet"
        Me.txtSitoInternet.Size = New System.Drawing.Size(196, 21)
        Me.txtSitoInternet.TabIndex = 13
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(410, 156)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 13)
        Me.Label20.TabIndex = 66
        Me.Label20.Text = "Sito Internet"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(412, 243)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(171, 13)
        Me.Label19.TabIndex = 31
        Me.Label19.Text = "Interlocutore Amministrativo"
        '
        'txtParIva
        '
        Me.txtParIva.Location = New System.Drawing.Point(245, 172)
        Me.txtParIva.MaxLength = 20
        Me.txtParIva.Name = "txtParIva"
        Me.txtParIva.Size = New System.Drawing.Size(162, 21)
        Me.txtParIva.TabIndex = 12
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(207, 155)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 56
        Me.Label15.Text = "Partita Iva"
        '
        'txtCodFis
        '
        Me.txtCodFis.Location = New System.Drawing.Point(12, 172)
        Me.txtCodFis.MaxLength = 27
        Me.txtCodFis.Name = "txtCodFis"
        Me.txtCodFis.Size = New System.Drawing.Size(194, 21)
        Me.txtCodFis.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 156)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 13)
        Me.Label14.TabIndex = 54
        Me.Label14.Text = "Codice Fiscale"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(613, 156)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 13)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "E-mail PEC"
        '
        'txtEmailPec
        '
        Me.txtEmailPec.Location = New System.Drawing.Point(611, 172)
        Me.txtEmailPec.MaxLength = 250
        Me.txtEmailPec.Name = "txtEmailPec"
        Me.txtEmailPec.Size = New System.Drawing.Size(314, 21)
        Me.txtEmailPec.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 495)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(11, 511)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(914, 68)
        Me.txtNote.TabIndex = 30
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(613, 110)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 49
        Me.Label10.Text = "E-mail"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(611, 126)
        Me.txtEmail.MaxLength = 250
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(314, 21)
        Me.txtEmail.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(406, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 13)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Numero Fax"
        '
        'txtNumFat
        '
        Me.txtNumFat.Location = New System.Drawing.Point(410, 126)
        Me.txtNumFat.MaxLength = 50
        Me.txtNumFat.Name = "txtNumFat"
        Me.txtNumFat.Size = New System.Drawing.Size(195, 21)
        Me.txtNumFat.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(206, 110)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "Telefono2"
        '
        'txtTelefono2
        '
        Me.txtTelefono2.Location = New System.Drawing.Point(210, 126)
        Me.txtTelefono2.MaxLength = 50
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(195, 21)
        Me.txtTelefono2.TabIndex = 7
        '
        'txtTelefono1
        '
        Me.txtTelefono1.Location = New System.Drawing.Point(12, 126)
        Me.txtTelefono1.MaxLength = 50
        Me.txtTelefono1.Name = "txtTelefono1"
        Me.txtTelefono1.Size = New System.Drawing.Size(195, 21)
        Me.txtTelefono1.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Telefono1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(884, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Prov."
        '
        'txtProv
        '
        Me.txtProv.Location = New System.Drawing.Point(873, 83)
        Me.txtProv.MaxLength = 2
        Me.txtProv.Name = "txtProv"
        Me.txtProv.Size = New System.Drawing.Size(52, 21)
        Me.txtProv.TabIndex = 5
        Me.txtProv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(414, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Città"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(827, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Cap"
        '
        'txtCitta
        '
        Me.txtCitta.Location = New System.Drawing.Point(413, 83)
        Me.txtCitta.MaxLength = 50
        Me.txtCitta.Name = "txtCitta"
        Me.txtCitta.Size = New System.Drawing.Size(386, 21)
        Me.txtCitta.TabIndex = 3
        '
        'txtCap
        '
        Me.txtCap.Location = New System.Drawing.Point(801, 83)
        Me.txtCap.MaxLength = 5
        Me.txtCap.Name = "txtCap"
        Me.txtCap.Size = New System.Drawing.Size(69, 21)
        Me.txtCap.TabIndex = 4
        Me.txtCap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(12, 83)
        Me.txtIndirizzo.MaxLength = 100
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(399, 21)
        Me.txtIndirizzo.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Indirizzo"
        '
        'txtNaz
        '
        Me.txtNaz.Location = New System.Drawing.Point(875, 39)
        Me.txtNaz.MaxLength = 2
        Me.txtNaz.Name = "txtNaz"
        Me.txtNaz.Size = New System.Drawing.Size(50, 21)
        Me.txtNaz.TabIndex = 1
        Me.txtNaz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(884, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Naz."
        '
        'txtRagSoc
        '
        Me.txtRagSoc.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRagSoc.Location = New System.Drawing.Point(12, 39)
        Me.txtRagSoc.MaxLength = 100
        Me.txtRagSoc.Name = "txtRagSoc"
        Me.txtRagSoc.Size = New System.Drawing.Size(821, 21)
        Me.txtRagSoc.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Ragione Sociale"
        '
        'cmdBudget
        '
        Me.cmdBudget.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBudget.Image = CType(resources.GetObject("cmdBudget.Image"), System.Drawing.Image)
        Me.cmdBudget.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBudget.Location = New System.Drawing.Point(1056, 349)
        Me.cmdBudget.Name = "cmdBudget"
        Me.cmdBudget.Size = New System.Drawing.Size(135, 42)
        Me.cmdBudget.TabIndex = 176
        Me.cmdBudget.Text = "Budget"
        Me.cmdBudget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdBudget.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.cmdPDF)
        Me.GroupBox1.Controls.Add(Me.cmdOttimizza)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.cmdCerca)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(100, 590)
        Me.GroupBox1.TabIndex = 239
        Me.GroupBox1.TabStop = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(8, 292)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(40, 40)
        Me.Button9.TabIndex = 253
        Me.ToolTip1.SetToolTip(Me.Button9, "Stampa Scheda Vuota")
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(8, 249)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(40, 40)
        Me.Button8.TabIndex = 252
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button8, "Stampa Lista in Excel")
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Lime
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(8, 335)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(40, 40)
        Me.Button5.TabIndex = 251
        Me.ToolTip1.SetToolTip(Me.Button5, "Stampa Scheda in Pdf")
        Me.Button5.UseVisualStyleBackColor = False
        '
        'cmdPDF
        '
        Me.cmdPDF.BackColor = System.Drawing.Color.Lime
        Me.cmdPDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPDF.Image = CType(resources.GetObject("cmdPDF.Image"), System.Drawing.Image)
        Me.cmdPDF.Location = New System.Drawing.Point(51, 335)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.Size = New System.Drawing.Size(40, 40)
        Me.cmdPDF.TabIndex = 250
        Me.cmdPDF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdPDF, "Esporta Scheda in Pdf")
        Me.cmdPDF.UseVisualStyleBackColor = False
        '
        'cmdOttimizza
        '
        Me.cmdOttimizza.Image = CType(resources.GetObject("cmdOttimizza.Image"), System.Drawing.Image)
        Me.cmdOttimizza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOttimizza.Location = New System.Drawing.Point(6, 513)
        Me.cmdOttimizza.Name = "cmdOttimizza"
        Me.cmdOttimizza.Size = New System.Drawing.Size(84, 30)
        Me.cmdOttimizza.TabIndex = 248
        Me.cmdOttimizza.Text = "Ottimizza"
        Me.cmdOttimizza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOttimizza.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(10, 58)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(84, 30)
        Me.Button7.TabIndex = 237
        Me.Button7.Text = "Elimina"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button13.Location = New System.Drawing.Point(10, 94)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(84, 30)
        Me.Button13.TabIndex = 236
        Me.Button13.Text = "Modifica"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Enabled = False
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(10, 169)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 30)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Salva"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(10, 135)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(84, 30)
        Me.Button6.TabIndex = 235
        Me.Button6.Text = "Nuovo"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = False
        '
        'cmdCerca
        '
        Me.cmdCerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCerca.Image = CType(resources.GetObject("cmdCerca.Image"), System.Drawing.Image)
        Me.cmdCerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCerca.Location = New System.Drawing.Point(9, 20)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(84, 30)
        Me.cmdCerca.TabIndex = 234
        Me.cmdCerca.Text = "Cerca"
        Me.cmdCerca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCerca.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(6, 549)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 30)
        Me.Button1.TabIndex = 233
        Me.Button1.Text = "Chiudi"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Enabled = False
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(1057, 253)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(135, 42)
        Me.Button3.TabIndex = 240
        Me.Button3.Text = "Articoli"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Trasporti
        '
        Me.Trasporti.Image = CType(resources.GetObject("Trasporti.Image"), System.Drawing.Image)
        Me.Trasporti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Trasporti.Location = New System.Drawing.Point(1057, 301)
        Me.Trasporti.Name = "Trasporti"
        Me.Trasporti.Size = New System.Drawing.Size(135, 42)
        Me.Trasporti.TabIndex = 239
        Me.Trasporti.Text = "Trasporti"
        Me.Trasporti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Trasporti.UseVisualStyleBackColor = True
        '
        'Articoli
        '
        Me.Articoli.Controls.Add(Me.PictureBox5)
        Me.Articoli.Controls.Add(Me.txtDesc)
        Me.Articoli.Controls.Add(Me.lblCaric)
        Me.Articoli.Controls.Add(Me.Label35)
        Me.Articoli.Controls.Add(Me.Label37)
        Me.Articoli.Controls.Add(Me.PictureBox3)
        Me.Articoli.Controls.Add(Me.PictureBox2)
        Me.Articoli.Controls.Add(Me.GridArticoli)
        Me.Articoli.Controls.Add(Me.ButtonChiudiGrid)
        Me.Articoli.Location = New System.Drawing.Point(112, 508)
        Me.Articoli.Name = "Articoli"
        Me.Articoli.Size = New System.Drawing.Size(1090, 514)
        Me.Articoli.TabIndex = 240
        Me.Articoli.TabStop = False
        Me.Articoli.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(10, 17)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox5.TabIndex = 284
        Me.PictureBox5.TabStop = False
        '
        'txtDesc
        '
        Me.txtDesc.ForeColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtDesc.Location = New System.Drawing.Point(30, 16)
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(343, 21)
        Me.txtDesc.TabIndex = 283
        '
        'lblCaric
        '
        Me.lblCaric.AutoSize = True
        Me.lblCaric.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric.Location = New System.Drawing.Point(460, 245)
        Me.lblCaric.Name = "lblCaric"
        Me.lblCaric.Size = New System.Drawing.Size(170, 13)
        Me.lblCaric.TabIndex = 282
        Me.lblCaric.Text = "Caricamento dati in corso ..."
        Me.lblCaric.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(959, 19)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(119, 13)
        Me.Label35.TabIndex = 281
        Me.Label35.Text = "Immagine presente"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(785, 19)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(144, 13)
        Me.Label37.TabIndex = 280
        Me.Label37.Text = "Immagine non presente"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(760, 16)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox3.TabIndex = 279
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "Immagine non presente"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(935, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox2.TabIndex = 278
        Me.PictureBox2.TabStop = False
        '
        'GridArticoli
        '
        Me.GridArticoli.AllowUserToAddRows = False
        Me.GridArticoli.AllowUserToDeleteRows = False
        Me.GridArticoli.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridArticoli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridArticoli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDMag, Me.CodiceArt, Me.DesArt, Me.UM, Me.CF, Me.Molt, Me.Prezzo1, Me.Prezzo2, Me.Prezzo3, Me.Prezzo4, Me.PercIva, Me.sc1, Me.sc2, Me.sc3, Me.sc4, Me.sc5, Me.PercAz, Me.PercAg, Me.PercAg1, Me.IDMan, Me.Famiglia, Me.Immagine, Me.Picture})
        Me.GridArticoli.Location = New System.Drawing.Point(6, 44)
        Me.GridArticoli.Name = "GridArticoli"
        Me.GridArticoli.RowHeadersVisible = False
        Me.GridArticoli.RowHeadersWidth = 5
        Me.GridArticoli.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridArticoli.Size = New System.Drawing.Size(1075, 460)
        Me.GridArticoli.TabIndex = 224
        '
        'IDMag
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IDMag.DefaultCellStyle = DataGridViewCellStyle9
        Me.IDMag.HeaderText = "IDMag"
        Me.IDMag.Name = "IDMag"
        Me.IDMag.Visible = False
        Me.IDMag.Width = 50
        '
        'CodiceArt
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodiceArt.DefaultCellStyle = DataGridViewCellStyle10
        Me.CodiceArt.HeaderText = "CodiceArt"
        Me.CodiceArt.Name = "CodiceArt"
        Me.CodiceArt.Width = 120
        '
        'DesArt
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DesArt.DefaultCellStyle = DataGridViewCellStyle11
        Me.DesArt.HeaderText = "DesArt"
        Me.DesArt.Name = "DesArt"
        Me.DesArt.Width = 188
        '
        'UM
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.UM.DefaultCellStyle = DataGridViewCellStyle12
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.Width = 33
        '
        'CF
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CF.DefaultCellStyle = DataGridViewCellStyle15
        Me.CF.HeaderText = "CF"
        Me.CF.Name = "CF"
        Me.CF.Width = 39
        '
        'Molt
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Molt.DefaultCellStyle = DataGridViewCellStyle16
        Me.Molt.HeaderText = "Molt"
        Me.Molt.Name = "Molt"
        Me.Molt.Width = 35
        '
        'Prezzo1
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Prezzo1.DefaultCellStyle = DataGridViewCellStyle17
        Me.Prezzo1.HeaderText = "Prezzo1"
        Me.Prezzo1.Name = "Prezzo1"
        Me.Prezzo1.Width = 60
        '
        'Prezzo2
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Prezzo2.DefaultCellStyle = DataGridViewCellStyle18
        Me.Prezzo2.HeaderText = "Prezzo2"
        Me.Prezzo2.Name = "Prezzo2"
        Me.Prezzo2.Width = 60
        '
        'Prezzo3
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Prezzo3.DefaultCellStyle = DataGridViewCellStyle19
        Me.Prezzo3.HeaderText = "Prezzo3"
        Me.Prezzo3.Name = "Prezzo3"
        Me.Prezzo3.Width = 60
        '
        'Prezzo4
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Prezzo4.DefaultCellStyle = DataGridViewCellStyle20
        Me.Prezzo4.HeaderText = "Prezzo4"
        Me.Prezzo4.Name = "Prezzo4"
        Me.Prezzo4.Width = 60
        '
        'PercIva
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PercIva.DefaultCellStyle = DataGridViewCellStyle21
        Me.PercIva.HeaderText = "Iva"
        Me.PercIva.Name = "PercIva"
        Me.PercIva.Width = 30
        '
        'sc1
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc1.DefaultCellStyle = DataGridViewCellStyle22
        Me.sc1.HeaderText = "sc1"
        Me.sc1.Name = "sc1"
        Me.sc1.Width = 40
        '
        'sc2
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc2.DefaultCellStyle = DataGridViewCellStyle23
        Me.sc2.HeaderText = "sc2"
        Me.sc2.Name = "sc2"
        Me.sc2.Width = 40
        '
        'sc3
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc3.DefaultCellStyle = DataGridViewCellStyle24
        Me.sc3.HeaderText = "sc3"
        Me.sc3.Name = "sc3"
        Me.sc3.Width = 40
        '
        'sc4
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc4.DefaultCellStyle = DataGridViewCellStyle25
        Me.sc4.HeaderText = "sc4"
        Me.sc4.Name = "sc4"
        Me.sc4.Width = 40
        '
        'sc5
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc5.DefaultCellStyle = DataGridViewCellStyle26
        Me.sc5.HeaderText = "sc5"
        Me.sc5.Name = "sc5"
        Me.sc5.Width = 40
        '
        'PercAz
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercAz.DefaultCellStyle = DataGridViewCellStyle27
        Me.PercAz.HeaderText = "%Az"
        Me.PercAz.Name = "PercAz"
        Me.PercAz.Width = 42
        '
        'PercAg
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercAg.DefaultCellStyle = DataGridViewCellStyle28
        Me.PercAg.HeaderText = "%Ag"
        Me.PercAg.Name = "PercAg"
        Me.PercAg.Width = 42
        '
        'PercAg1
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercAg1.DefaultCellStyle = DataGridViewCellStyle29
        Me.PercAg1.HeaderText = "%Ag1"
        Me.PercAg1.Name = "PercAg1"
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
        'ButtonChiudiGrid
        '
        Me.ButtonChiudiGrid.BackColor = System.Drawing.Color.Red
        Me.ButtonChiudiGrid.ForeColor = System.Drawing.Color.White
        Me.ButtonChiudiGrid.Location = New System.Drawing.Point(979, 15)
        Me.ButtonChiudiGrid.Name = "ButtonChiudiGrid"
        Me.ButtonChiudiGrid.Size = New System.Drawing.Size(20, 22)
        Me.ButtonChiudiGrid.TabIndex = 226
        Me.ButtonChiudiGrid.Text = "X"
        Me.ButtonChiudiGrid.UseVisualStyleBackColor = False
        Me.ButtonChiudiGrid.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(1057, 395)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(135, 60)
        Me.Button4.TabIndex = 243
        Me.Button4.Text = "Allegati"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(982, 21)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(52, 13)
        Me.Label55.TabIndex = 244
        Me.Label55.Text = "Nazione"
        '
        'txtNazioneR
        '
        Me.txtNazioneR.Location = New System.Drawing.Point(985, 38)
        Me.txtNazioneR.MaxLength = 2
        Me.txtNazioneR.Name = "txtNazioneR"
        Me.txtNazioneR.Size = New System.Drawing.Size(53, 21)
        Me.txtNazioneR.TabIndex = 243
        Me.txtNazioneR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmMandanti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1795, 606)
        Me.Controls.Add(Me.Articoli)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Mandante)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.cmdBudget)
        Me.Controls.Add(Me.Trasporti)
        Me.Controls.Add(Me.Button4)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMandanti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco - Mandanti"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridOperatori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Mandante.ResumeLayout(False)
        Me.Mandante.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Articoli.ResumeLayout(False)
        Me.Articoli.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

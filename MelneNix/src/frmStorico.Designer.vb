<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStorico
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStorico))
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
        Me.txtIDCliS = New System.Windows.Forms.TextBox()
        Me.cbClienteS = New System.Windows.Forms.ComboBox()
        Me.cbMandanteS = New System.Windows.Forms.ComboBox()
        Me.txtIDManS = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCerca1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DettStorico = New System.Windows.Forms.DataGridView()
        Me.IDMag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Molt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotQNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoList = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scontistica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzNetto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Iva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SC1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SC2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SC3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SC4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SC5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAG1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblNumRigheOrdine = New System.Windows.Forms.Label()
        Me.lblCaric = New System.Windows.Forms.Label()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonFast = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdApplica = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtCerca2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Al = New System.Windows.Forms.DateTimePicker()
        Me.Dal = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupOrdineFast = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridFast = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaCodArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellDescrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaQtà = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaUM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaMolt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaCF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaQnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaPListino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaPNetto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaPercIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaSC1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaSC2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaSC3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaSC4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaSC5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaPercAZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaPercAG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellaPercAG1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotQnt2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Famiglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.txtFamiglia = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DettStorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupOrdineFast.SuspendLayout()
        CType(Me.DataGridFast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtIDCliS
        '
        Me.txtIDCliS.Enabled = False
        Me.txtIDCliS.Location = New System.Drawing.Point(733, 41)
        Me.txtIDCliS.MaxLength = 2
        Me.txtIDCliS.Name = "txtIDCliS"
        Me.txtIDCliS.Size = New System.Drawing.Size(45, 28)
        Me.txtIDCliS.TabIndex = 180
        Me.txtIDCliS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbClienteS
        '
        Me.cbClienteS.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbClienteS.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbClienteS.BackColor = System.Drawing.SystemColors.Window
        Me.cbClienteS.FormattingEnabled = True
        Me.cbClienteS.ItemHeight = 20
        Me.cbClienteS.Location = New System.Drawing.Point(182, 41)
        Me.cbClienteS.Name = "cbClienteS"
        Me.cbClienteS.Size = New System.Drawing.Size(550, 28)
        Me.cbClienteS.TabIndex = 179
        '
        'cbMandanteS
        '
        Me.cbMandanteS.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandanteS.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandanteS.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandanteS.FormattingEnabled = True
        Me.cbMandanteS.ItemHeight = 20
        Me.cbMandanteS.Location = New System.Drawing.Point(182, 13)
        Me.cbMandanteS.Name = "cbMandanteS"
        Me.cbMandanteS.Size = New System.Drawing.Size(550, 28)
        Me.cbMandanteS.TabIndex = 178
        '
        'txtIDManS
        '
        Me.txtIDManS.Enabled = False
        Me.txtIDManS.Location = New System.Drawing.Point(733, 13)
        Me.txtIDManS.MaxLength = 2
        Me.txtIDManS.Name = "txtIDManS"
        Me.txtIDManS.Size = New System.Drawing.Size(45, 28)
        Me.txtIDManS.TabIndex = 175
        Me.txtIDManS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(112, 44)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 20)
        Me.Label46.TabIndex = 177
        Me.Label46.Text = "Cliente"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(112, 16)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(93, 20)
        Me.Label47.TabIndex = 176
        Me.Label47.Text = "Mandante"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 20)
        Me.Label1.TabIndex = 181
        Me.Label1.Text = "Codice"
        '
        'txtCerca1
        '
        Me.txtCerca1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCerca1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCerca1.Location = New System.Drawing.Point(72, 17)
        Me.txtCerca1.MaxLength = 250
        Me.txtCerca1.Multiline = True
        Me.txtCerca1.Name = "txtCerca1"
        Me.txtCerca1.Size = New System.Drawing.Size(167, 21)
        Me.txtCerca1.TabIndex = 227
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DettStorico)
        Me.GroupBox1.Controls.Add(Me.lblNumRigheOrdine)
        Me.GroupBox1.Location = New System.Drawing.Point(110, 117)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1044, 320)
        Me.GroupBox1.TabIndex = 229
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dettaglio Articoli"
        '
        'DettStorico
        '
        Me.DettStorico.AllowUserToAddRows = False
        Me.DettStorico.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DettStorico.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DettStorico.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DettStorico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DettStorico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDMag, Me.NumOrd, Me.DataOrd, Me.CodiceArt, Me.DesArt, Me.UM, Me.Molt, Me.CF, Me.QNT, Me.TotQNT, Me.PrezzoList, Me.Scontistica, Me.PrzNetto, Me.Iva, Me.IDRiga, Me.SC1, Me.SC2, Me.SC3, Me.SC4, Me.SC5, Me.PercAZ, Me.PercAG, Me.PercAG1})
        Me.DettStorico.Location = New System.Drawing.Point(10, 22)
        Me.DettStorico.MultiSelect = False
        Me.DettStorico.Name = "DettStorico"
        Me.DettStorico.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DettStorico.Size = New System.Drawing.Size(1028, 284)
        Me.DettStorico.TabIndex = 240
        Me.DettStorico.Visible = False
        '
        'IDMag
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.IDMag.DefaultCellStyle = DataGridViewCellStyle2
        Me.IDMag.HeaderText = "Num.Ord."
        Me.IDMag.Name = "IDMag"
        Me.IDMag.ReadOnly = True
        Me.IDMag.Width = 70
        '
        'NumOrd
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumOrd.DefaultCellStyle = DataGridViewCellStyle3
        Me.NumOrd.HeaderText = "Num.Ord.Mand."
        Me.NumOrd.Name = "NumOrd"
        Me.NumOrd.ReadOnly = True
        Me.NumOrd.Visible = False
        Me.NumOrd.Width = 40
        '
        'DataOrd
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataOrd.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataOrd.HeaderText = "Data Ordine"
        Me.DataOrd.Name = "DataOrd"
        Me.DataOrd.ReadOnly = True
        Me.DataOrd.Width = 80
        '
        'CodiceArt
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodiceArt.DefaultCellStyle = DataGridViewCellStyle5
        Me.CodiceArt.HeaderText = "Codice Art."
        Me.CodiceArt.Name = "CodiceArt"
        Me.CodiceArt.ReadOnly = True
        '
        'DesArt
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DesArt.DefaultCellStyle = DataGridViewCellStyle6
        Me.DesArt.HeaderText = "Descrizione"
        Me.DesArt.Name = "DesArt"
        Me.DesArt.ReadOnly = True
        Me.DesArt.Width = 200
        '
        'UM
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.UM.DefaultCellStyle = DataGridViewCellStyle7
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        Me.UM.Width = 40
        '
        'Molt
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Molt.DefaultCellStyle = DataGridViewCellStyle8
        Me.Molt.HeaderText = "Molt"
        Me.Molt.Name = "Molt"
        Me.Molt.ReadOnly = True
        Me.Molt.Width = 40
        '
        'CF
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CF.DefaultCellStyle = DataGridViewCellStyle9
        Me.CF.HeaderText = "CF"
        Me.CF.Name = "CF"
        Me.CF.ReadOnly = True
        Me.CF.Width = 30
        '
        'QNT
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.QNT.DefaultCellStyle = DataGridViewCellStyle10
        Me.QNT.HeaderText = "QNT"
        Me.QNT.Name = "QNT"
        Me.QNT.Width = 45
        '
        'TotQNT
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Lime
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotQNT.DefaultCellStyle = DataGridViewCellStyle11
        Me.TotQNT.HeaderText = "TotQnt"
        Me.TotQNT.Name = "TotQNT"
        Me.TotQNT.ReadOnly = True
        Me.TotQNT.Width = 60
        '
        'PrezzoList
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.PrezzoList.DefaultCellStyle = DataGridViewCellStyle12
        Me.PrezzoList.HeaderText = "PrzListino"
        Me.PrezzoList.Name = "PrezzoList"
        Me.PrezzoList.ReadOnly = True
        Me.PrezzoList.Width = 70
        '
        'Scontistica
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Scontistica.DefaultCellStyle = DataGridViewCellStyle13
        Me.Scontistica.HeaderText = "Sconto"
        Me.Scontistica.Name = "Scontistica"
        Me.Scontistica.ReadOnly = True
        Me.Scontistica.Width = 120
        '
        'PrzNetto
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.PrzNetto.DefaultCellStyle = DataGridViewCellStyle14
        Me.PrzNetto.HeaderText = "PrzNetto"
        Me.PrzNetto.Name = "PrzNetto"
        Me.PrzNetto.ReadOnly = True
        Me.PrzNetto.Width = 65
        '
        'Iva
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Iva.DefaultCellStyle = DataGridViewCellStyle15
        Me.Iva.HeaderText = "%Iva"
        Me.Iva.Name = "Iva"
        Me.Iva.ReadOnly = True
        Me.Iva.Width = 45
        '
        'IDRiga
        '
        Me.IDRiga.HeaderText = "IDRiga"
        Me.IDRiga.Name = "IDRiga"
        Me.IDRiga.Visible = False
        '
        'SC1
        '
        Me.SC1.HeaderText = "SC1"
        Me.SC1.Name = "SC1"
        Me.SC1.ReadOnly = True
        Me.SC1.Visible = False
        '
        'SC2
        '
        Me.SC2.HeaderText = "SC2"
        Me.SC2.Name = "SC2"
        Me.SC2.ReadOnly = True
        Me.SC2.Visible = False
        '
        'SC3
        '
        Me.SC3.HeaderText = "SC3"
        Me.SC3.Name = "SC3"
        Me.SC3.ReadOnly = True
        Me.SC3.Visible = False
        '
        'SC4
        '
        Me.SC4.HeaderText = "SC4"
        Me.SC4.Name = "SC4"
        Me.SC4.ReadOnly = True
        Me.SC4.Visible = False
        '
        'SC5
        '
        Me.SC5.HeaderText = "SC5"
        Me.SC5.Name = "SC5"
        Me.SC5.ReadOnly = True
        Me.SC5.Visible = False
        '
        'PercAZ
        '
        Me.PercAZ.HeaderText = "PercAZ"
        Me.PercAZ.Name = "PercAZ"
        Me.PercAZ.ReadOnly = True
        Me.PercAZ.Visible = False
        '
        'PercAG
        '
        Me.PercAG.HeaderText = "PercAG"
        Me.PercAG.Name = "PercAG"
        Me.PercAG.ReadOnly = True
        Me.PercAG.Visible = False
        '
        'PercAG1
        '
        Me.PercAG1.HeaderText = "PercAG1"
        Me.PercAG1.Name = "PercAG1"
        Me.PercAG1.ReadOnly = True
        Me.PercAG1.Visible = False
        '
        'lblNumRigheOrdine
        '
        Me.lblNumRigheOrdine.AutoSize = True
        Me.lblNumRigheOrdine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumRigheOrdine.Location = New System.Drawing.Point(150, 0)
        Me.lblNumRigheOrdine.Name = "lblNumRigheOrdine"
        Me.lblNumRigheOrdine.Size = New System.Drawing.Size(170, 20)
        Me.lblNumRigheOrdine.TabIndex = 239
        Me.lblNumRigheOrdine.Text = "NumRigheOrdine"
        '
        'lblCaric
        '
        Me.lblCaric.AutoSize = True
        Me.lblCaric.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric.Location = New System.Drawing.Point(770, -3)
        Me.lblCaric.Name = "lblCaric"
        Me.lblCaric.Size = New System.Drawing.Size(253, 20)
        Me.lblCaric.TabIndex = 230
        Me.lblCaric.Text = "Caricamento dati in corso ..."
        Me.lblCaric.Visible = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.Image = CType(resources.GetObject("cmdChiudi.Image"), System.Drawing.Image)
        Me.cmdChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdChiudi.Location = New System.Drawing.Point(8, 393)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(8, 20)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 30)
        Me.Button2.TabIndex = 234
        Me.Button2.Text = "Cerca"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.ButtonFast)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.cmdStampa)
        Me.GroupBox2.Controls.Add(Me.cmdApplica)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 434)
        Me.GroupBox2.TabIndex = 235
        Me.GroupBox2.TabStop = False
        '
        'ButtonFast
        '
        Me.ButtonFast.BackColor = System.Drawing.Color.Lime
        Me.ButtonFast.Image = CType(resources.GetObject("ButtonFast.Image"), System.Drawing.Image)
        Me.ButtonFast.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonFast.Location = New System.Drawing.Point(8, 85)
        Me.ButtonFast.Name = "ButtonFast"
        Me.ButtonFast.Size = New System.Drawing.Size(82, 54)
        Me.ButtonFast.TabIndex = 259
        Me.ButtonFast.Text = "ORDINE FAST"
        Me.ButtonFast.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonFast.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(11, 58)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(107, 24)
        Me.CheckBox2.TabIndex = 256
        Me.CheckBox2.Text = "TOP 100"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(8, 169)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(84, 54)
        Me.Button3.TabIndex = 252
        Me.Button3.Text = "Modifica Quantità"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(8, 226)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 50)
        Me.Button1.TabIndex = 251
        Me.Button1.Text = "Applica all'Ordine"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampa.Enabled = False
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStampa.Location = New System.Drawing.Point(8, 359)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(84, 30)
        Me.cmdStampa.TabIndex = 239
        Me.cmdStampa.Text = "Stampa"
        Me.cmdStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'cmdApplica
        '
        Me.cmdApplica.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdApplica.Image = CType(resources.GetObject("cmdApplica.Image"), System.Drawing.Image)
        Me.cmdApplica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdApplica.Location = New System.Drawing.Point(8, 300)
        Me.cmdApplica.Name = "cmdApplica"
        Me.cmdApplica.Size = New System.Drawing.Size(83, 50)
        Me.cmdApplica.TabIndex = 250
        Me.cmdApplica.Text = "Applica all'Ordine"
        Me.cmdApplica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdApplica.UseVisualStyleBackColor = False
        Me.cmdApplica.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtCerca2)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txtCerca1)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(110, 66)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(654, 47)
        Me.GroupBox3.TabIndex = 251
        Me.GroupBox3.TabStop = False
        '
        'txtCerca2
        '
        Me.txtCerca2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCerca2.Location = New System.Drawing.Point(324, 18)
        Me.txtCerca2.Name = "txtCerca2"
        Me.txtCerca2.Size = New System.Drawing.Size(319, 28)
        Me.txtCerca2.TabIndex = 230
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(245, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 20)
        Me.Label2.TabIndex = 229
        Me.Label2.Text = "Descrizione"
        '
        'Al
        '
        Me.Al.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Al.Location = New System.Drawing.Point(882, 90)
        Me.Al.Name = "Al"
        Me.Al.Size = New System.Drawing.Size(106, 28)
        Me.Al.TabIndex = 253
        '
        'Dal
        '
        Me.Dal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dal.Location = New System.Drawing.Point(770, 90)
        Me.Dal.Name = "Dal"
        Me.Dal.Size = New System.Drawing.Size(106, 28)
        Me.Dal.TabIndex = 252
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(773, 70)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(183, 24)
        Me.CheckBox1.TabIndex = 255
        Me.CheckBox1.Text = "Filtro per periodo"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupOrdineFast
        '
        Me.GroupOrdineFast.Controls.Add(Me.Label3)
        Me.GroupOrdineFast.Controls.Add(Me.DataGridFast)
        Me.GroupOrdineFast.Location = New System.Drawing.Point(1160, 117)
        Me.GroupOrdineFast.Name = "GroupOrdineFast"
        Me.GroupOrdineFast.Size = New System.Drawing.Size(1060, 320)
        Me.GroupOrdineFast.TabIndex = 258
        Me.GroupOrdineFast.TabStop = False
        Me.GroupOrdineFast.Text = "Articoli Ordinati"
        Me.GroupOrdineFast.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(155, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 20)
        Me.Label3.TabIndex = 242
        Me.Label3.Text = "NumRigheOrdine"
        '
        'DataGridFast
        '
        Me.DataGridFast.AllowUserToAddRows = False
        Me.DataGridFast.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridFast.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridFast.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.CellaCodArt, Me.CellDescrizione, Me.CellaQtà, Me.CellaUM, Me.CellaMolt, Me.CellaCF, Me.CellaQnt, Me.DataGridViewTextBoxColumn10, Me.CellaPListino, Me.DataGridViewTextBoxColumn12, Me.CellaPNetto, Me.DataGridViewTextBoxColumn3, Me.CellaPercIva, Me.DataGridViewTextBoxColumn15, Me.CellaSC1, Me.CellaSC2, Me.CellaSC3, Me.CellaSC4, Me.CellaSC5, Me.CellaPercAZ, Me.CellaPercAG, Me.CellaPercAG1, Me.TotQnt2, Me.Importo2, Me.Famiglia})
        Me.DataGridFast.Location = New System.Drawing.Point(10, 22)
        Me.DataGridFast.Name = "DataGridFast"
        Me.DataGridFast.RowHeadersWidth = 20
        Me.DataGridFast.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridFast.Size = New System.Drawing.Size(1039, 284)
        Me.DataGridFast.TabIndex = 241
        Me.DataGridFast.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn1.HeaderText = "Num.Ord."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn2.HeaderText = "Num.Ord.Mand."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 40
        '
        'CellaCodArt
        '
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellaCodArt.DefaultCellStyle = DataGridViewCellStyle18
        Me.CellaCodArt.HeaderText = "Codice Art."
        Me.CellaCodArt.Name = "CellaCodArt"
        Me.CellaCodArt.ReadOnly = True
        '
        'CellDescrizione
        '
        Me.CellDescrizione.HeaderText = "Descrizione"
        Me.CellDescrizione.Name = "CellDescrizione"
        Me.CellDescrizione.ReadOnly = True
        Me.CellDescrizione.Width = 290
        '
        'CellaQtà
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.Format = "N0"
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        Me.CellaQtà.DefaultCellStyle = DataGridViewCellStyle19
        Me.CellaQtà.HeaderText = "Qtà"
        Me.CellaQtà.Name = "CellaQtà"
        Me.CellaQtà.Width = 50
        '
        'CellaUM
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CellaUM.DefaultCellStyle = DataGridViewCellStyle20
        Me.CellaUM.HeaderText = "UM"
        Me.CellaUM.Name = "CellaUM"
        Me.CellaUM.ReadOnly = True
        Me.CellaUM.Visible = False
        Me.CellaUM.Width = 40
        '
        'CellaMolt
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CellaMolt.DefaultCellStyle = DataGridViewCellStyle21
        Me.CellaMolt.HeaderText = "Ult.TotQnt"
        Me.CellaMolt.Name = "CellaMolt"
        Me.CellaMolt.ReadOnly = True
        Me.CellaMolt.Width = 45
        '
        'CellaCF
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CellaCF.DefaultCellStyle = DataGridViewCellStyle22
        Me.CellaCF.HeaderText = "Molt."
        Me.CellaCF.Name = "CellaCF"
        Me.CellaCF.ReadOnly = True
        Me.CellaCF.Width = 35
        '
        'CellaQnt
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CellaQnt.DefaultCellStyle = DataGridViewCellStyle23
        Me.CellaQnt.HeaderText = "TotQnt"
        Me.CellaQnt.Name = "CellaQnt"
        Me.CellaQnt.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn10.HeaderText = "CF"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'CellaPListino
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.CellaPListino.DefaultCellStyle = DataGridViewCellStyle25
        Me.CellaPListino.HeaderText = "PrzListino"
        Me.CellaPListino.Name = "CellaPListino"
        Me.CellaPListino.ReadOnly = True
        Me.CellaPListino.Visible = False
        Me.CellaPListino.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn12.HeaderText = "Ult.           Sconto"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 120
        '
        'CellaPNetto
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = Nothing
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.Black
        Me.CellaPNetto.DefaultCellStyle = DataGridViewCellStyle27
        Me.CellaPNetto.HeaderText = "Ult. Prz.Netto"
        Me.CellaPNetto.Name = "CellaPNetto"
        Me.CellaPNetto.Width = 65
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn3.HeaderText = "Ult.         DataOrdine"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 90
        '
        'CellaPercIva
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CellaPercIva.DefaultCellStyle = DataGridViewCellStyle29
        Me.CellaPercIva.HeaderText = "%Iva"
        Me.CellaPercIva.Name = "CellaPercIva"
        Me.CellaPercIva.ReadOnly = True
        Me.CellaPercIva.Visible = False
        Me.CellaPercIva.Width = 45
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "IDRiga"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'CellaSC1
        '
        Me.CellaSC1.HeaderText = "SC1"
        Me.CellaSC1.Name = "CellaSC1"
        Me.CellaSC1.ReadOnly = True
        Me.CellaSC1.Visible = False
        '
        'CellaSC2
        '
        Me.CellaSC2.HeaderText = "SC2"
        Me.CellaSC2.Name = "CellaSC2"
        Me.CellaSC2.ReadOnly = True
        Me.CellaSC2.Visible = False
        '
        'CellaSC3
        '
        Me.CellaSC3.HeaderText = "SC3"
        Me.CellaSC3.Name = "CellaSC3"
        Me.CellaSC3.ReadOnly = True
        Me.CellaSC3.Visible = False
        '
        'CellaSC4
        '
        Me.CellaSC4.HeaderText = "SC4"
        Me.CellaSC4.Name = "CellaSC4"
        Me.CellaSC4.ReadOnly = True
        Me.CellaSC4.Visible = False
        '
        'CellaSC5
        '
        Me.CellaSC5.HeaderText = "SC5"
        Me.CellaSC5.Name = "CellaSC5"
        Me.CellaSC5.ReadOnly = True
        Me.CellaSC5.Visible = False
        '
        'CellaPercAZ
        '
        Me.CellaPercAZ.HeaderText = "PercAZ"
        Me.CellaPercAZ.Name = "CellaPercAZ"
        Me.CellaPercAZ.ReadOnly = True
        Me.CellaPercAZ.Visible = False
        '
        'CellaPercAG
        '
        Me.CellaPercAG.HeaderText = "PercAG"
        Me.CellaPercAG.Name = "CellaPercAG"
        Me.CellaPercAG.ReadOnly = True
        Me.CellaPercAG.Visible = False
        '
        'CellaPercAG1
        '
        Me.CellaPercAG1.HeaderText = "PercAG1"
        Me.CellaPercAG1.Name = "CellaPercAG1"
        Me.CellaPercAG1.ReadOnly = True
        Me.CellaPercAG1.Visible = False
        '
        'TotQnt2
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotQnt2.DefaultCellStyle = DataGridViewCellStyle30
        Me.TotQnt2.HeaderText = "TotQnt"
        Me.TotQnt2.Name = "TotQnt2"
        Me.TotQnt2.ReadOnly = True
        Me.TotQnt2.Width = 50
        '
        'Importo2
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = "0"
        Me.Importo2.DefaultCellStyle = DataGridViewCellStyle31
        Me.Importo2.HeaderText = "Importo"
        Me.Importo2.Name = "Importo2"
        Me.Importo2.ReadOnly = True
        Me.Importo2.Width = 70
        '
        'Famiglia
        '
        Me.Famiglia.HeaderText = "Famiglia"
        Me.Famiglia.Name = "Famiglia"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(844, 25)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(137, 20)
        Me.LinkLabel1.TabIndex = 266
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Nome Famiglia"
        '
        'Button12
        '
        Me.Button12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.Location = New System.Drawing.Point(1140, 40)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(30, 22)
        Me.Button12.TabIndex = 265
        Me.Button12.Text = "S"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.Location = New System.Drawing.Point(1109, 40)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(30, 22)
        Me.Button11.TabIndex = 264
        Me.Button11.Text = "T"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'txtFamiglia
        '
        Me.txtFamiglia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFamiglia.Location = New System.Drawing.Point(847, 41)
        Me.txtFamiglia.MaxLength = 55
        Me.txtFamiglia.Name = "txtFamiglia"
        Me.txtFamiglia.Size = New System.Drawing.Size(260, 28)
        Me.txtFamiglia.TabIndex = 263
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(1070, 87)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(84, 30)
        Me.Button9.TabIndex = 267
        Me.Button9.Text = "Azzera"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(8, 279)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(83, 50)
        Me.Button4.TabIndex = 260
        Me.Button4.Text = "Applica al Preventivo"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = False
        '
        'frmStorico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1179, 445)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.txtFamiglia)
        Me.Controls.Add(Me.GroupOrdineFast)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Al)
        Me.Controls.Add(Me.Dal)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblCaric)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtIDCliS)
        Me.Controls.Add(Me.cbClienteS)
        Me.Controls.Add(Me.cbMandanteS)
        Me.Controls.Add(Me.txtIDManS)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label47)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStorico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Storico Articoli"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DettStorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupOrdineFast.ResumeLayout(False)
        Me.GroupOrdineFast.PerformLayout()
        CType(Me.DataGridFast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtIDCliS As Windows.Forms.TextBox
    Friend WithEvents cbClienteS As Windows.Forms.ComboBox
    Friend WithEvents cbMandanteS As Windows.Forms.ComboBox
    Friend WithEvents txtIDManS As Windows.Forms.TextBox
    Friend WithEvents Label46 As Windows.Forms.Label
    Friend WithEvents Label47 As Windows.Forms.Label
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents txtCerca1 As Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents lblCaric As Windows.Forms.Label
    Friend WithEvents lblNumRigheOrdine As Windows.Forms.Label
    Friend WithEvents DettStorico As Windows.Forms.DataGridView
    Friend WithEvents cmdChiudi As Windows.Forms.Button
    Friend WithEvents Button2 As Windows.Forms.Button
    Friend WithEvents GroupBox2 As Windows.Forms.GroupBox
    Friend WithEvents cmdApplica As Windows.Forms.Button
    Friend WithEvents GroupBox3 As Windows.Forms.GroupBox
    Friend WithEvents txtCerca2 As Windows.Forms.TextBox
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents cmdStampa As Windows.Forms.Button
    Friend WithEvents Button1 As Windows.Forms.Button
    Friend WithEvents Button3 As Windows.Forms.Button
    Friend WithEvents Al As Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox2 As Windows.Forms.CheckBox
    Friend WithEvents Dal As Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox1 As Windows.Forms.CheckBox
    Friend WithEvents GroupOrdineFast As Windows.Forms.GroupBox
    Friend WithEvents ButtonFast As Windows.Forms.Button
    Friend WithEvents DataGridFast As Windows.Forms.DataGridView
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents LinkLabel1 As Windows.Forms.LinkLabel
    Friend WithEvents Button12 As Windows.Forms.Button
    Friend WithEvents Button11 As Windows.Forms.Button
    Friend WithEvents txtFamiglia As Windows.Forms.TextBox
    Friend WithEvents Button9 As Windows.Forms.Button
    Friend WithEvents IDMag As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumOrd As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataOrd As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceArt As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DesArt As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UM As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Molt As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CF As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QNT As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotQNT As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoList As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Scontistica As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrzNetto As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Iva As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDRiga As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SC1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SC2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SC3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SC4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SC5 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercAZ As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercAG As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercAG1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaCodArt As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellDescrizione As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaQtà As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaUM As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaMolt As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaCF As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaQnt As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaPListino As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaPNetto As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaPercIva As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaSC1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaSC2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaSC3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaSC4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaSC5 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaPercAZ As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaPercAG As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellaPercAG1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotQnt2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importo2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Famiglia As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button4 As Windows.Forms.Button
End Class

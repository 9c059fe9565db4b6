<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInevaso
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInevaso))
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblCaric = New System.Windows.Forms.Label()
        Me.DettOrdine = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Molt2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtaFatturato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Iva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzNetto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtaFatturata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.GridListaOrdini = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDOrdine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Evaso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.statoimg = New System.Windows.Forms.DataGridViewImageColumn()
        Me.evasoimg = New System.Windows.Forms.DataGridViewImageColumn()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.lblTot2 = New System.Windows.Forms.Label()
        Me.lblTot1 = New System.Windows.Forms.Label()
        Me.NB = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkDate = New System.Windows.Forms.CheckBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.cbSta = New System.Windows.Forms.ComboBox()
        Me.chkWeb = New System.Windows.Forms.CheckBox()
        Me.lblCaric1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RadioDataEva = New System.Windows.Forms.RadioButton()
        Me.RadioDataOrd = New System.Windows.Forms.RadioButton()
        Me.DateAl = New System.Windows.Forms.DateTimePicker()
        Me.DateDal = New System.Windows.Forms.DateTimePicker()
        Me.cbAge = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbCli = New System.Windows.Forms.ComboBox()
        Me.cbMan = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtCerca2 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdNuovo = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.lblTot3 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DettOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridListaOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lblTot3)
        Me.GroupBox2.Controls.Add(Me.lblCaric)
        Me.GroupBox2.Controls.Add(Me.DettOrdine)
        Me.GroupBox2.Controls.Add(Me.PictureBox8)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.PictureBox9)
        Me.GroupBox2.Controls.Add(Me.GridListaOrdini)
        Me.GroupBox2.Controls.Add(Me.PictureBox6)
        Me.GroupBox2.Controls.Add(Me.lblTot2)
        Me.GroupBox2.Controls.Add(Me.lblTot1)
        Me.GroupBox2.Controls.Add(Me.NB)
        Me.GroupBox2.Location = New System.Drawing.Point(111, 105)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1105, 485)
        Me.GroupBox2.TabIndex = 164
        Me.GroupBox2.TabStop = False
        '
        'lblCaric
        '
        Me.lblCaric.AutoSize = True
        Me.lblCaric.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric.Location = New System.Drawing.Point(588, 0)
        Me.lblCaric.Name = "lblCaric"
        Me.lblCaric.Size = New System.Drawing.Size(170, 13)
        Me.lblCaric.TabIndex = 265
        Me.lblCaric.Text = "Caricamento dati in corso ..."
        Me.lblCaric.Visible = False
        '
        'DettOrdine
        '
        Me.DettOrdine.AllowUserToAddRows = False
        Me.DettOrdine.AllowUserToDeleteRows = False
        Me.DettOrdine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettOrdine.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DettOrdine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DettOrdine.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Molt2, Me.DataGridViewTextBoxColumn7, Me.Qnt, Me.NR, Me.QtaFatturato, Me.Prezzo, Me.Iva, Me.Sconti, Me.PrzNetto, Me.Importo, Me.DataGridViewTextBoxColumn8, Me.p1, Me.p2, Me.p3, Me.DataGridViewTextBoxColumn3, Me.QtaFatturata})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DettOrdine.DefaultCellStyle = DataGridViewCellStyle2
        Me.DettOrdine.Location = New System.Drawing.Point(91, 35)
        Me.DettOrdine.Name = "DettOrdine"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettOrdine.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettOrdine.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DettOrdine.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DettOrdine.Size = New System.Drawing.Size(1092, 442)
        Me.DettOrdine.TabIndex = 264
        Me.DettOrdine.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codice Articolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descrizione Articolo"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.Width = 305
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn6.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 40
        '
        'Molt2
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Molt2.DefaultCellStyle = DataGridViewCellStyle8
        Me.Molt2.HeaderText = "MOLT"
        Me.Molt2.Name = "Molt2"
        Me.Molt2.ReadOnly = True
        Me.Molt2.Visible = False
        Me.Molt2.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn7.HeaderText = "CF"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'Qnt
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Qnt.DefaultCellStyle = DataGridViewCellStyle10
        Me.Qnt.HeaderText = "QNT"
        Me.Qnt.Name = "Qnt"
        Me.Qnt.ReadOnly = True
        Me.Qnt.Width = 50
        '
        'NR
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NR.DefaultCellStyle = DataGridViewCellStyle11
        Me.NR.HeaderText = "Qtà Ordinata"
        Me.NR.Name = "NR"
        Me.NR.ReadOnly = True
        Me.NR.Width = 60
        '
        'QtaFatturato
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.QtaFatturato.DefaultCellStyle = DataGridViewCellStyle12
        Me.QtaFatturato.HeaderText = "Qtà Non Fatturata"
        Me.QtaFatturato.Name = "QtaFatturato"
        Me.QtaFatturato.Width = 60
        '
        'Prezzo
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Prezzo.DefaultCellStyle = DataGridViewCellStyle13
        Me.Prezzo.HeaderText = "Prezzo"
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.Width = 80
        '
        'Iva
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Iva.DefaultCellStyle = DataGridViewCellStyle14
        Me.Iva.HeaderText = "Iva"
        Me.Iva.Name = "Iva"
        Me.Iva.Width = 40
        '
        'Sconti
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Sconti.DefaultCellStyle = DataGridViewCellStyle15
        Me.Sconti.HeaderText = "Sconti"
        Me.Sconti.Name = "Sconti"
        Me.Sconti.ReadOnly = True
        '
        'PrzNetto
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PrzNetto.DefaultCellStyle = DataGridViewCellStyle16
        Me.PrzNetto.HeaderText = "PrzNetto"
        Me.PrzNetto.Name = "PrzNetto"
        Me.PrzNetto.Width = 70
        '
        'Importo
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Importo.DefaultCellStyle = DataGridViewCellStyle17
        Me.Importo.HeaderText = "Importo"
        Me.Importo.Name = "Importo"
        Me.Importo.ReadOnly = True
        Me.Importo.ToolTipText = "Importo Ordine / Importo Inevaso"
        Me.Importo.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn8.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'p1
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p1.DefaultCellStyle = DataGridViewCellStyle19
        Me.p1.HeaderText = "%Az"
        Me.p1.Name = "p1"
        Me.p1.ReadOnly = True
        Me.p1.Width = 40
        '
        'p2
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p2.DefaultCellStyle = DataGridViewCellStyle20
        Me.p2.HeaderText = "%Ag"
        Me.p2.Name = "p2"
        Me.p2.ReadOnly = True
        Me.p2.Width = 40
        '
        'p3
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p3.DefaultCellStyle = DataGridViewCellStyle21
        Me.p3.HeaderText = "%Ag1"
        Me.p3.Name = "p3"
        Me.p3.ReadOnly = True
        Me.p3.Width = 45
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDOrdine"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'QtaFatturata
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.QtaFatturata.DefaultCellStyle = DataGridViewCellStyle22
        Me.QtaFatturata.HeaderText = "Qtà Fatturata"
        Me.QtaFatturata.Name = "QtaFatturata"
        Me.QtaFatturata.Width = 60
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(884, 11)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox8.TabIndex = 263
        Me.PictureBox8.TabStop = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(1005, 15)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(90, 13)
        Me.Label54.TabIndex = 262
        Me.Label54.Text = "Evaso Parziale"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(910, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(67, 13)
        Me.Label35.TabIndex = 261
        Me.Label35.Text = "Non Evaso"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(980, 11)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox9.TabIndex = 260
        Me.PictureBox9.TabStop = False
        '
        'GridListaOrdini
        '
        Me.GridListaOrdini.AllowUserToAddRows = False
        Me.GridListaOrdini.AllowUserToDeleteRows = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridListaOrdini.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.GridListaOrdini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridListaOrdini.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GridListaOrdini.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridListaOrdini.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.GridListaOrdini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridListaOrdini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.NumOrd, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.Cliente, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn16, Me.IDOrdine, Me.Stato, Me.Evaso, Me.statoimg, Me.evasoimg})
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridListaOrdini.DefaultCellStyle = DataGridViewCellStyle25
        Me.GridListaOrdini.Location = New System.Drawing.Point(9, 36)
        Me.GridListaOrdini.MultiSelect = False
        Me.GridListaOrdini.Name = "GridListaOrdini"
        Me.GridListaOrdini.ReadOnly = True
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridListaOrdini.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.GridListaOrdini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridListaOrdini.Size = New System.Drawing.Size(1090, 442)
        Me.GridListaOrdini.TabIndex = 43
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'NumOrd
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumOrd.DefaultCellStyle = DataGridViewCellStyle28
        Me.NumOrd.HeaderText = "Num."
        Me.NumOrd.Name = "NumOrd"
        Me.NumOrd.ReadOnly = True
        Me.NumOrd.Width = 52
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.Format = "d"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn10.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Ordine"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Evasione"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn12.HeaderText = "Mandante"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.Width = 210
        '
        'Cliente
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cliente.DefaultCellStyle = DataGridViewCellStyle32
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.ReadOnly = True
        Me.Cliente.Width = 255
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn13.HeaderText = "Imponibile"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn14.HeaderText = "Totale"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 85
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn16.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 230
        '
        'IDOrdine
        '
        Me.IDOrdine.HeaderText = "IDOrdine"
        Me.IDOrdine.Name = "IDOrdine"
        Me.IDOrdine.ReadOnly = True
        Me.IDOrdine.Visible = False
        '
        'Stato
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Stato.DefaultCellStyle = DataGridViewCellStyle36
        Me.Stato.HeaderText = "St."
        Me.Stato.Name = "Stato"
        Me.Stato.ReadOnly = True
        Me.Stato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Stato.Visible = False
        Me.Stato.Width = 35
        '
        'Evaso
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Evaso.DefaultCellStyle = DataGridViewCellStyle37
        Me.Evaso.HeaderText = "Ev."
        Me.Evaso.Name = "Evaso"
        Me.Evaso.ReadOnly = True
        Me.Evaso.Visible = False
        Me.Evaso.Width = 35
        '
        'statoimg
        '
        Me.statoimg.Description = "statoimg"
        Me.statoimg.HeaderText = ""
        Me.statoimg.Name = "statoimg"
        Me.statoimg.ReadOnly = True
        Me.statoimg.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.statoimg.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.statoimg.Visible = False
        Me.statoimg.Width = 40
        '
        'evasoimg
        '
        Me.evasoimg.Description = "evasoimg"
        Me.evasoimg.HeaderText = ""
        Me.evasoimg.Name = "evasoimg"
        Me.evasoimg.ReadOnly = True
        Me.evasoimg.Width = 40
        '
        'PictureBox6
        '
        Me.PictureBox6.ErrorImage = CType(resources.GetObject("PictureBox6.ErrorImage"), System.Drawing.Image)
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(838, 10)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(23, 22)
        Me.PictureBox6.TabIndex = 248
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Tag = ""
        '
        'lblTot2
        '
        Me.lblTot2.AutoSize = True
        Me.lblTot2.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot2.Location = New System.Drawing.Point(341, 17)
        Me.lblTot2.Name = "lblTot2"
        Me.lblTot2.Size = New System.Drawing.Size(52, 13)
        Me.lblTot2.TabIndex = 173
        Me.lblTot2.Text = "lblTot2"
        Me.lblTot2.Visible = False
        '
        'lblTot1
        '
        Me.lblTot1.AutoSize = True
        Me.lblTot1.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot1.Location = New System.Drawing.Point(69, 17)
        Me.lblTot1.Name = "lblTot1"
        Me.lblTot1.Size = New System.Drawing.Size(52, 13)
        Me.lblTot1.TabIndex = 172
        Me.lblTot1.Text = "lblTot1"
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.BackColor = System.Drawing.Color.Yellow
        Me.NB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Location = New System.Drawing.Point(6, 17)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(99, 13)
        Me.NB.TabIndex = 74
        Me.NB.Text = "Numero Ordini: "
        Me.NB.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.chkDate)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.cbSta)
        Me.GroupBox3.Controls.Add(Me.chkWeb)
        Me.GroupBox3.Controls.Add(Me.lblCaric1)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.RadioDataEva)
        Me.GroupBox3.Controls.Add(Me.RadioDataOrd)
        Me.GroupBox3.Controls.Add(Me.DateAl)
        Me.GroupBox3.Controls.Add(Me.DateDal)
        Me.GroupBox3.Controls.Add(Me.cbAge)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.cbCli)
        Me.GroupBox3.Controls.Add(Me.cbMan)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.txtCerca2)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Location = New System.Drawing.Point(110, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1105, 101)
        Me.GroupBox3.TabIndex = 163
        Me.GroupBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(604, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 13)
        Me.Label1.TabIndex = 261
        Me.Label1.Text = "Al"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(432, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 13)
        Me.Label2.TabIndex = 260
        Me.Label2.Text = "Dal"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(431, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 259
        Me.Label3.Text = "Numero"
        '
        'chkDate
        '
        Me.chkDate.AutoSize = True
        Me.chkDate.Location = New System.Drawing.Point(1000, 50)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(94, 17)
        Me.chkDate.TabIndex = 258
        Me.chkDate.Text = "Escludi date"
        Me.chkDate.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(431, 75)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(92, 13)
        Me.Label55.TabIndex = 257
        Me.Label55.Text = "Stagione/Linea"
        '
        'cbSta
        '
        Me.cbSta.FormattingEnabled = True
        Me.cbSta.Location = New System.Drawing.Point(536, 72)
        Me.cbSta.Name = "cbSta"
        Me.cbSta.Size = New System.Drawing.Size(265, 21)
        Me.cbSta.TabIndex = 168
        '
        'chkWeb
        '
        Me.chkWeb.AutoSize = True
        Me.chkWeb.Location = New System.Drawing.Point(596, 22)
        Me.chkWeb.Name = "chkWeb"
        Me.chkWeb.Size = New System.Drawing.Size(106, 17)
        Me.chkWeb.TabIndex = 224
        Me.chkWeb.Text = "Ordini da Web"
        Me.chkWeb.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkWeb.UseVisualStyleBackColor = True
        '
        'lblCaric1
        '
        Me.lblCaric1.AutoSize = True
        Me.lblCaric1.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric1.Location = New System.Drawing.Point(460, 0)
        Me.lblCaric1.Name = "lblCaric1"
        Me.lblCaric1.Size = New System.Drawing.Size(170, 13)
        Me.lblCaric1.TabIndex = 223
        Me.lblCaric1.Text = "Caricamento dati in corso ..."
        Me.lblCaric1.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Ricerca per ... "
        '
        'RadioDataEva
        '
        Me.RadioDataEva.AutoSize = True
        Me.RadioDataEva.Location = New System.Drawing.Point(877, 50)
        Me.RadioDataEva.Name = "RadioDataEva"
        Me.RadioDataEva.Size = New System.Drawing.Size(107, 17)
        Me.RadioDataEva.TabIndex = 170
        Me.RadioDataEva.Text = "Data Evasione"
        Me.RadioDataEva.UseVisualStyleBackColor = True
        '
        'RadioDataOrd
        '
        Me.RadioDataOrd.AutoSize = True
        Me.RadioDataOrd.Checked = True
        Me.RadioDataOrd.Location = New System.Drawing.Point(770, 49)
        Me.RadioDataOrd.Name = "RadioDataOrd"
        Me.RadioDataOrd.Size = New System.Drawing.Size(94, 17)
        Me.RadioDataOrd.TabIndex = 169
        Me.RadioDataOrd.TabStop = True
        Me.RadioDataOrd.Text = "Data Ordine"
        Me.RadioDataOrd.UseVisualStyleBackColor = False
        '
        'DateAl
        '
        Me.DateAl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateAl.Location = New System.Drawing.Point(626, 47)
        Me.DateAl.Name = "DateAl"
        Me.DateAl.Size = New System.Drawing.Size(110, 21)
        Me.DateAl.TabIndex = 167
        '
        'DateDal
        '
        Me.DateDal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateDal.Location = New System.Drawing.Point(490, 47)
        Me.DateDal.Name = "DateDal"
        Me.DateDal.Size = New System.Drawing.Size(110, 21)
        Me.DateDal.TabIndex = 166
        '
        'cbAge
        '
        Me.cbAge.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAge.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAge.FormattingEnabled = True
        Me.cbAge.Location = New System.Drawing.Point(72, 72)
        Me.cbAge.Name = "cbAge"
        Me.cbAge.Size = New System.Drawing.Size(350, 21)
        Me.cbAge.TabIndex = 164
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 164
        Me.Label6.Text = "Agente"
        '
        'cbCli
        '
        Me.cbCli.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCli.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCli.FormattingEnabled = True
        Me.cbCli.Location = New System.Drawing.Point(72, 46)
        Me.cbCli.Name = "cbCli"
        Me.cbCli.Size = New System.Drawing.Size(350, 21)
        Me.cbCli.TabIndex = 163
        '
        'cbMan
        '
        Me.cbMan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMan.FormattingEnabled = True
        Me.cbMan.Location = New System.Drawing.Point(72, 20)
        Me.cbMan.Name = "cbMan"
        Me.cbMan.Size = New System.Drawing.Size(350, 21)
        Me.cbMan.TabIndex = 162
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(651, 52)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(18, 13)
        Me.Label33.TabIndex = 84
        Me.Label33.Text = "Al"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(356, 51)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 13)
        Me.Label32.TabIndex = 82
        Me.Label32.Text = "Dal"
        '
        'txtCerca2
        '
        Me.txtCerca2.Location = New System.Drawing.Point(490, 21)
        Me.txtCerca2.MaxLength = 6
        Me.txtCerca2.Name = "txtCerca2"
        Me.txtCerca2.Size = New System.Drawing.Size(85, 21)
        Me.txtCerca2.TabIndex = 165
        Me.txtCerca2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(355, 25)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(52, 13)
        Me.Label31.TabIndex = 80
        Me.Label31.Text = "Numero"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(18, 51)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 13)
        Me.Label24.TabIndex = 77
        Me.Label24.Text = "Cliente"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 13)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Mandante"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.cmdElimina)
        Me.GroupBox1.Controls.Add(Me.cmdModifica)
        Me.GroupBox1.Controls.Add(Me.cmdSalva)
        Me.GroupBox1.Controls.Add(Me.cmdNuovo)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.cmdCerca)
        Me.GroupBox1.Controls.Add(Me.cmdChiudi)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(100, 585)
        Me.GroupBox1.TabIndex = 217
        Me.GroupBox1.TabStop = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Red
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.Window
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(10, 152)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(84, 30)
        Me.Button3.TabIndex = 248
        Me.Button3.Text = "Dettagli"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(9, 428)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 30)
        Me.Button1.TabIndex = 247
        Me.Button1.Text = "Chiudi"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdElimina
        '
        Me.cmdElimina.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdElimina.Enabled = False
        Me.cmdElimina.Image = CType(resources.GetObject("cmdElimina.Image"), System.Drawing.Image)
        Me.cmdElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdElimina.Location = New System.Drawing.Point(9, 51)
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
        Me.cmdModifica.Location = New System.Drawing.Point(9, 87)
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
        Me.cmdSalva.Location = New System.Drawing.Point(9, 392)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(84, 30)
        Me.cmdSalva.TabIndex = 242
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'cmdNuovo
        '
        Me.cmdNuovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuovo.Image = CType(resources.GetObject("cmdNuovo.Image"), System.Drawing.Image)
        Me.cmdNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNuovo.Location = New System.Drawing.Point(9, 356)
        Me.cmdNuovo.Name = "cmdNuovo"
        Me.cmdNuovo.Size = New System.Drawing.Size(84, 30)
        Me.cmdNuovo.TabIndex = 243
        Me.cmdNuovo.Text = "Nuovo"
        Me.cmdNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNuovo.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Enabled = False
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(9, 510)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 30)
        Me.Button2.TabIndex = 238
        Me.Button2.Text = "Stampa"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'cmdCerca
        '
        Me.cmdCerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCerca.Image = CType(resources.GetObject("cmdCerca.Image"), System.Drawing.Image)
        Me.cmdCerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCerca.Location = New System.Drawing.Point(10, 15)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(84, 30)
        Me.cmdCerca.TabIndex = 2
        Me.cmdCerca.Text = "Trova"
        Me.cmdCerca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCerca.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.Image = CType(resources.GetObject("cmdChiudi.Image"), System.Drawing.Image)
        Me.cmdChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdChiudi.Location = New System.Drawing.Point(9, 548)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'lblTot3
        '
        Me.lblTot3.AutoSize = True
        Me.lblTot3.BackColor = System.Drawing.SystemColors.Control
        Me.lblTot3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot3.Location = New System.Drawing.Point(613, 17)
        Me.lblTot3.Name = "lblTot3"
        Me.lblTot3.Size = New System.Drawing.Size(52, 13)
        Me.lblTot3.TabIndex = 266
        Me.lblTot3.Text = "lblTot3"
        Me.lblTot3.Visible = False
        '
        'frmInevaso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1224, 596)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInevaso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inevaso"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DettOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridListaOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GridListaOrdini As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTot2 As System.Windows.Forms.Label
    Friend WithEvents lblTot1 As System.Windows.Forms.Label
    Friend WithEvents NB As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkDate As System.Windows.Forms.CheckBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents cbSta As System.Windows.Forms.ComboBox
    Friend WithEvents chkWeb As System.Windows.Forms.CheckBox
    Friend WithEvents lblCaric1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RadioDataEva As System.Windows.Forms.RadioButton
    Friend WithEvents RadioDataOrd As System.Windows.Forms.RadioButton
    Friend WithEvents DateAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateDal As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbAge As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbCli As System.Windows.Forms.ComboBox
    Friend WithEvents cbMan As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtCerca2 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdModifica As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents DettOrdine As System.Windows.Forms.DataGridView
    Friend WithEvents lblCaric As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumOrd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDOrdine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Evaso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents statoimg As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents evasoimg As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Molt2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qnt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtaFatturato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prezzo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Iva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sconti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrzNetto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents p1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents p2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents p3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtaFatturata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblTot3 As System.Windows.Forms.Label
End Class

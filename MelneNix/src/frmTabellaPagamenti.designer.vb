<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTabellaPagamenti
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabellaPagamenti))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdNuovo = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.MandanteCliente = New System.Windows.Forms.GroupBox()
        Me.txtCod = New System.Windows.Forms.TextBox()
        Me.txtIDRiga = New System.Windows.Forms.TextBox()
        Me.chkScontoCassa = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPercScontoC = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbIvaPrimaR = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbFineMese = New System.Windows.Forms.ComboBox()
        Me.chkPareggiato = New System.Windows.Forms.CheckBox()
        Me.txtInt = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMeseEscluso = New System.Windows.Forms.TextBox()
        Me.txtAQuantiG = New System.Windows.Forms.TextBox()
        Me.txtPrima = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNumR = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.NB = New System.Windows.Forms.Label()
        Me.GridTrasporti = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2.SuspendLayout()
        Me.MandanteCliente.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridTrasporti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdElimina)
        Me.GroupBox2.Controls.Add(Me.cmdModifica)
        Me.GroupBox2.Controls.Add(Me.cmdSalva)
        Me.GroupBox2.Controls.Add(Me.cmdNuovo)
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 471)
        Me.GroupBox2.TabIndex = 238
        Me.GroupBox2.TabStop = False
        '
        'cmdElimina
        '
        Me.cmdElimina.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdElimina.Enabled = False
        Me.cmdElimina.Image = CType(resources.GetObject("cmdElimina.Image"), System.Drawing.Image)
        Me.cmdElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdElimina.Location = New System.Drawing.Point(10, 58)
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
        Me.cmdModifica.Location = New System.Drawing.Point(10, 94)
        Me.cmdModifica.Name = "cmdModifica"
        Me.cmdModifica.Size = New System.Drawing.Size(84, 30)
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
        Me.cmdSalva.Location = New System.Drawing.Point(10, 219)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(84, 30)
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
        Me.cmdNuovo.Location = New System.Drawing.Point(10, 183)
        Me.cmdNuovo.Name = "cmdNuovo"
        Me.cmdNuovo.Size = New System.Drawing.Size(84, 30)
        Me.cmdNuovo.TabIndex = 235
        Me.cmdNuovo.Text = "Nuovo"
        Me.cmdNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNuovo.UseVisualStyleBackColor = False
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
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.Image = CType(resources.GetObject("cmdChiudi.Image"), System.Drawing.Image)
        Me.cmdChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdChiudi.Location = New System.Drawing.Point(9, 431)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'MandanteCliente
        '
        Me.MandanteCliente.Controls.Add(Me.txtCod)
        Me.MandanteCliente.Controls.Add(Me.txtIDRiga)
        Me.MandanteCliente.Controls.Add(Me.chkScontoCassa)
        Me.MandanteCliente.Controls.Add(Me.Label3)
        Me.MandanteCliente.Controls.Add(Me.txtPercScontoC)
        Me.MandanteCliente.Controls.Add(Me.Label13)
        Me.MandanteCliente.Controls.Add(Me.cbIvaPrimaR)
        Me.MandanteCliente.Controls.Add(Me.Label12)
        Me.MandanteCliente.Controls.Add(Me.cbFineMese)
        Me.MandanteCliente.Controls.Add(Me.chkPareggiato)
        Me.MandanteCliente.Controls.Add(Me.txtInt)
        Me.MandanteCliente.Controls.Add(Me.Label11)
        Me.MandanteCliente.Controls.Add(Me.Label4)
        Me.MandanteCliente.Controls.Add(Me.Label7)
        Me.MandanteCliente.Controls.Add(Me.txtMeseEscluso)
        Me.MandanteCliente.Controls.Add(Me.txtAQuantiG)
        Me.MandanteCliente.Controls.Add(Me.txtPrima)
        Me.MandanteCliente.Controls.Add(Me.Label8)
        Me.MandanteCliente.Controls.Add(Me.txtNumR)
        Me.MandanteCliente.Controls.Add(Me.Label2)
        Me.MandanteCliente.Controls.Add(Me.txtDescrizione)
        Me.MandanteCliente.Controls.Add(Me.Label1)
        Me.MandanteCliente.Location = New System.Drawing.Point(115, 3)
        Me.MandanteCliente.Name = "MandanteCliente"
        Me.MandanteCliente.Size = New System.Drawing.Size(490, 191)
        Me.MandanteCliente.TabIndex = 237
        Me.MandanteCliente.TabStop = False
        '
        'txtCod
        '
        Me.txtCod.Enabled = False
        Me.txtCod.Location = New System.Drawing.Point(442, 28)
        Me.txtCod.MaxLength = 100
        Me.txtCod.Name = "txtCod"
        Me.txtCod.Size = New System.Drawing.Size(40, 24)
        Me.txtCod.TabIndex = 195
        Me.txtCod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDRiga
        '
        Me.txtIDRiga.Enabled = False
        Me.txtIDRiga.Location = New System.Drawing.Point(442, -1)
        Me.txtIDRiga.MaxLength = 100
        Me.txtIDRiga.Name = "txtIDRiga"
        Me.txtIDRiga.Size = New System.Drawing.Size(40, 24)
        Me.txtIDRiga.TabIndex = 194
        Me.txtIDRiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkScontoCassa
        '
        Me.chkScontoCassa.AutoSize = True
        Me.chkScontoCassa.Location = New System.Drawing.Point(7, 164)
        Me.chkScontoCassa.Name = "chkScontoCassa"
        Me.chkScontoCassa.Size = New System.Drawing.Size(80, 21)
        Me.chkScontoCassa.TabIndex = 11
        Me.chkScontoCassa.Text = "Sconto"
        Me.chkScontoCassa.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(114, 165)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(191, 17)
        Me.Label3.TabIndex = 192
        Me.Label3.Text = "% di Sconto su imponibile"
        '
        'txtPercScontoC
        '
        Me.txtPercScontoC.Location = New System.Drawing.Point(294, 160)
        Me.txtPercScontoC.MaxLength = 50
        Me.txtPercScontoC.Name = "txtPercScontoC"
        Me.txtPercScontoC.Size = New System.Drawing.Size(40, 24)
        Me.txtPercScontoC.TabIndex = 12
        Me.txtPercScontoC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(350, 131)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 17)
        Me.Label13.TabIndex = 190
        Me.Label13.Text = "A quanti giorni"
        '
        'cbIvaPrimaR
        '
        Me.cbIvaPrimaR.FormattingEnabled = True
        Me.cbIvaPrimaR.Items.AddRange(New Object() {"Si", "No"})
        Me.cbIvaPrimaR.Location = New System.Drawing.Point(294, 127)
        Me.cbIvaPrimaR.Name = "cbIvaPrimaR"
        Me.cbIvaPrimaR.Size = New System.Drawing.Size(41, 25)
        Me.cbIvaPrimaR.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(343, 97)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 17)
        Me.Label12.TabIndex = 188
        Me.Label12.Text = "Fine mese"
        '
        'cbFineMese
        '
        Me.cbFineMese.FormattingEnabled = True
        Me.cbFineMese.Items.AddRange(New Object() {"Si", "No"})
        Me.cbFineMese.Location = New System.Drawing.Point(442, 93)
        Me.cbFineMese.Name = "cbFineMese"
        Me.cbFineMese.Size = New System.Drawing.Size(41, 25)
        Me.cbFineMese.TabIndex = 8
        '
        'chkPareggiato
        '
        Me.chkPareggiato.AutoSize = True
        Me.chkPareggiato.Location = New System.Drawing.Point(9, 95)
        Me.chkPareggiato.Name = "chkPareggiato"
        Me.chkPareggiato.Size = New System.Drawing.Size(104, 21)
        Me.chkPareggiato.TabIndex = 6
        Me.chkPareggiato.Text = "Pareggiato"
        Me.chkPareggiato.UseVisualStyleBackColor = True
        '
        'txtInt
        '
        Me.txtInt.Location = New System.Drawing.Point(294, 62)
        Me.txtInt.MaxLength = 100
        Me.txtInt.Name = "txtInt"
        Me.txtInt.Size = New System.Drawing.Size(40, 24)
        Me.txtInt.TabIndex = 4
        Me.txtInt.Text = "0"
        Me.txtInt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(145, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(170, 17)
        Me.Label11.TabIndex = 185
        Me.Label11.Text = "Intervallo fra rate (gg.)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(145, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 17)
        Me.Label4.TabIndex = 182
        Me.Label4.Text = "Mese Escluso"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(145, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 17)
        Me.Label7.TabIndex = 181
        Me.Label7.Text = "Iva su prima rata"
        '
        'txtMeseEscluso
        '
        Me.txtMeseEscluso.Location = New System.Drawing.Point(294, 91)
        Me.txtMeseEscluso.MaxLength = 50
        Me.txtMeseEscluso.Name = "txtMeseEscluso"
        Me.txtMeseEscluso.Size = New System.Drawing.Size(40, 24)
        Me.txtMeseEscluso.TabIndex = 7
        Me.txtMeseEscluso.Text = "0"
        Me.txtMeseEscluso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAQuantiG
        '
        Me.txtAQuantiG.Location = New System.Drawing.Point(443, 127)
        Me.txtAQuantiG.MaxLength = 5
        Me.txtAQuantiG.Name = "txtAQuantiG"
        Me.txtAQuantiG.Size = New System.Drawing.Size(40, 24)
        Me.txtAQuantiG.TabIndex = 10
        Me.txtAQuantiG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrima
        '
        Me.txtPrima.Location = New System.Drawing.Point(443, 62)
        Me.txtPrima.MaxLength = 100
        Me.txtPrima.Name = "txtPrima"
        Me.txtPrima.Size = New System.Drawing.Size(40, 24)
        Me.txtPrima.TabIndex = 5
        Me.txtPrima.Text = "0"
        Me.txtPrima.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(339, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 17)
        Me.Label8.TabIndex = 180
        Me.Label8.Text = "Prima rata (gg.)"
        '
        'txtNumR
        '
        Me.txtNumR.Location = New System.Drawing.Point(102, 62)
        Me.txtNumR.MaxLength = 100
        Me.txtNumR.Name = "txtNumR"
        Me.txtNumR.Size = New System.Drawing.Size(40, 24)
        Me.txtNumR.TabIndex = 3
        Me.txtNumR.Text = "1"
        Me.txtNumR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 17)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Numero di rate"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(9, 28)
        Me.txtDescrizione.MaxLength = 100
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(429, 24)
        Me.txtDescrizione.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 17)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Descrizione"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NB)
        Me.GroupBox1.Location = New System.Drawing.Point(118, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(487, 273)
        Me.GroupBox1.TabIndex = 239
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Elenco"
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.Location = New System.Drawing.Point(223, 1)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(19, 17)
        Me.NB.TabIndex = 0
        Me.NB.Text = "#"
        '
        'GridTrasporti
        '
        Me.GridTrasporti.AllowUserToAddRows = False
        Me.GridTrasporti.AllowUserToDeleteRows = False
        Me.GridTrasporti.AllowUserToOrderColumns = True
        Me.GridTrasporti.AllowUserToResizeColumns = False
        Me.GridTrasporti.AllowUserToResizeRows = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridTrasporti.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTrasporti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridTrasporti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTrasporti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.Codice, Me.DataGridViewTextBoxColumn18})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridTrasporti.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridTrasporti.Location = New System.Drawing.Point(125, 218)
        Me.GridTrasporti.Name = "GridTrasporti"
        Me.GridTrasporti.ReadOnly = True
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTrasporti.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridTrasporti.RowHeadersVisible = False
        Me.GridTrasporti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTrasporti.Size = New System.Drawing.Size(467, 245)
        Me.GridTrasporti.TabIndex = 45
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 50
        '
        'Codice
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Codice.DefaultCellStyle = DataGridViewCellStyle18
        Me.Codice.HeaderText = "Cod."
        Me.Codice.Name = "Codice"
        Me.Codice.ReadOnly = True
        Me.Codice.Width = 43
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn18.HeaderText = "Descrizione pagamento"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 400
        '
        'frmTabellaPagamenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(617, 485)
        Me.Controls.Add(Me.GridTrasporti)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MandanteCliente)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTabellaPagamenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tabella Pagamenti"
        Me.GroupBox2.ResumeLayout(False)
        Me.MandanteCliente.ResumeLayout(False)
        Me.MandanteCliente.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridTrasporti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmdElimina As Button
    Friend WithEvents cmdModifica As Button
    Friend WithEvents cmdSalva As Button
    Friend WithEvents cmdNuovo As Button
    Friend WithEvents cmdCerca As Button
    Friend WithEvents cmdChiudi As Button
    Friend WithEvents MandanteCliente As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtMeseEscluso As TextBox
    Friend WithEvents txtAQuantiG As TextBox
    Friend WithEvents txtPrima As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtNumR As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents chkScontoCassa As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtPercScontoC As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents cbIvaPrimaR As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cbFineMese As ComboBox
    Friend WithEvents chkPareggiato As CheckBox
    Friend WithEvents txtInt As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GridTrasporti As DataGridView
    Friend WithEvents NB As Label
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents txtIDRiga As TextBox
    Friend WithEvents txtCod As TextBox
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents Codice As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
End Class

Partial Class frmEvasionePiu
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEvasionePiu))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.cmdElimRiga = New System.Windows.Forms.Button()
        Me.cmdInvia = New System.Windows.Forms.Button()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdNuovo = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBlok1 = New System.Windows.Forms.CheckBox()
        Me.chkDate = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cbStagione = New System.Windows.Forms.ComboBox()
        Me.txtIDPag = New System.Windows.Forms.TextBox()
        Me.cbPagamento = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtData2 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtData1 = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cbMandante = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbCliente = New System.Windows.Forms.ComboBox()
        Me.txtIDAge = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbAgente = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.cmdIns = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtIDOrd8 = New System.Windows.Forms.TextBox()
        Me.txtIDOrd7 = New System.Windows.Forms.TextBox()
        Me.txtIDOrd6 = New System.Windows.Forms.TextBox()
        Me.txtIDOrd5 = New System.Windows.Forms.TextBox()
        Me.txtIDOrd4 = New System.Windows.Forms.TextBox()
        Me.txtIDOrd3 = New System.Windows.Forms.TextBox()
        Me.txtIDOrd2 = New System.Windows.Forms.TextBox()
        Me.txtIDOrd1 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNumOrd8 = New System.Windows.Forms.TextBox()
        Me.txtNumOrd7 = New System.Windows.Forms.TextBox()
        Me.txtNumOrd6 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtNumOrd5 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNumOrd4 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNumOrd3 = New System.Windows.Forms.TextBox()
        Me.txtNumOrd2 = New System.Windows.Forms.TextBox()
        Me.txtNumOrd1 = New System.Windows.Forms.TextBox()
        Me.GroupOrdineFast = New System.Windows.Forms.GroupBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cmdApplicaSconto = New System.Windows.Forms.Button()
        Me.txtSconto = New System.Windows.Forms.TextBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtIvaSconto = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.txtPrzNetto = New System.Windows.Forms.TextBox()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.txtNR = New System.Windows.Forms.TextBox()
        Me.txtPrezzo = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtSc1 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtSc2 = New System.Windows.Forms.TextBox()
        Me.txtSc5 = New System.Windows.Forms.TextBox()
        Me.txtSc3 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtSc4 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtIvaTrasp = New System.Windows.Forms.TextBox()
        Me.txtIvaSpese = New System.Windows.Forms.TextBox()
        Me.txtTotSconto = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtTotSpese = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTotTrasporto = New System.Windows.Forms.TextBox()
        Me.GroupBoxRate = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.MandanteCliente = New System.Windows.Forms.GroupBox()
        Me.txtCod = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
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
        Me.Lista = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkPareggiato = New System.Windows.Forms.CheckBox()
        Me.txtNumR = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.ButtonChiudiGrid = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.listaOrdini = New System.Windows.Forms.DataGridView()
        Me.IDORD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Imponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodPag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodAge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.evaso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.evasoimg = New System.Windows.Forms.DataGridViewImageColumn()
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
        Me.IDOrdine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtaFatturata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.FATTURA = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtNumOrd = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtNettoMerce = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DateTimeF = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CheckBlok = New System.Windows.Forms.CheckBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupOrdineFast.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBoxRate.SuspendLayout()
        Me.MandanteCliente.SuspendLayout()
        CType(Me.Lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.listaOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DettOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FATTURA.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.cmdElimRiga)
        Me.GroupBox2.Controls.Add(Me.cmdInvia)
        Me.GroupBox2.Controls.Add(Me.cmdPDF)
        Me.GroupBox2.Controls.Add(Me.cmdAnnulla)
        Me.GroupBox2.Controls.Add(Me.cmdStampa)
        Me.GroupBox2.Controls.Add(Me.cmdElimina)
        Me.GroupBox2.Controls.Add(Me.cmdModifica)
        Me.GroupBox2.Controls.Add(Me.cmdSalva)
        Me.GroupBox2.Controls.Add(Me.cmdNuovo)
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 586)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(10, 462)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(84, 30)
        Me.Button10.TabIndex = 248
        Me.Button10.Text = "Rate "
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.UseVisualStyleBackColor = False
        '
        'cmdElimRiga
        '
        Me.cmdElimRiga.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdElimRiga.Enabled = False
        Me.cmdElimRiga.Image = CType(resources.GetObject("cmdElimRiga.Image"), System.Drawing.Image)
        Me.cmdElimRiga.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdElimRiga.Location = New System.Drawing.Point(6, 260)
        Me.cmdElimRiga.Name = "cmdElimRiga"
        Me.cmdElimRiga.Size = New System.Drawing.Size(84, 30)
        Me.cmdElimRiga.TabIndex = 247
        Me.cmdElimRiga.Text = "Elim.Riga"
        Me.cmdElimRiga.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdElimRiga.UseVisualStyleBackColor = False
        '
        'cmdInvia
        '
        Me.cmdInvia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdInvia.Enabled = False
        Me.cmdInvia.Image = CType(resources.GetObject("cmdInvia.Image"), System.Drawing.Image)
        Me.cmdInvia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdInvia.Location = New System.Drawing.Point(10, 396)
        Me.cmdInvia.Name = "cmdInvia"
        Me.cmdInvia.Size = New System.Drawing.Size(84, 30)
        Me.cmdInvia.TabIndex = 246
        Me.cmdInvia.Text = "Invia   "
        Me.cmdInvia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdInvia.UseVisualStyleBackColor = False
        '
        'cmdPDF
        '
        Me.cmdPDF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdPDF.Enabled = False
        Me.cmdPDF.Image = CType(resources.GetObject("cmdPDF.Image"), System.Drawing.Image)
        Me.cmdPDF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPDF.Location = New System.Drawing.Point(10, 362)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.Size = New System.Drawing.Size(84, 30)
        Me.cmdPDF.TabIndex = 245
        Me.cmdPDF.Text = "  PDF"
        Me.cmdPDF.UseVisualStyleBackColor = False
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAnnulla.Enabled = False
        Me.cmdAnnulla.Image = CType(resources.GetObject("cmdAnnulla.Image"), System.Drawing.Image)
        Me.cmdAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAnnulla.Location = New System.Drawing.Point(6, 52)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(84, 30)
        Me.cmdAnnulla.TabIndex = 103
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAnnulla.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampa.Enabled = False
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStampa.Location = New System.Drawing.Point(8, 328)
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
        Me.cmdElimina.Location = New System.Drawing.Point(7, 226)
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
        Me.cmdModifica.Location = New System.Drawing.Point(8, 294)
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
        Me.cmdSalva.Location = New System.Drawing.Point(7, 192)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(84, 30)
        Me.cmdSalva.TabIndex = 100
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'cmdNuovo
        '
        Me.cmdNuovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuovo.Image = CType(resources.GetObject("cmdNuovo.Image"), System.Drawing.Image)
        Me.cmdNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNuovo.Location = New System.Drawing.Point(7, 87)
        Me.cmdNuovo.Name = "cmdNuovo"
        Me.cmdNuovo.Size = New System.Drawing.Size(84, 30)
        Me.cmdNuovo.TabIndex = 104
        Me.cmdNuovo.Text = "Nuovo"
        Me.cmdNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNuovo.UseVisualStyleBackColor = False
        '
        'cmdCerca
        '
        Me.cmdCerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCerca.Enabled = False
        Me.cmdCerca.Image = CType(resources.GetObject("cmdCerca.Image"), System.Drawing.Image)
        Me.cmdCerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCerca.Location = New System.Drawing.Point(6, 17)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(84, 30)
        Me.cmdCerca.TabIndex = 102
        Me.cmdCerca.Text = "Cerca"
        Me.cmdCerca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCerca.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.Image = CType(resources.GetObject("cmdChiudi.Image"), System.Drawing.Image)
        Me.cmdChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdChiudi.Location = New System.Drawing.Point(8, 544)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBlok1)
        Me.GroupBox3.Controls.Add(Me.chkDate)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.cbStagione)
        Me.GroupBox3.Controls.Add(Me.txtIDPag)
        Me.GroupBox3.Controls.Add(Me.cbPagamento)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txtData2)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtData1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.cbMandante)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.cbCliente)
        Me.GroupBox3.Controls.Add(Me.txtIDAge)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.cbAgente)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(111, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(544, 150)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        '
        'CheckBlok1
        '
        Me.CheckBlok1.AutoSize = True
        Me.CheckBlok1.Checked = True
        Me.CheckBlok1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBlok1.Location = New System.Drawing.Point(276, 73)
        Me.CheckBlok1.Name = "CheckBlok1"
        Me.CheckBlok1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBlok1.TabIndex = 317
        Me.CheckBlok1.UseVisualStyleBackColor = True
        '
        'chkDate
        '
        Me.chkDate.AutoSize = True
        Me.chkDate.Location = New System.Drawing.Point(24, 127)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(94, 17)
        Me.chkDate.TabIndex = 315
        Me.chkDate.Text = "Escludi date"
        Me.chkDate.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(170, 73)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(92, 13)
        Me.Label31.TabIndex = 314
        Me.Label31.Text = "Stagione/Linea"
        '
        'cbStagione
        '
        Me.cbStagione.FormattingEnabled = True
        Me.cbStagione.Location = New System.Drawing.Point(294, 69)
        Me.cbStagione.Name = "cbStagione"
        Me.cbStagione.Size = New System.Drawing.Size(242, 21)
        Me.cbStagione.TabIndex = 313
        '
        'txtIDPag
        '
        Me.txtIDPag.Enabled = False
        Me.txtIDPag.Location = New System.Drawing.Point(469, 92)
        Me.txtIDPag.MaxLength = 2
        Me.txtIDPag.Name = "txtIDPag"
        Me.txtIDPag.ReadOnly = True
        Me.txtIDPag.Size = New System.Drawing.Size(45, 21)
        Me.txtIDPag.TabIndex = 312
        Me.txtIDPag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDPag.Visible = False
        '
        'cbPagamento
        '
        Me.cbPagamento.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbPagamento.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPagamento.BackColor = System.Drawing.SystemColors.Control
        Me.cbPagamento.Enabled = False
        Me.cbPagamento.FormattingEnabled = True
        Me.cbPagamento.ItemHeight = 13
        Me.cbPagamento.Location = New System.Drawing.Point(346, 94)
        Me.cbPagamento.Name = "cbPagamento"
        Me.cbPagamento.Size = New System.Drawing.Size(190, 21)
        Me.cbPagamento.TabIndex = 310
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Enabled = False
        Me.Label24.Location = New System.Drawing.Point(267, 97)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 13)
        Me.Label24.TabIndex = 311
        Me.Label24.Text = "Pagamento"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, -3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(398, 13)
        Me.Label12.TabIndex = 309
        Me.Label12.Text = "Seleziona la Mandante e il Cliente degli ordini da evadere ..."
        '
        'txtData2
        '
        Me.txtData2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData2.Location = New System.Drawing.Point(448, 122)
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(90, 21)
        Me.txtData2.TabIndex = 291
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(425, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 13)
        Me.Label4.TabIndex = 282
        Me.Label4.Text = "al"
        '
        'txtData1
        '
        Me.txtData1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData1.Location = New System.Drawing.Point(327, 121)
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(90, 21)
        Me.txtData1.TabIndex = 290
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(137, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 13)
        Me.Label5.TabIndex = 283
        Me.Label5.Text = "Intervallo Data Documenti"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 13)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Mandante"
        '
        'cbMandante
        '
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.Location = New System.Drawing.Point(86, 18)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(450, 21)
        Me.cbMandante.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 272
        Me.Label10.Text = "Cliente"
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 13
        Me.cbCliente.Location = New System.Drawing.Point(86, 44)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(450, 21)
        Me.cbCliente.TabIndex = 1
        '
        'txtIDAge
        '
        Me.txtIDAge.Enabled = False
        Me.txtIDAge.Location = New System.Drawing.Point(193, 91)
        Me.txtIDAge.MaxLength = 2
        Me.txtIDAge.Name = "txtIDAge"
        Me.txtIDAge.ReadOnly = True
        Me.txtIDAge.Size = New System.Drawing.Size(45, 21)
        Me.txtIDAge.TabIndex = 275
        Me.txtIDAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDAge.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(299, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 281
        Me.Label3.Text = "dal"
        '
        'cbAgente
        '
        Me.cbAgente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgente.BackColor = System.Drawing.SystemColors.Control
        Me.cbAgente.Enabled = False
        Me.cbAgente.FormattingEnabled = True
        Me.cbAgente.ItemHeight = 13
        Me.cbAgente.Location = New System.Drawing.Point(74, 93)
        Me.cbAgente.Name = "cbAgente"
        Me.cbAgente.Size = New System.Drawing.Size(190, 21)
        Me.cbAgente.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(21, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 274
        Me.Label1.Text = "Agente"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.cmdIns)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.txtIDOrd8)
        Me.GroupBox1.Controls.Add(Me.txtIDOrd7)
        Me.GroupBox1.Controls.Add(Me.txtIDOrd6)
        Me.GroupBox1.Controls.Add(Me.txtIDOrd5)
        Me.GroupBox1.Controls.Add(Me.txtIDOrd4)
        Me.GroupBox1.Controls.Add(Me.txtIDOrd3)
        Me.GroupBox1.Controls.Add(Me.txtIDOrd2)
        Me.GroupBox1.Controls.Add(Me.txtIDOrd1)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtNumOrd8)
        Me.GroupBox1.Controls.Add(Me.txtNumOrd7)
        Me.GroupBox1.Controls.Add(Me.txtNumOrd6)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtNumOrd5)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtNumOrd4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNumOrd3)
        Me.GroupBox1.Controls.Add(Me.txtNumOrd2)
        Me.GroupBox1.Controls.Add(Me.txtNumOrd1)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(661, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(556, 129)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.PaleGreen
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button13.Location = New System.Drawing.Point(6, 20)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(48, 98)
        Me.Button13.TabIndex = 334
        Me.Button13.Text = "Vedi"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'cmdIns
        '
        Me.cmdIns.BackColor = System.Drawing.Color.Lime
        Me.cmdIns.Image = CType(resources.GetObject("cmdIns.Image"), System.Drawing.Image)
        Me.cmdIns.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdIns.Location = New System.Drawing.Point(483, 17)
        Me.cmdIns.Name = "cmdIns"
        Me.cmdIns.Size = New System.Drawing.Size(67, 98)
        Me.cmdIns.TabIndex = 333
        Me.cmdIns.Text = "Inserisci"
        Me.cmdIns.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(454, 95)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(23, 21)
        Me.Button8.TabIndex = 332
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(454, 69)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(23, 21)
        Me.Button7.TabIndex = 331
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(454, 45)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(23, 21)
        Me.Button6.TabIndex = 330
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(454, 18)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(23, 21)
        Me.Button5.TabIndex = 329
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(241, 95)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(23, 21)
        Me.Button4.TabIndex = 328
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(241, 69)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(23, 21)
        Me.Button3.TabIndex = 327
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(241, 44)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(23, 21)
        Me.Button2.TabIndex = 326
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(241, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(23, 21)
        Me.Button1.TabIndex = 325
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtIDOrd8
        '
        Me.txtIDOrd8.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDOrd8.Enabled = False
        Me.txtIDOrd8.Location = New System.Drawing.Point(418, 95)
        Me.txtIDOrd8.Name = "txtIDOrd8"
        Me.txtIDOrd8.Size = New System.Drawing.Size(35, 21)
        Me.txtIDOrd8.TabIndex = 324
        Me.txtIDOrd8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDOrd7
        '
        Me.txtIDOrd7.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDOrd7.Enabled = False
        Me.txtIDOrd7.Location = New System.Drawing.Point(417, 68)
        Me.txtIDOrd7.Name = "txtIDOrd7"
        Me.txtIDOrd7.Size = New System.Drawing.Size(35, 21)
        Me.txtIDOrd7.TabIndex = 323
        Me.txtIDOrd7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDOrd6
        '
        Me.txtIDOrd6.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDOrd6.Enabled = False
        Me.txtIDOrd6.Location = New System.Drawing.Point(417, 44)
        Me.txtIDOrd6.Name = "txtIDOrd6"
        Me.txtIDOrd6.Size = New System.Drawing.Size(35, 21)
        Me.txtIDOrd6.TabIndex = 322
        Me.txtIDOrd6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDOrd5
        '
        Me.txtIDOrd5.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDOrd5.Enabled = False
        Me.txtIDOrd5.Location = New System.Drawing.Point(417, 18)
        Me.txtIDOrd5.Name = "txtIDOrd5"
        Me.txtIDOrd5.Size = New System.Drawing.Size(35, 21)
        Me.txtIDOrd5.TabIndex = 321
        Me.txtIDOrd5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDOrd4
        '
        Me.txtIDOrd4.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDOrd4.Enabled = False
        Me.txtIDOrd4.Location = New System.Drawing.Point(206, 96)
        Me.txtIDOrd4.Name = "txtIDOrd4"
        Me.txtIDOrd4.Size = New System.Drawing.Size(35, 21)
        Me.txtIDOrd4.TabIndex = 320
        Me.txtIDOrd4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDOrd3
        '
        Me.txtIDOrd3.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDOrd3.Enabled = False
        Me.txtIDOrd3.Location = New System.Drawing.Point(206, 69)
        Me.txtIDOrd3.Name = "txtIDOrd3"
        Me.txtIDOrd3.Size = New System.Drawing.Size(35, 21)
        Me.txtIDOrd3.TabIndex = 319
        Me.txtIDOrd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDOrd2
        '
        Me.txtIDOrd2.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDOrd2.Enabled = False
        Me.txtIDOrd2.Location = New System.Drawing.Point(206, 44)
        Me.txtIDOrd2.Name = "txtIDOrd2"
        Me.txtIDOrd2.Size = New System.Drawing.Size(35, 21)
        Me.txtIDOrd2.TabIndex = 318
        Me.txtIDOrd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDOrd1
        '
        Me.txtIDOrd1.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDOrd1.Enabled = False
        Me.txtIDOrd1.Location = New System.Drawing.Point(206, 18)
        Me.txtIDOrd1.Name = "txtIDOrd1"
        Me.txtIDOrd1.Size = New System.Drawing.Size(35, 21)
        Me.txtIDOrd1.TabIndex = 317
        Me.txtIDOrd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(267, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 13)
        Me.Label15.TabIndex = 316
        Me.Label15.Text = "NumOrd8"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(267, 71)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 13)
        Me.Label14.TabIndex = 315
        Me.Label14.Text = "NumOrd7"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(267, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 314
        Me.Label13.Text = "NumOrd6"
        '
        'txtNumOrd8
        '
        Me.txtNumOrd8.Location = New System.Drawing.Point(331, 95)
        Me.txtNumOrd8.Name = "txtNumOrd8"
        Me.txtNumOrd8.Size = New System.Drawing.Size(85, 21)
        Me.txtNumOrd8.TabIndex = 9
        Me.txtNumOrd8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumOrd7
        '
        Me.txtNumOrd7.Location = New System.Drawing.Point(331, 68)
        Me.txtNumOrd7.Name = "txtNumOrd7"
        Me.txtNumOrd7.Size = New System.Drawing.Size(85, 21)
        Me.txtNumOrd7.TabIndex = 8
        Me.txtNumOrd7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumOrd6
        '
        Me.txtNumOrd6.Location = New System.Drawing.Point(331, 43)
        Me.txtNumOrd6.Name = "txtNumOrd6"
        Me.txtNumOrd6.Size = New System.Drawing.Size(85, 21)
        Me.txtNumOrd6.TabIndex = 7
        Me.txtNumOrd6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(267, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 13)
        Me.Label11.TabIndex = 310
        Me.Label11.Text = "NumOrd5"
        '
        'txtNumOrd5
        '
        Me.txtNumOrd5.Location = New System.Drawing.Point(331, 18)
        Me.txtNumOrd5.Name = "txtNumOrd5"
        Me.txtNumOrd5.Size = New System.Drawing.Size(85, 21)
        Me.txtNumOrd5.TabIndex = 6
        Me.txtNumOrd5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, -3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(540, 13)
        Me.Label9.TabIndex = 308
        Me.Label9.Text = "Seleziona gli ordini da evadere ... (Tasto F9 sulla prima casella per elenco ordin" & _
            "i)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(56, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 13)
        Me.Label8.TabIndex = 307
        Me.Label8.Text = "NumOrd4"
        '
        'txtNumOrd4
        '
        Me.txtNumOrd4.Location = New System.Drawing.Point(120, 96)
        Me.txtNumOrd4.Name = "txtNumOrd4"
        Me.txtNumOrd4.Size = New System.Drawing.Size(85, 21)
        Me.txtNumOrd4.TabIndex = 5
        Me.txtNumOrd4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(56, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 305
        Me.Label7.Text = "NumOrd3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(56, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 304
        Me.Label6.Text = "NumOrd2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(56, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 303
        Me.Label2.Text = "NumOrd1"
        '
        'txtNumOrd3
        '
        Me.txtNumOrd3.Location = New System.Drawing.Point(120, 69)
        Me.txtNumOrd3.Name = "txtNumOrd3"
        Me.txtNumOrd3.Size = New System.Drawing.Size(85, 21)
        Me.txtNumOrd3.TabIndex = 4
        Me.txtNumOrd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumOrd2
        '
        Me.txtNumOrd2.Location = New System.Drawing.Point(120, 44)
        Me.txtNumOrd2.Name = "txtNumOrd2"
        Me.txtNumOrd2.Size = New System.Drawing.Size(85, 21)
        Me.txtNumOrd2.TabIndex = 3
        Me.txtNumOrd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumOrd1
        '
        Me.txtNumOrd1.Location = New System.Drawing.Point(120, 18)
        Me.txtNumOrd1.Name = "txtNumOrd1"
        Me.txtNumOrd1.Size = New System.Drawing.Size(85, 21)
        Me.txtNumOrd1.TabIndex = 2
        Me.txtNumOrd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupOrdineFast
        '
        Me.GroupOrdineFast.Controls.Add(Me.Button17)
        Me.GroupOrdineFast.Controls.Add(Me.GroupBox6)
        Me.GroupOrdineFast.Controls.Add(Me.txtIvaSconto)
        Me.GroupOrdineFast.Controls.Add(Me.GroupBox5)
        Me.GroupOrdineFast.Controls.Add(Me.TextBox7)
        Me.GroupOrdineFast.Controls.Add(Me.Label29)
        Me.GroupOrdineFast.Controls.Add(Me.TextBox6)
        Me.GroupOrdineFast.Controls.Add(Me.Button11)
        Me.GroupOrdineFast.Controls.Add(Me.Label27)
        Me.GroupOrdineFast.Controls.Add(Me.txtIvaTrasp)
        Me.GroupOrdineFast.Controls.Add(Me.txtIvaSpese)
        Me.GroupOrdineFast.Controls.Add(Me.txtTotSconto)
        Me.GroupOrdineFast.Controls.Add(Me.Label59)
        Me.GroupOrdineFast.Controls.Add(Me.txtTotSpese)
        Me.GroupOrdineFast.Controls.Add(Me.Label26)
        Me.GroupOrdineFast.Controls.Add(Me.txtTotTrasporto)
        Me.GroupOrdineFast.Controls.Add(Me.GroupBoxRate)
        Me.GroupOrdineFast.Controls.Add(Me.GroupBox4)
        Me.GroupOrdineFast.Controls.Add(Me.DettOrdine)
        Me.GroupOrdineFast.Controls.Add(Me.Label16)
        Me.GroupOrdineFast.Location = New System.Drawing.Point(112, 233)
        Me.GroupOrdineFast.Name = "GroupOrdineFast"
        Me.GroupOrdineFast.Size = New System.Drawing.Size(1106, 360)
        Me.GroupOrdineFast.TabIndex = 259
        Me.GroupOrdineFast.TabStop = False
        Me.GroupOrdineFast.Text = "Articoli Ordinati"
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Yellow
        Me.Button17.Location = New System.Drawing.Point(860, 319)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(64, 34)
        Me.Button17.TabIndex = 329
        Me.Button17.Text = "Sconto in %"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmdApplicaSconto)
        Me.GroupBox6.Controls.Add(Me.txtSconto)
        Me.GroupBox6.Controls.Add(Me.RadioButton5)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Location = New System.Drawing.Point(631, 271)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(293, 45)
        Me.GroupBox6.TabIndex = 328
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Visible = False
        '
        'cmdApplicaSconto
        '
        Me.cmdApplicaSconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdApplicaSconto.BackColor = System.Drawing.Color.Orange
        Me.cmdApplicaSconto.Location = New System.Drawing.Point(215, 13)
        Me.cmdApplicaSconto.Name = "cmdApplicaSconto"
        Me.cmdApplicaSconto.Size = New System.Drawing.Size(75, 23)
        Me.cmdApplicaSconto.TabIndex = 245
        Me.cmdApplicaSconto.Text = "Applica"
        Me.cmdApplicaSconto.UseVisualStyleBackColor = False
        '
        'txtSconto
        '
        Me.txtSconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSconto.Location = New System.Drawing.Point(68, 14)
        Me.txtSconto.Name = "txtSconto"
        Me.txtSconto.Size = New System.Drawing.Size(90, 21)
        Me.txtSconto.TabIndex = 241
        Me.txtSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RadioButton5
        '
        Me.RadioButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.ForeColor = System.Drawing.Color.Orange
        Me.RadioButton5.Location = New System.Drawing.Point(162, 16)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(51, 17)
        Me.RadioButton5.TabIndex = 243
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "in %"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Orange
        Me.Label41.Location = New System.Drawing.Point(9, 18)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 13)
        Me.Label41.TabIndex = 242
        Me.Label41.Text = "SCONTO"
        '
        'txtIvaSconto
        '
        Me.txtIvaSconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIvaSconto.BackColor = System.Drawing.SystemColors.Control
        Me.txtIvaSconto.Location = New System.Drawing.Point(833, 326)
        Me.txtIvaSconto.Name = "txtIvaSconto"
        Me.txtIvaSconto.Size = New System.Drawing.Size(23, 21)
        Me.txtIvaSconto.TabIndex = 323
        Me.txtIvaSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.Button16)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Button15)
        Me.GroupBox5.Controls.Add(Me.txtPrzNetto)
        Me.GroupBox5.Controls.Add(Me.txtImporto)
        Me.GroupBox5.Controls.Add(Me.txtNR)
        Me.GroupBox5.Controls.Add(Me.txtPrezzo)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.txtSc1)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.txtSc2)
        Me.GroupBox5.Controls.Add(Me.txtSc5)
        Me.GroupBox5.Controls.Add(Me.txtSc3)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.txtSc4)
        Me.GroupBox5.Location = New System.Drawing.Point(245, 96)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(304, 209)
        Me.GroupBox5.TabIndex = 327
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Imposta Valori riga selezionata"
        Me.GroupBox5.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Enabled = False
        Me.Label40.Location = New System.Drawing.Point(11, 137)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(73, 13)
        Me.Label40.TabIndex = 338
        Me.Label40.Text = "Prz.Unitario"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Enabled = False
        Me.Label39.Location = New System.Drawing.Point(160, 137)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 13)
        Me.Label39.TabIndex = 337
        Me.Label39.Text = "Importo"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Enabled = False
        Me.Label38.Location = New System.Drawing.Point(16, 56)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 13)
        Me.Label38.TabIndex = 336
        Me.Label38.Text = "Prz. Listino"
        '
        'Button16
        '
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button16.Location = New System.Drawing.Point(161, 171)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(80, 27)
        Me.Button16.TabIndex = 335
        Me.Button16.Text = "Exit"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Enabled = False
        Me.Label37.Location = New System.Drawing.Point(16, 29)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(88, 13)
        Me.Label37.TabIndex = 334
        Me.Label37.Text = "Q.TA Fatturato"
        '
        'Button15
        '
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.Location = New System.Drawing.Point(81, 171)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(80, 27)
        Me.Button15.TabIndex = 333
        Me.Button15.Text = "Calcola"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button15.UseVisualStyleBackColor = True
        '
        'txtPrzNetto
        '
        Me.txtPrzNetto.Location = New System.Drawing.Point(89, 133)
        Me.txtPrzNetto.MaxLength = 10
        Me.txtPrzNetto.Name = "txtPrzNetto"
        Me.txtPrzNetto.ReadOnly = True
        Me.txtPrzNetto.Size = New System.Drawing.Size(69, 21)
        Me.txtPrzNetto.TabIndex = 330
        Me.txtPrzNetto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImporto
        '
        Me.txtImporto.Location = New System.Drawing.Point(216, 133)
        Me.txtImporto.MaxLength = 10
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.ReadOnly = True
        Me.txtImporto.Size = New System.Drawing.Size(79, 21)
        Me.txtImporto.TabIndex = 331
        Me.txtImporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNR
        '
        Me.txtNR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNR.Location = New System.Drawing.Point(109, 25)
        Me.txtNR.MaxLength = 10
        Me.txtNR.Name = "txtNR"
        Me.txtNR.Size = New System.Drawing.Size(67, 21)
        Me.txtNR.TabIndex = 332
        Me.txtNR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrezzo
        '
        Me.txtPrezzo.Location = New System.Drawing.Point(109, 50)
        Me.txtPrezzo.MaxLength = 10
        Me.txtPrezzo.Name = "txtPrezzo"
        Me.txtPrezzo.Size = New System.Drawing.Size(97, 21)
        Me.txtPrezzo.TabIndex = 329
        Me.txtPrezzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(16, 81)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(275, 17)
        Me.Label32.TabIndex = 327
        Me.Label32.Text = "SCONTISTICA"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSc1
        '
        Me.txtSc1.Location = New System.Drawing.Point(17, 101)
        Me.txtSc1.MaxLength = 10
        Me.txtSc1.Name = "txtSc1"
        Me.txtSc1.Size = New System.Drawing.Size(40, 21)
        Me.txtSc1.TabIndex = 322
        Me.txtSc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(56, 105)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(16, 13)
        Me.Label36.TabIndex = 318
        Me.Label36.Text = "+"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(114, 105)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(16, 13)
        Me.Label35.TabIndex = 319
        Me.Label35.Text = "+"
        '
        'txtSc2
        '
        Me.txtSc2.Location = New System.Drawing.Point(73, 101)
        Me.txtSc2.MaxLength = 10
        Me.txtSc2.Name = "txtSc2"
        Me.txtSc2.Size = New System.Drawing.Size(40, 21)
        Me.txtSc2.TabIndex = 323
        Me.txtSc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSc5
        '
        Me.txtSc5.Location = New System.Drawing.Point(251, 101)
        Me.txtSc5.MaxLength = 10
        Me.txtSc5.Name = "txtSc5"
        Me.txtSc5.Size = New System.Drawing.Size(40, 21)
        Me.txtSc5.TabIndex = 326
        Me.txtSc5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSc3
        '
        Me.txtSc3.Location = New System.Drawing.Point(132, 101)
        Me.txtSc3.MaxLength = 10
        Me.txtSc3.Name = "txtSc3"
        Me.txtSc3.Size = New System.Drawing.Size(40, 21)
        Me.txtSc3.TabIndex = 324
        Me.txtSc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(173, 105)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(16, 13)
        Me.Label34.TabIndex = 320
        Me.Label34.Text = "+"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(234, 105)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(16, 13)
        Me.Label33.TabIndex = 321
        Me.Label33.Text = "+"
        '
        'txtSc4
        '
        Me.txtSc4.Location = New System.Drawing.Point(192, 101)
        Me.txtSc4.MaxLength = 10
        Me.txtSc4.Name = "txtSc4"
        Me.txtSc4.Size = New System.Drawing.Size(40, 21)
        Me.txtSc4.TabIndex = 325
        Me.txtSc4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(104, 326)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(60, 21)
        Me.TextBox7.TabIndex = 326
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 330)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 13)
        Me.Label29.TabIndex = 325
        Me.Label29.Text = "NR"
        '
        'TextBox6
        '
        Me.TextBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox6.Location = New System.Drawing.Point(42, 326)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(60, 21)
        Me.TextBox6.TabIndex = 324
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button11.BackColor = System.Drawing.Color.Lime
        Me.Button11.Location = New System.Drawing.Point(925, 319)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(174, 34)
        Me.Button11.TabIndex = 324
        Me.Button11.Text = "Ricalcola Totale e Scadenze"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(632, 330)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(107, 13)
        Me.Label27.TabIndex = 321
        Me.Label27.Text = "Importo SCONTO"
        '
        'txtIvaTrasp
        '
        Me.txtIvaTrasp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIvaTrasp.BackColor = System.Drawing.SystemColors.Control
        Me.txtIvaTrasp.Location = New System.Drawing.Point(383, 326)
        Me.txtIvaTrasp.Name = "txtIvaTrasp"
        Me.txtIvaTrasp.Size = New System.Drawing.Size(23, 21)
        Me.txtIvaTrasp.TabIndex = 317
        Me.txtIvaTrasp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIvaSpese
        '
        Me.txtIvaSpese.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIvaSpese.BackColor = System.Drawing.SystemColors.Control
        Me.txtIvaSpese.Location = New System.Drawing.Point(601, 326)
        Me.txtIvaSpese.Name = "txtIvaSpese"
        Me.txtIvaSpese.Size = New System.Drawing.Size(23, 21)
        Me.txtIvaSpese.TabIndex = 320
        Me.txtIvaSpese.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotSconto
        '
        Me.txtTotSconto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotSconto.Location = New System.Drawing.Point(741, 326)
        Me.txtTotSconto.Name = "txtTotSconto"
        Me.txtTotSconto.Size = New System.Drawing.Size(91, 21)
        Me.txtTotSconto.TabIndex = 322
        Me.txtTotSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(420, 330)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(94, 13)
        Me.Label59.TabIndex = 319
        Me.Label59.Text = "Importo SPESE"
        '
        'txtTotSpese
        '
        Me.txtTotSpese.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotSpese.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotSpese.Location = New System.Drawing.Point(520, 326)
        Me.txtTotSpese.Name = "txtTotSpese"
        Me.txtTotSpese.Size = New System.Drawing.Size(80, 21)
        Me.txtTotSpese.TabIndex = 318
        Me.txtTotSpese.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(168, 330)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(128, 13)
        Me.Label26.TabIndex = 316
        Me.Label26.Text = "Importo TRASPORTO"
        '
        'txtTotTrasporto
        '
        Me.txtTotTrasporto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotTrasporto.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotTrasporto.Location = New System.Drawing.Point(302, 326)
        Me.txtTotTrasporto.Name = "txtTotTrasporto"
        Me.txtTotTrasporto.Size = New System.Drawing.Size(80, 21)
        Me.txtTotTrasporto.TabIndex = 315
        Me.txtTotTrasporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBoxRate
        '
        Me.GroupBoxRate.Controls.Add(Me.Button9)
        Me.GroupBoxRate.Controls.Add(Me.Label61)
        Me.GroupBoxRate.Controls.Add(Me.Label60)
        Me.GroupBoxRate.Controls.Add(Me.Button12)
        Me.GroupBoxRate.Controls.Add(Me.Label57)
        Me.GroupBoxRate.Controls.Add(Me.MandanteCliente)
        Me.GroupBoxRate.Controls.Add(Me.Lista)
        Me.GroupBoxRate.Controls.Add(Me.chkPareggiato)
        Me.GroupBoxRate.Controls.Add(Me.txtNumR)
        Me.GroupBoxRate.Controls.Add(Me.Label55)
        Me.GroupBoxRate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRate.Location = New System.Drawing.Point(567, 21)
        Me.GroupBoxRate.Name = "GroupBoxRate"
        Me.GroupBoxRate.Size = New System.Drawing.Size(530, 284)
        Me.GroupBoxRate.TabIndex = 314
        Me.GroupBoxRate.TabStop = False
        Me.GroupBoxRate.Visible = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Red
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(510, 1)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(20, 22)
        Me.Button9.TabIndex = 254
        Me.Button9.Text = "X"
        Me.Button9.UseVisualStyleBackColor = False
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
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(240, 1)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(50, 13)
        Me.Label60.TabIndex = 244
        Me.Label60.Text = "TOTALE"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(5, 60)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(50, 44)
        Me.Button12.TabIndex = 243
        Me.Button12.Text = "Rical."
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(5, 18)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 13)
        Me.Label57.TabIndex = 242
        Me.Label57.Text = "P."
        '
        'MandanteCliente
        '
        Me.MandanteCliente.Controls.Add(Me.txtCod)
        Me.MandanteCliente.Controls.Add(Me.TextBox5)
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
        'TextBox5
        '
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(442, -1)
        Me.TextBox5.MaxLength = 100
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(40, 21)
        Me.TextBox5.TabIndex = 194
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'Lista
        '
        Me.Lista.AllowUserToAddRows = False
        Me.Lista.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Lista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn19})
        Me.Lista.Location = New System.Drawing.Point(61, 16)
        Me.Lista.Name = "Lista"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Lista.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Lista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Lista.Size = New System.Drawing.Size(263, 89)
        Me.Lista.TabIndex = 239
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDMag"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn19.HeaderText = "DataRata"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'chkPareggiato
        '
        Me.chkPareggiato.AutoSize = True
        Me.chkPareggiato.Enabled = False
        Me.chkPareggiato.Location = New System.Drawing.Point(5, 36)
        Me.chkPareggiato.Name = "chkPareggiato"
        Me.chkPareggiato.Size = New System.Drawing.Size(15, 14)
        Me.chkPareggiato.TabIndex = 6
        Me.chkPareggiato.UseVisualStyleBackColor = True
        '
        'txtNumR
        '
        Me.txtNumR.Enabled = False
        Me.txtNumR.Location = New System.Drawing.Point(20, 33)
        Me.txtNumR.MaxLength = 100
        Me.txtNumR.Name = "txtNumR"
        Me.txtNumR.Size = New System.Drawing.Size(36, 21)
        Me.txtNumR.TabIndex = 3
        Me.txtNumR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(23, 18)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(31, 13)
        Me.Label55.TabIndex = 31
        Me.Label55.Text = "N.R."
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox7)
        Me.GroupBox4.Controls.Add(Me.PictureBox8)
        Me.GroupBox4.Controls.Add(Me.PictureBox9)
        Me.GroupBox4.Controls.Add(Me.ButtonChiudiGrid)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.listaOrdini)
        Me.GroupBox4.Location = New System.Drawing.Point(47, 48)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(368, 175)
        Me.GroupBox4.TabIndex = 310
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Lista Ordini"
        Me.GroupBox4.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(270, 1)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox7.TabIndex = 254
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(180, 1)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox8.TabIndex = 255
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(226, 1)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox9.TabIndex = 256
        Me.PictureBox9.TabStop = False
        '
        'ButtonChiudiGrid
        '
        Me.ButtonChiudiGrid.BackColor = System.Drawing.Color.Red
        Me.ButtonChiudiGrid.ForeColor = System.Drawing.Color.White
        Me.ButtonChiudiGrid.Location = New System.Drawing.Point(336, 0)
        Me.ButtonChiudiGrid.Name = "ButtonChiudiGrid"
        Me.ButtonChiudiGrid.Size = New System.Drawing.Size(20, 22)
        Me.ButtonChiudiGrid.TabIndex = 253
        Me.ButtonChiudiGrid.Text = "X"
        Me.ButtonChiudiGrid.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(87, 1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(51, 13)
        Me.Label22.TabIndex = 242
        Me.Label22.Text = "Label22"
        '
        'listaOrdini
        '
        Me.listaOrdini.AllowUserToAddRows = False
        Me.listaOrdini.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.listaOrdini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.listaOrdini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDORD, Me.DataGridViewTextBoxColumn9, Me.Data, Me.Imponibile, Me.CodPag, Me.CodAge, Me.evaso, Me.evasoimg})
        Me.listaOrdini.Location = New System.Drawing.Point(10, 22)
        Me.listaOrdini.Name = "listaOrdini"
        Me.listaOrdini.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.listaOrdini.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.listaOrdini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.listaOrdini.Size = New System.Drawing.Size(348, 144)
        Me.listaOrdini.TabIndex = 241
        '
        'IDORD
        '
        Me.IDORD.HeaderText = "IDord"
        Me.IDORD.Name = "IDORD"
        Me.IDORD.ReadOnly = True
        Me.IDORD.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn9.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'Data
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Data.DefaultCellStyle = DataGridViewCellStyle10
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        Me.Data.Width = 85
        '
        'Imponibile
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Imponibile.DefaultCellStyle = DataGridViewCellStyle11
        Me.Imponibile.HeaderText = "Imponibile"
        Me.Imponibile.Name = "Imponibile"
        Me.Imponibile.ReadOnly = True
        '
        'CodPag
        '
        Me.CodPag.HeaderText = "CodPag"
        Me.CodPag.Name = "CodPag"
        Me.CodPag.ReadOnly = True
        Me.CodPag.Visible = False
        Me.CodPag.Width = 40
        '
        'CodAge
        '
        Me.CodAge.HeaderText = "CodAge"
        Me.CodAge.Name = "CodAge"
        Me.CodAge.ReadOnly = True
        Me.CodAge.Visible = False
        Me.CodAge.Width = 40
        '
        'evaso
        '
        Me.evaso.HeaderText = "Ev"
        Me.evaso.Name = "evaso"
        Me.evaso.ReadOnly = True
        Me.evaso.Visible = False
        Me.evaso.Width = 40
        '
        'evasoimg
        '
        Me.evasoimg.HeaderText = ""
        Me.evasoimg.Name = "evasoimg"
        Me.evasoimg.ReadOnly = True
        Me.evasoimg.Width = 40
        '
        'DettOrdine
        '
        Me.DettOrdine.AllowUserToAddRows = False
        Me.DettOrdine.AllowUserToDeleteRows = False
        Me.DettOrdine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettOrdine.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DettOrdine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DettOrdine.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Molt2, Me.DataGridViewTextBoxColumn7, Me.Qnt, Me.NR, Me.QtaFatturato, Me.Prezzo, Me.Iva, Me.Sconti, Me.PrzNetto, Me.Importo, Me.DataGridViewTextBoxColumn8, Me.p1, Me.p2, Me.p3, Me.IDOrdine, Me.QtaFatturata})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DettOrdine.DefaultCellStyle = DataGridViewCellStyle13
        Me.DettOrdine.Location = New System.Drawing.Point(6, 17)
        Me.DettOrdine.Name = "DettOrdine"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettOrdine.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DettOrdine.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DettOrdine.Size = New System.Drawing.Size(1092, 293)
        Me.DettOrdine.TabIndex = 243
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
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codice Articolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descrizione Articolo"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.Width = 305
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn6.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 40
        '
        'Molt2
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Molt2.DefaultCellStyle = DataGridViewCellStyle18
        Me.Molt2.HeaderText = "MOLT"
        Me.Molt2.Name = "Molt2"
        Me.Molt2.ReadOnly = True
        Me.Molt2.Visible = False
        Me.Molt2.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn7.HeaderText = "CF"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'Qnt
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Qnt.DefaultCellStyle = DataGridViewCellStyle20
        Me.Qnt.HeaderText = "QNT"
        Me.Qnt.Name = "Qnt"
        Me.Qnt.ReadOnly = True
        Me.Qnt.Width = 50
        '
        'NR
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NR.DefaultCellStyle = DataGridViewCellStyle21
        Me.NR.HeaderText = "TotQNT"
        Me.NR.Name = "NR"
        Me.NR.ReadOnly = True
        Me.NR.Width = 50
        '
        'QtaFatturato
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.QtaFatturato.DefaultCellStyle = DataGridViewCellStyle22
        Me.QtaFatturato.HeaderText = "Qtà Fatturato"
        Me.QtaFatturato.Name = "QtaFatturato"
        Me.QtaFatturato.Width = 60
        '
        'Prezzo
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Prezzo.DefaultCellStyle = DataGridViewCellStyle23
        Me.Prezzo.HeaderText = "Prezzo"
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.Width = 80
        '
        'Iva
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Iva.DefaultCellStyle = DataGridViewCellStyle24
        Me.Iva.HeaderText = "Iva"
        Me.Iva.Name = "Iva"
        Me.Iva.Width = 40
        '
        'Sconti
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Sconti.DefaultCellStyle = DataGridViewCellStyle25
        Me.Sconti.HeaderText = "Sconti"
        Me.Sconti.Name = "Sconti"
        '
        'PrzNetto
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PrzNetto.DefaultCellStyle = DataGridViewCellStyle26
        Me.PrzNetto.HeaderText = "PrzNetto"
        Me.PrzNetto.Name = "PrzNetto"
        Me.PrzNetto.Width = 70
        '
        'Importo
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Importo.DefaultCellStyle = DataGridViewCellStyle27
        Me.Importo.HeaderText = "Importo"
        Me.Importo.Name = "Importo"
        Me.Importo.ReadOnly = True
        Me.Importo.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn8.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'p1
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p1.DefaultCellStyle = DataGridViewCellStyle28
        Me.p1.HeaderText = "%Az"
        Me.p1.Name = "p1"
        Me.p1.ReadOnly = True
        Me.p1.Width = 40
        '
        'p2
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p2.DefaultCellStyle = DataGridViewCellStyle29
        Me.p2.HeaderText = "%Ag"
        Me.p2.Name = "p2"
        Me.p2.ReadOnly = True
        Me.p2.Width = 40
        '
        'p3
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p3.DefaultCellStyle = DataGridViewCellStyle30
        Me.p3.HeaderText = "%Ag1"
        Me.p3.Name = "p3"
        Me.p3.ReadOnly = True
        Me.p3.Width = 45
        '
        'IDOrdine
        '
        Me.IDOrdine.HeaderText = "IDOrdine"
        Me.IDOrdine.Name = "IDOrdine"
        Me.IDOrdine.Visible = False
        '
        'QtaFatturata
        '
        Me.QtaFatturata.HeaderText = "QtaFatturata"
        Me.QtaFatturata.Name = "QtaFatturata"
        Me.QtaFatturata.Width = 50
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(150, 1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 13)
        Me.Label16.TabIndex = 242
        Me.Label16.Text = "#"
        '
        'FATTURA
        '
        Me.FATTURA.Controls.Add(Me.Label25)
        Me.FATTURA.Controls.Add(Me.Label28)
        Me.FATTURA.Controls.Add(Me.txtNumOrd)
        Me.FATTURA.Controls.Add(Me.Label21)
        Me.FATTURA.Controls.Add(Me.Label20)
        Me.FATTURA.Controls.Add(Me.txtNettoMerce)
        Me.FATTURA.Controls.Add(Me.Label19)
        Me.FATTURA.Controls.Add(Me.TextBox4)
        Me.FATTURA.Controls.Add(Me.TextBox3)
        Me.FATTURA.Controls.Add(Me.TextBox2)
        Me.FATTURA.Controls.Add(Me.Label18)
        Me.FATTURA.Controls.Add(Me.DateTimeF)
        Me.FATTURA.Controls.Add(Me.Label17)
        Me.FATTURA.Controls.Add(Me.TextBox1)
        Me.FATTURA.Enabled = False
        Me.FATTURA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FATTURA.Location = New System.Drawing.Point(111, 169)
        Me.FATTURA.Name = "FATTURA"
        Me.FATTURA.Size = New System.Drawing.Size(1106, 45)
        Me.FATTURA.TabIndex = 260
        Me.FATTURA.TabStop = False
        Me.FATTURA.Text = "FATTURA"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Enabled = False
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(335, -1)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 13)
        Me.Label25.TabIndex = 314
        Me.Label25.Text = "idfat"
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(420, 20)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 13)
        Me.Label28.TabIndex = 322
        Me.Label28.Text = "Netto Merce"
        '
        'txtNumOrd
        '
        Me.txtNumOrd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumOrd.Enabled = False
        Me.txtNumOrd.Location = New System.Drawing.Point(325, 16)
        Me.txtNumOrd.Name = "txtNumOrd"
        Me.txtNumOrd.Size = New System.Drawing.Size(53, 21)
        Me.txtNumOrd.TabIndex = 311
        Me.txtNumOrd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(933, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 13)
        Me.Label21.TabIndex = 310
        Me.Label21.Text = "TOTALE"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(805, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 13)
        Me.Label20.TabIndex = 309
        Me.Label20.Text = "Iva"
        '
        'txtNettoMerce
        '
        Me.txtNettoMerce.Location = New System.Drawing.Point(514, 16)
        Me.txtNettoMerce.Name = "txtNettoMerce"
        Me.txtNettoMerce.ReadOnly = True
        Me.txtNettoMerce.Size = New System.Drawing.Size(90, 21)
        Me.txtNettoMerce.TabIndex = 313
        Me.txtNettoMerce.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(620, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 13)
        Me.Label19.TabIndex = 308
        Me.Label19.Text = "Imponibile"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox4.Location = New System.Drawing.Point(994, 16)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(106, 21)
        Me.TextBox4.TabIndex = 307
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(839, 16)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(91, 21)
        Me.TextBox3.TabIndex = 306
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(705, 16)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(91, 21)
        Me.TextBox2.TabIndex = 305
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(149, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 13)
        Me.Label18.TabIndex = 304
        Me.Label18.Text = "Data"
        '
        'DateTimeF
        '
        Me.DateTimeF.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeF.Location = New System.Drawing.Point(193, 16)
        Me.DateTimeF.Name = "DateTimeF"
        Me.DateTimeF.Size = New System.Drawing.Size(120, 21)
        Me.DateTimeF.TabIndex = 303
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 13)
        Me.Label17.TabIndex = 302
        Me.Label17.Text = "N°"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(38, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(104, 21)
        Me.TextBox1.TabIndex = 301
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Yellow
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(209, 220)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(519, 13)
        Me.Label30.TabIndex = 303
        Me.Label30.Text = "LE COLONNE CHE HANNO INTESTAZIONE COLORE VERDE POSSO ESSERE EDITATE"
        '
        'CheckBlok
        '
        Me.CheckBlok.AutoSize = True
        Me.CheckBlok.Checked = True
        Me.CheckBlok.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBlok.Location = New System.Drawing.Point(180, 34)
        Me.CheckBlok.Name = "CheckBlok"
        Me.CheckBlok.Size = New System.Drawing.Size(15, 14)
        Me.CheckBlok.TabIndex = 316
        Me.CheckBlok.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Enabled = False
        Me.Button14.Location = New System.Drawing.Point(770, 214)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(135, 25)
        Me.Button14.TabIndex = 317
        Me.Button14.Text = "Azzera Qtà Fatturato"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'frmEvasionePiu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1229, 606)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.CheckBlok)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.FATTURA)
        Me.Controls.Add(Me.GroupOrdineFast)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEvasionePiu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Evasione di più Ordini"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupOrdineFast.ResumeLayout(False)
        Me.GroupOrdineFast.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBoxRate.ResumeLayout(False)
        Me.GroupBoxRate.PerformLayout()
        Me.MandanteCliente.ResumeLayout(False)
        Me.MandanteCliente.PerformLayout()
        CType(Me.Lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.listaOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DettOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FATTURA.ResumeLayout(False)
        Me.FATTURA.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

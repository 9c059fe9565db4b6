Partial Class frmFatture
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFatture))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtData2R = New System.Windows.Forms.DateTimePicker()
        Me.txtData1R = New System.Windows.Forms.DateTimePicker()
        Me.cbTipoR = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.cbCompetenzaR = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtNumeroR = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.cbAgenteR = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbClienteR = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbMandanteR = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optDdt = New System.Windows.Forms.RadioButton()
        Me.OptTutte = New System.Windows.Forms.RadioButton()
        Me.cmdElimRiga = New System.Windows.Forms.Button()
        Me.cmdInvia = New System.Windows.Forms.Button()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.cmdFattEl = New System.Windows.Forms.Button()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.optVendite = New System.Windows.Forms.RadioButton()
        Me.optProvvigioni = New System.Windows.Forms.RadioButton()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdNuovo = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.GroupBoxProvv = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtValEnasarco = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.txtIDRiga = New System.Windows.Forms.TextBox()
        Me.txtData = New System.Windows.Forms.DateTimePicker()
        Me.txtIDMan = New System.Windows.Forms.TextBox()
        Me.cbCompetenza = New System.Windows.Forms.ComboBox()
        Me.cbMandante = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtNumero = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cmdPiu = New System.Windows.Forms.Button()
        Me.optFattura = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.optNota = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtIDFat = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtIDPag = New System.Windows.Forms.TextBox()
        Me.pgSending = New System.Windows.Forms.ProgressBar()
        Me.cbPagamento = New System.Windows.Forms.ComboBox()
        Me.sbStatus = New System.Windows.Forms.Label()
        Me.LabelPag = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtMaxEnasarco = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtPercSuRit = New System.Windows.Forms.TextBox()
        Me.cbAnnoRif = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtPercEna = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPercRit = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtPercIva = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdRicalcolo = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtTotIvato = New System.Windows.Forms.TextBox()
        Me.lblEnasarco = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTotRit = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTotEna = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTotTotale = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTotIva = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTotImponibile = New System.Windows.Forms.TextBox()
        Me.DettFatt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Iva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtNoteFatt = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblMassimaleRaggiunto = New System.Windows.Forms.Label()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.opt2 = New System.Windows.Forms.RadioButton()
        Me.opt1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtPRitS = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPRit = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPEna = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPIva = New System.Windows.Forms.TextBox()
        Me.cmdIns = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtDesArticolo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBoxVend = New System.Windows.Forms.GroupBox()
        Me.ButtonChiudiGrid = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IDMag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Molt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdMandanti = New System.Windows.Forms.Button()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.txtIDRigaV = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.lblF9 = New System.Windows.Forms.Label()
        Me.txtPrz = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtPercIvaV = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtQntV = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtImportoV = New System.Windows.Forms.TextBox()
        Me.cmdInsV = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtDesArtV = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Destinazioni = New System.Windows.Forms.Button()
        Me.cbMandanteD = New System.Windows.Forms.ComboBox()
        Me.txtDataV = New System.Windows.Forms.DateTimePicker()
        Me.txtIDClienteV = New System.Windows.Forms.TextBox()
        Me.cbCompetenzaV = New System.Windows.Forms.ComboBox()
        Me.cbCliente = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtNumeroV = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxDest = New System.Windows.Forms.GroupBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtProv = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtCitta = New System.Windows.Forms.TextBox()
        Me.txtCap = New System.Windows.Forms.TextBox()
        Me.txtIndirizzo = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtRagSocC = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.txtIDPagV = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cbPagamentoV = New System.Windows.Forms.ComboBox()
        Me.txtIDFatV = New System.Windows.Forms.TextBox()
        Me.LabelPagV = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txtTotQnt = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtTotTotaleV = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtTotIvaV = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtTotImponibileV = New System.Windows.Forms.TextBox()
        Me.DettFattV = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtNoteFattV = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtC1 = New System.Windows.Forms.TextBox()
        Me.txtC5 = New System.Windows.Forms.TextBox()
        Me.txtC4 = New System.Windows.Forms.TextBox()
        Me.txtC3 = New System.Windows.Forms.TextBox()
        Me.GridElencoFatture = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.iiii = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Imponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Totale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mandante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Destinazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Desinazione1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Destinazione3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Destinazione4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Provincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pagata = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.txtC2 = New System.Windows.Forms.TextBox()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxProvv.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DettFatt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBoxVend.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBoxDest.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.DettFattV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.GridElencoFatture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtData2R)
        Me.GroupBox3.Controls.Add(Me.txtData1R)
        Me.GroupBox3.Controls.Add(Me.cbTipoR)
        Me.GroupBox3.Controls.Add(Me.Label56)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.cbCompetenzaR)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.txtNumeroR)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.cbAgenteR)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.cbClienteR)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.cbMandanteR)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1090, 110)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'txtData2R
        '
        Me.txtData2R.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData2R.Location = New System.Drawing.Point(854, 23)
        Me.txtData2R.Name = "txtData2R"
        Me.txtData2R.Size = New System.Drawing.Size(130, 21)
        Me.txtData2R.TabIndex = 295
        '
        'txtData1R
        '
        Me.txtData1R.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData1R.Location = New System.Drawing.Point(685, 23)
        Me.txtData1R.Name = "txtData1R"
        Me.txtData1R.Size = New System.Drawing.Size(130, 21)
        Me.txtData1R.TabIndex = 294
        '
        'cbTipoR
        '
        Me.cbTipoR.FormattingEnabled = True
        Me.cbTipoR.Items.AddRange(New Object() {"PROVVIG", "VENDITA"})
        Me.cbTipoR.Location = New System.Drawing.Point(853, 79)
        Me.cbTipoR.Name = "cbTipoR"
        Me.cbTipoR.Size = New System.Drawing.Size(85, 21)
        Me.cbTipoR.TabIndex = 289
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(804, 81)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(35, 13)
        Me.Label56.TabIndex = 288
        Me.Label56.Text = "TIPO"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(826, 27)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(21, 13)
        Me.Label55.TabIndex = 287
        Me.Label55.Text = "AL"
        '
        'cbCompetenzaR
        '
        Me.cbCompetenzaR.FormattingEnabled = True
        Me.cbCompetenzaR.Items.AddRange(New Object() {"2018", "2019", "2020", "2021", "2022", "2023"})
        Me.cbCompetenzaR.Location = New System.Drawing.Point(683, 77)
        Me.cbCompetenzaR.Name = "cbCompetenzaR"
        Me.cbCompetenzaR.Size = New System.Drawing.Size(84, 21)
        Me.cbCompetenzaR.TabIndex = 281
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(591, 81)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(86, 13)
        Me.Label51.TabIndex = 280
        Me.Label51.Text = "COMPETENZA"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(621, 54)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(56, 13)
        Me.Label52.TabIndex = 278
        Me.Label52.Text = "NUMERO"
        '
        'txtNumeroR
        '
        Me.txtNumeroR.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumeroR.Location = New System.Drawing.Point(683, 51)
        Me.txtNumeroR.MaxLength = 250
        Me.txtNumeroR.Multiline = True
        Me.txtNumeroR.Name = "txtNumeroR"
        Me.txtNumeroR.Size = New System.Drawing.Size(84, 21)
        Me.txtNumeroR.TabIndex = 277
        Me.txtNumeroR.TabStop = False
        Me.txtNumeroR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(646, 29)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(30, 13)
        Me.Label53.TabIndex = 279
        Me.Label53.Text = "DAL"
        '
        'cbAgenteR
        '
        Me.cbAgenteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgenteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgenteR.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgenteR.FormattingEnabled = True
        Me.cbAgenteR.ItemHeight = 13
        Me.cbAgenteR.Location = New System.Drawing.Point(74, 77)
        Me.cbAgenteR.Name = "cbAgenteR"
        Me.cbAgenteR.Size = New System.Drawing.Size(462, 21)
        Me.cbAgenteR.TabIndex = 271
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 274
        Me.Label1.Text = "Agente"
        '
        'cbClienteR
        '
        Me.cbClienteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbClienteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbClienteR.BackColor = System.Drawing.SystemColors.Window
        Me.cbClienteR.FormattingEnabled = True
        Me.cbClienteR.ItemHeight = 13
        Me.cbClienteR.Location = New System.Drawing.Point(74, 50)
        Me.cbClienteR.Name = "cbClienteR"
        Me.cbClienteR.Size = New System.Drawing.Size(462, 21)
        Me.cbClienteR.TabIndex = 270
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 272
        Me.Label10.Text = "Cliente"
        '
        'cbMandanteR
        '
        Me.cbMandanteR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandanteR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandanteR.FormattingEnabled = True
        Me.cbMandanteR.Location = New System.Drawing.Point(74, 23)
        Me.cbMandanteR.Name = "cbMandanteR"
        Me.cbMandanteR.Size = New System.Drawing.Size(462, 21)
        Me.cbMandanteR.TabIndex = 163
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 13)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Mandante"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Ricerca per ... "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optDdt)
        Me.GroupBox2.Controls.Add(Me.OptTutte)
        Me.GroupBox2.Controls.Add(Me.cmdElimRiga)
        Me.GroupBox2.Controls.Add(Me.cmdInvia)
        Me.GroupBox2.Controls.Add(Me.cmdPDF)
        Me.GroupBox2.Controls.Add(Me.cmdFattEl)
        Me.GroupBox2.Controls.Add(Me.cmdAnnulla)
        Me.GroupBox2.Controls.Add(Me.optVendite)
        Me.GroupBox2.Controls.Add(Me.optProvvigioni)
        Me.GroupBox2.Controls.Add(Me.cmdStampa)
        Me.GroupBox2.Controls.Add(Me.cmdElimina)
        Me.GroupBox2.Controls.Add(Me.cmdModifica)
        Me.GroupBox2.Controls.Add(Me.cmdSalva)
        Me.GroupBox2.Controls.Add(Me.cmdNuovo)
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 586)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'optDdt
        '
        Me.optDdt.AutoSize = True
        Me.optDdt.Location = New System.Drawing.Point(10, 76)
        Me.optDdt.Name = "optDdt"
        Me.optDdt.Size = New System.Drawing.Size(57, 17)
        Me.optDdt.TabIndex = 249
        Me.optDdt.Text = "D.d.t."
        Me.optDdt.UseVisualStyleBackColor = True
        '
        'OptTutte
        '
        Me.OptTutte.AutoSize = True
        Me.OptTutte.Location = New System.Drawing.Point(10, 55)
        Me.OptTutte.Name = "OptTutte"
        Me.OptTutte.Size = New System.Drawing.Size(53, 17)
        Me.OptTutte.TabIndex = 248
        Me.OptTutte.Text = "Tutte"
        Me.OptTutte.UseVisualStyleBackColor = True
        '
        'cmdElimRiga
        '
        Me.cmdElimRiga.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdElimRiga.Enabled = False
        Me.cmdElimRiga.Image = CType(resources.GetObject("cmdElimRiga.Image"), System.Drawing.Image)
        Me.cmdElimRiga.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdElimRiga.Location = New System.Drawing.Point(6, 288)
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
        Me.cmdInvia.Location = New System.Drawing.Point(10, 430)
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
        Me.cmdPDF.Location = New System.Drawing.Point(10, 393)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.Size = New System.Drawing.Size(84, 30)
        Me.cmdPDF.TabIndex = 245
        Me.cmdPDF.Text = "  Crea PDF"
        Me.cmdPDF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPDF.UseVisualStyleBackColor = False
        Me.cmdPDF.Visible = True
        '
        'cmdFattEl
        '
        Me.cmdFattEl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdFattEl.Enabled = False
        Me.cmdFattEl.Image = CType(resources.GetObject("cmdFattEl.Image"), System.Drawing.Image)
        Me.cmdFattEl.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdFattEl.Location = New System.Drawing.Point(8, 465)
        Me.cmdFattEl.Name = "cmdFattEl"
        Me.cmdFattEl.Size = New System.Drawing.Size(84, 68)
        Me.cmdFattEl.TabIndex = 244
        Me.cmdFattEl.Text = "Fattura Elettronica"
        Me.cmdFattEl.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFattEl.UseVisualStyleBackColor = False
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAnnulla.Enabled = False
        Me.cmdAnnulla.Image = CType(resources.GetObject("cmdAnnulla.Image"), System.Drawing.Image)
        Me.cmdAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAnnulla.Location = New System.Drawing.Point(6, 148)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(84, 30)
        Me.cmdAnnulla.TabIndex = 243
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAnnulla.UseVisualStyleBackColor = False
        '
        'optVendite
        '
        Me.optVendite.AutoSize = True
        Me.optVendite.Location = New System.Drawing.Point(10, 32)
        Me.optVendite.Name = "optVendite"
        Me.optVendite.Size = New System.Drawing.Size(67, 17)
        Me.optVendite.TabIndex = 241
        Me.optVendite.Text = "Vendite"
        Me.optVendite.UseVisualStyleBackColor = True
        '
        'optProvvigioni
        '
        Me.optProvvigioni.AutoSize = True
        Me.optProvvigioni.Checked = True
        Me.optProvvigioni.Location = New System.Drawing.Point(10, 11)
        Me.optProvvigioni.Name = "optProvvigioni"
        Me.optProvvigioni.Size = New System.Drawing.Size(88, 17)
        Me.optProvvigioni.TabIndex = 240
        Me.optProvvigioni.TabStop = True
        Me.optProvvigioni.Text = "Provvigioni"
        Me.optProvvigioni.UseVisualStyleBackColor = True
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStampa.Location = New System.Drawing.Point(8, 358)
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
        Me.cmdElimina.Location = New System.Drawing.Point(7, 253)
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
        Me.cmdModifica.Location = New System.Drawing.Point(8, 323)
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
        Me.cmdSalva.Location = New System.Drawing.Point(7, 218)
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
        Me.cmdNuovo.Location = New System.Drawing.Point(7, 183)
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
        Me.cmdCerca.Location = New System.Drawing.Point(6, 113)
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
        Me.cmdChiudi.Location = New System.Drawing.Point(8, 536)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 45)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'GroupBoxProvv
        '
        Me.GroupBoxProvv.Controls.Add(Me.GroupBox6)
        Me.GroupBoxProvv.Controls.Add(Me.optFattura)
        Me.GroupBoxProvv.Controls.Add(Me.Label17)
        Me.GroupBoxProvv.Controls.Add(Me.optNota)
        Me.GroupBoxProvv.Controls.Add(Me.GroupBox4)
        Me.GroupBoxProvv.Controls.Add(Me.GroupBox1)
        Me.GroupBoxProvv.Location = New System.Drawing.Point(109, 6)
        Me.GroupBoxProvv.Name = "GroupBoxProvv"
        Me.GroupBoxProvv.Size = New System.Drawing.Size(1110, 586)
        Me.GroupBoxProvv.TabIndex = 4
        Me.GroupBoxProvv.TabStop = False
        Me.GroupBoxProvv.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Me.Panel1)
        Me.GroupBox6.Controls.Add(Me.Panel2)
        Me.GroupBox6.Controls.Add(Me.Button5)
        Me.GroupBox6.Controls.Add(Me.txtIDRiga)
        Me.GroupBox6.Controls.Add(Me.txtData)
        Me.GroupBox6.Controls.Add(Me.txtIDMan)
        Me.GroupBox6.Controls.Add(Me.cbCompetenza)
        Me.GroupBox6.Controls.Add(Me.cbMandante)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.txtNumero)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.cmdPiu)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 31)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1090, 85)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(744, 14)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(55, 58)
        Me.Button3.TabIndex = 246
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Location = New System.Drawing.Point(535, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(158, 23)
        Me.Panel1.TabIndex = 245
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.LimeGreen
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(80, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 16)
        Me.Label18.TabIndex = 239
        Me.Label18.Text = "Max"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.LimeGreen
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(1, 4)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(79, 13)
        Me.Label28.TabIndex = 242
        Me.Label28.Text = "Massimale:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Yellow
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.txtValEnasarco)
        Me.Panel2.Location = New System.Drawing.Point(215, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(314, 23)
        Me.Panel2.TabIndex = 244
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Yellow
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(4, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(195, 13)
        Me.Label29.TabIndex = 243
        Me.Label29.Text = "Importo Enasarco raggiunto:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValEnasarco
        '
        Me.txtValEnasarco.BackColor = System.Drawing.Color.Yellow
        Me.txtValEnasarco.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtValEnasarco.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValEnasarco.Location = New System.Drawing.Point(225, 2)
        Me.txtValEnasarco.Name = "txtValEnasarco"
        Me.txtValEnasarco.ReadOnly = True
        Me.txtValEnasarco.Size = New System.Drawing.Size(83, 16)
        Me.txtValEnasarco.TabIndex = 238
        Me.txtValEnasarco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(97, 39)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 33)
        Me.Button5.TabIndex = 239
        Me.Button5.UseVisualStyleBackColor = False
        '
        'txtIDRiga
        '
        Me.txtIDRiga.Location = New System.Drawing.Point(224, -11)
        Me.txtIDRiga.Name = "txtIDRiga"
        Me.txtIDRiga.ReadOnly = True
        Me.txtIDRiga.Size = New System.Drawing.Size(64, 21)
        Me.txtIDRiga.TabIndex = 241
        Me.txtIDRiga.Visible = False
        '
        'txtData
        '
        Me.txtData.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData.Location = New System.Drawing.Point(813, 43)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(185, 30)
        Me.txtData.TabIndex = 238
        '
        'txtIDMan
        '
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Location = New System.Drawing.Point(696, 15)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.ReadOnly = True
        Me.txtIDMan.Size = New System.Drawing.Size(45, 21)
        Me.txtIDMan.TabIndex = 237
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCompetenza
        '
        Me.cbCompetenza.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCompetenza.FormattingEnabled = True
        Me.cbCompetenza.Items.AddRange(New Object() {"2018", "2019", "2020", "2021", "2022", "2023"})
        Me.cbCompetenza.Location = New System.Drawing.Point(8, 39)
        Me.cbCompetenza.Name = "cbCompetenza"
        Me.cbCompetenza.Size = New System.Drawing.Size(89, 33)
        Me.cbCompetenza.TabIndex = 236
        '
        'cbMandante
        '
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandante.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.ItemHeight = 16
        Me.cbMandante.Location = New System.Drawing.Point(215, 14)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(478, 24)
        Me.cbMandante.TabIndex = 237
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 16)
        Me.Label13.TabIndex = 235
        Me.Label13.Text = "COMP."
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(991, 18)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(69, 16)
        Me.Label40.TabIndex = 220
        Me.Label40.Text = "NUMERO"
        '
        'txtNumero
        '
        Me.txtNumero.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumero.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.Location = New System.Drawing.Point(1010, 43)
        Me.txtNumero.MaxLength = 250
        Me.txtNumero.Multiline = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(67, 31)
        Me.txtNumero.TabIndex = 219
        Me.txtNumero.TabStop = False
        Me.txtNumero.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(917, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 16)
        Me.Label2.TabIndex = 222
        Me.Label2.Text = "DATA"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(127, 16)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(82, 14)
        Me.Label47.TabIndex = 225
        Me.Label47.Text = "MANDANTE"
        '
        'cmdPiu
        '
        Me.cmdPiu.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPiu.Location = New System.Drawing.Point(696, 47)
        Me.cmdPiu.Name = "cmdPiu"
        Me.cmdPiu.Size = New System.Drawing.Size(29, 21)
        Me.cmdPiu.TabIndex = 241
        Me.cmdPiu.Text = "i"
        Me.cmdPiu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdPiu.UseVisualStyleBackColor = True
        '
        'optFattura
        '
        Me.optFattura.AutoSize = True
        Me.optFattura.BackColor = System.Drawing.Color.Yellow
        Me.optFattura.Checked = True
        Me.optFattura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFattura.Location = New System.Drawing.Point(10, 16)
        Me.optFattura.Name = "optFattura"
        Me.optFattura.Size = New System.Drawing.Size(84, 17)
        Me.optFattura.TabIndex = 242
        Me.optFattura.TabStop = True
        Me.optFattura.Text = "FATTURA"
        Me.optFattura.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(10, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(234, 13)
        Me.Label17.TabIndex = 237
        Me.Label17.Text = "Fattura o Nota Credito Provvigione"
        '
        'optNota
        '
        Me.optNota.AutoSize = True
        Me.optNota.BackColor = System.Drawing.Color.Yellow
        Me.optNota.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNota.Location = New System.Drawing.Point(95, 16)
        Me.optNota.Name = "optNota"
        Me.optNota.Size = New System.Drawing.Size(120, 17)
        Me.optNota.TabIndex = 243
        Me.optNota.Text = "NOTA CREDITO"
        Me.optNota.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtIDFat)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.txtIDPag)
        Me.GroupBox4.Controls.Add(Me.pgSending)
        Me.GroupBox4.Controls.Add(Me.cbPagamento)
        Me.GroupBox4.Controls.Add(Me.sbStatus)
        Me.GroupBox4.Controls.Add(Me.LabelPag)
        Me.GroupBox4.Controls.Add(Me.GroupBox8)
        Me.GroupBox4.Controls.Add(Me.GroupBox7)
        Me.GroupBox4.Controls.Add(Me.DettFatt)
        Me.GroupBox4.Controls.Add(Me.txtNoteFatt)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 234)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1090, 343)
        Me.GroupBox4.TabIndex = 233
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Dettaglio"
        '
        'txtIDFat
        '
        Me.txtIDFat.Location = New System.Drawing.Point(387, 169)
        Me.txtIDFat.Name = "txtIDFat"
        Me.txtIDFat.ReadOnly = True
        Me.txtIDFat.Size = New System.Drawing.Size(64, 21)
        Me.txtIDFat.TabIndex = 238
        Me.txtIDFat.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(344, 173)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 13)
        Me.Label24.TabIndex = 247
        Me.Label24.Text = "IDFatt"
        Me.Label24.Visible = False
        '
        'txtIDPag
        '
        Me.txtIDPag.Enabled = False
        Me.txtIDPag.Location = New System.Drawing.Point(603, 309)
        Me.txtIDPag.MaxLength = 2
        Me.txtIDPag.Name = "txtIDPag"
        Me.txtIDPag.ReadOnly = True
        Me.txtIDPag.Size = New System.Drawing.Size(45, 21)
        Me.txtIDPag.TabIndex = 246
        Me.txtIDPag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pgSending
        '
        Me.pgSending.ForeColor = System.Drawing.Color.Yellow
        Me.pgSending.Location = New System.Drawing.Point(190, 164)
        Me.pgSending.Name = "pgSending"
        Me.pgSending.Size = New System.Drawing.Size(135, 18)
        Me.pgSending.TabIndex = 243
        Me.pgSending.Visible = False
        '
        'cbPagamento
        '
        Me.cbPagamento.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbPagamento.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPagamento.BackColor = System.Drawing.SystemColors.Window
        Me.cbPagamento.FormattingEnabled = True
        Me.cbPagamento.ItemHeight = 13
        Me.cbPagamento.Location = New System.Drawing.Point(129, 309)
        Me.cbPagamento.Name = "cbPagamento"
        Me.cbPagamento.Size = New System.Drawing.Size(474, 21)
        Me.cbPagamento.TabIndex = 244
        '
        'sbStatus
        '
        Me.sbStatus.AutoSize = True
        Me.sbStatus.BackColor = System.Drawing.Color.Yellow
        Me.sbStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sbStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbStatus.ForeColor = System.Drawing.Color.Blue
        Me.sbStatus.Location = New System.Drawing.Point(93, 189)
        Me.sbStatus.Name = "sbStatus"
        Me.sbStatus.Size = New System.Drawing.Size(91, 18)
        Me.sbStatus.TabIndex = 242
        Me.sbStatus.Text = "In attesa ..."
        Me.sbStatus.Visible = False
        '
        'LabelPag
        '
        Me.LabelPag.AutoSize = True
        Me.LabelPag.Location = New System.Drawing.Point(7, 313)
        Me.LabelPag.Name = "LabelPag"
        Me.LabelPag.Size = New System.Drawing.Size(113, 13)
        Me.LabelPag.TabIndex = 245
        Me.LabelPag.Text = "Tipo di Pagamento"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button4)
        Me.GroupBox8.Controls.Add(Me.Button2)
        Me.GroupBox8.Controls.Add(Me.Button1)
        Me.GroupBox8.Controls.Add(Me.txtMaxEnasarco)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.txtPercSuRit)
        Me.GroupBox8.Controls.Add(Me.cbAnnoRif)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.txtPercEna)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Controls.Add(Me.txtPercRit)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.txtPercIva)
        Me.GroupBox8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(497, 34)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox8.Size = New System.Drawing.Size(318, 170)
        Me.GroupBox8.TabIndex = 239
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Fatture Provvigioni"
        Me.GroupBox8.Visible = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(287, 9)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 21)
        Me.Button4.TabIndex = 242
        Me.Button4.Text = "x"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(221, 127)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 30)
        Me.Button2.TabIndex = 24
        Me.Button2.Text = "Applica"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(215, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 22)
        Me.Button1.TabIndex = 23
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtMaxEnasarco
        '
        Me.txtMaxEnasarco.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtMaxEnasarco.Location = New System.Drawing.Point(113, 136)
        Me.txtMaxEnasarco.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMaxEnasarco.Name = "txtMaxEnasarco"
        Me.txtMaxEnasarco.ReadOnly = True
        Me.txtMaxEnasarco.Size = New System.Drawing.Size(80, 21)
        Me.txtMaxEnasarco.TabIndex = 22
        Me.txtMaxEnasarco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label19.Location = New System.Drawing.Point(288, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 13)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label20.Location = New System.Drawing.Point(199, 86)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(23, 13)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "sul"
        '
        'txtPercSuRit
        '
        Me.txtPercSuRit.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtPercSuRit.Location = New System.Drawing.Point(224, 82)
        Me.txtPercSuRit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPercSuRit.Name = "txtPercSuRit"
        Me.txtPercSuRit.ReadOnly = True
        Me.txtPercSuRit.Size = New System.Drawing.Size(58, 21)
        Me.txtPercSuRit.TabIndex = 18
        Me.txtPercSuRit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbAnnoRif
        '
        Me.cbAnnoRif.Font = New System.Drawing.Font("Verdana", 8.5!)
        Me.cbAnnoRif.FormattingEnabled = True
        Me.cbAnnoRif.Items.AddRange(New Object() {"2019", "2020", "2021"})
        Me.cbAnnoRif.Location = New System.Drawing.Point(134, 28)
        Me.cbAnnoRif.Name = "cbAnnoRif"
        Me.cbAnnoRif.Size = New System.Drawing.Size(76, 21)
        Me.cbAnnoRif.TabIndex = 17
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label21.Location = New System.Drawing.Point(7, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(106, 13)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "Anno Riferimento"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(7, 140)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 13)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "Massimale"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label25.Location = New System.Drawing.Point(7, 113)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 13)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "Perc. Enasarco"
        '
        'txtPercEna
        '
        Me.txtPercEna.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtPercEna.Location = New System.Drawing.Point(133, 109)
        Me.txtPercEna.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPercEna.Name = "txtPercEna"
        Me.txtPercEna.ReadOnly = True
        Me.txtPercEna.Size = New System.Drawing.Size(60, 21)
        Me.txtPercEna.TabIndex = 10
        Me.txtPercEna.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label26.Location = New System.Drawing.Point(7, 86)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(115, 13)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Perc. Ritenuta Acc."
        '
        'txtPercRit
        '
        Me.txtPercRit.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtPercRit.Location = New System.Drawing.Point(134, 82)
        Me.txtPercRit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPercRit.Name = "txtPercRit"
        Me.txtPercRit.ReadOnly = True
        Me.txtPercRit.Size = New System.Drawing.Size(59, 21)
        Me.txtPercRit.TabIndex = 9
        Me.txtPercRit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label27.Location = New System.Drawing.Point(7, 59)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 13)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Perc. Iva"
        '
        'txtPercIva
        '
        Me.txtPercIva.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtPercIva.Location = New System.Drawing.Point(134, 55)
        Me.txtPercIva.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPercIva.Name = "txtPercIva"
        Me.txtPercIva.ReadOnly = True
        Me.txtPercIva.Size = New System.Drawing.Size(59, 21)
        Me.txtPercIva.TabIndex = 8
        Me.txtPercIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.PictureBox4)
        Me.GroupBox7.Controls.Add(Me.PictureBox2)
        Me.GroupBox7.Controls.Add(Me.PictureBox1)
        Me.GroupBox7.Controls.Add(Me.cmdRicalcolo)
        Me.GroupBox7.Controls.Add(Me.Label57)
        Me.GroupBox7.Controls.Add(Me.txtTotIvato)
        Me.GroupBox7.Controls.Add(Me.lblEnasarco)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.txtTotRit)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.txtTotEna)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.txtTotTotale)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.txtTotIva)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.txtTotImponibile)
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(654, 170)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(424, 163)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(398, 10)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.TabIndex = 249
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(398, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.TabIndex = 247
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(220, 69)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(29, 24)
        Me.PictureBox1.TabIndex = 245
        Me.PictureBox1.TabStop = False
        '
        'cmdRicalcolo
        '
        Me.cmdRicalcolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRicalcolo.Enabled = False
        Me.cmdRicalcolo.Image = CType(resources.GetObject("cmdRicalcolo.Image"), System.Drawing.Image)
        Me.cmdRicalcolo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRicalcolo.Location = New System.Drawing.Point(316, 120)
        Me.cmdRicalcolo.Name = "cmdRicalcolo"
        Me.cmdRicalcolo.Size = New System.Drawing.Size(95, 30)
        Me.cmdRicalcolo.TabIndex = 244
        Me.cmdRicalcolo.Text = "Ricalcolo"
        Me.cmdRicalcolo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdRicalcolo.UseVisualStyleBackColor = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(225, 48)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(56, 13)
        Me.Label57.TabIndex = 242
        Me.Label57.Text = "TOTALE"
        '
        'txtTotIvato
        '
        Me.txtTotIvato.Location = New System.Drawing.Point(316, 44)
        Me.txtTotIvato.Name = "txtTotIvato"
        Me.txtTotIvato.ReadOnly = True
        Me.txtTotIvato.Size = New System.Drawing.Size(100, 21)
        Me.txtTotIvato.TabIndex = 241
        Me.txtTotIvato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEnasarco
        '
        Me.lblEnasarco.AutoSize = True
        Me.lblEnasarco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblEnasarco.Location = New System.Drawing.Point(247, 75)
        Me.lblEnasarco.Name = "lblEnasarco"
        Me.lblEnasarco.Size = New System.Drawing.Size(83, 13)
        Me.lblEnasarco.TabIndex = 240
        Me.lblEnasarco.Text = "lblEnasarco"
        Me.lblEnasarco.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(23, 101)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 237
        Me.Label4.Text = "Ritenuta -"
        '
        'txtTotRit
        '
        Me.txtTotRit.Location = New System.Drawing.Point(115, 98)
        Me.txtTotRit.Name = "txtTotRit"
        Me.txtTotRit.ReadOnly = True
        Me.txtTotRit.Size = New System.Drawing.Size(100, 21)
        Me.txtTotRit.TabIndex = 239
        Me.txtTotRit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(16, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 236
        Me.Label5.Text = "Enasarco -"
        '
        'txtTotEna
        '
        Me.txtTotEna.Location = New System.Drawing.Point(115, 71)
        Me.txtTotEna.Name = "txtTotEna"
        Me.txtTotEna.ReadOnly = True
        Me.txtTotEna.Size = New System.Drawing.Size(100, 21)
        Me.txtTotEna.TabIndex = 238
        Me.txtTotEna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(14, 1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 235
        Me.Label15.Text = "TOTALI"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 132)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Netto a Pagare"
        '
        'txtTotTotale
        '
        Me.txtTotTotale.Location = New System.Drawing.Point(115, 128)
        Me.txtTotTotale.Name = "txtTotTotale"
        Me.txtTotTotale.ReadOnly = True
        Me.txtTotTotale.Size = New System.Drawing.Size(100, 21)
        Me.txtTotTotale.TabIndex = 8
        Me.txtTotTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(63, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "IVA"
        '
        'txtTotIva
        '
        Me.txtTotIva.Location = New System.Drawing.Point(115, 44)
        Me.txtTotIva.Name = "txtTotIva"
        Me.txtTotIva.ReadOnly = True
        Me.txtTotIva.Size = New System.Drawing.Size(100, 21)
        Me.txtTotIva.TabIndex = 7
        Me.txtTotIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "IMPONIBILE"
        '
        'txtTotImponibile
        '
        Me.txtTotImponibile.Location = New System.Drawing.Point(115, 17)
        Me.txtTotImponibile.Name = "txtTotImponibile"
        Me.txtTotImponibile.ReadOnly = True
        Me.txtTotImponibile.Size = New System.Drawing.Size(100, 21)
        Me.txtTotImponibile.TabIndex = 6
        Me.txtTotImponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DettFatt
        '
        Me.DettFatt.AllowUserToAddRows = False
        Me.DettFatt.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettFatt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DettFatt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DettFatt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn5, Me.Prezzo, Me.Iva, Me.PercIva, Me.IDRiga})
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DettFatt.DefaultCellStyle = DataGridViewCellStyle40
        Me.DettFatt.Location = New System.Drawing.Point(8, 16)
        Me.DettFatt.Name = "DettFatt"
        Me.DettFatt.ReadOnly = True
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettFatt.RowHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.DettFatt.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DettFatt.Size = New System.Drawing.Size(1070, 135)
        Me.DettFatt.TabIndex = 214
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.Width = 600
        '
        'Prezzo
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Prezzo.DefaultCellStyle = DataGridViewCellStyle43
        Me.Prezzo.HeaderText = "Importo"
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.ReadOnly = True
        Me.Prezzo.Width = 120
        '
        'Iva
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Iva.DefaultCellStyle = DataGridViewCellStyle44
        Me.Iva.HeaderText = "Iva"
        Me.Iva.Name = "Iva"
        Me.Iva.ReadOnly = True
        '
        'PercIva
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PercIva.DefaultCellStyle = DataGridViewCellStyle45
        Me.PercIva.HeaderText = "%Iva"
        Me.PercIva.Name = "PercIva"
        Me.PercIva.ReadOnly = True
        Me.PercIva.Width = 50
        '
        'IDRiga
        '
        Me.IDRiga.HeaderText = "IDRiga"
        Me.IDRiga.Name = "IDRiga"
        Me.IDRiga.ReadOnly = True
        Me.IDRiga.Visible = False
        '
        'txtNoteFatt
        '
        Me.txtNoteFatt.Location = New System.Drawing.Point(129, 235)
        Me.txtNoteFatt.MaxLength = 250
        Me.txtNoteFatt.Multiline = True
        Me.txtNoteFatt.Name = "txtNoteFatt"
        Me.txtNoteFatt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteFatt.Size = New System.Drawing.Size(519, 64)
        Me.txtNoteFatt.TabIndex = 29
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(7, 282)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(33, 13)
        Me.Label42.TabIndex = 50
        Me.Label42.Text = "Note"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblMassimaleRaggiunto)
        Me.GroupBox1.Controls.Add(Me.txtImporto)
        Me.GroupBox1.Controls.Add(Me.opt2)
        Me.GroupBox1.Controls.Add(Me.opt1)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.cmdIns)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.txtDesArticolo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 111)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1090, 119)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'lblMassimaleRaggiunto
        '
        Me.lblMassimaleRaggiunto.AutoSize = True
        Me.lblMassimaleRaggiunto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMassimaleRaggiunto.ForeColor = System.Drawing.Color.Red
        Me.lblMassimaleRaggiunto.Location = New System.Drawing.Point(579, 45)
        Me.lblMassimaleRaggiunto.Name = "lblMassimaleRaggiunto"
        Me.lblMassimaleRaggiunto.Size = New System.Drawing.Size(140, 13)
        Me.lblMassimaleRaggiunto.TabIndex = 240
        Me.lblMassimaleRaggiunto.Text = "MassimaleRaggiunto"
        Me.lblMassimaleRaggiunto.Visible = False
        '
        'txtImporto
        '
        Me.txtImporto.Location = New System.Drawing.Point(679, 86)
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.Size = New System.Drawing.Size(99, 21)
        Me.txtImporto.TabIndex = 6
        Me.txtImporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'opt2
        '
        Me.opt2.AutoSize = True
        Me.opt2.Location = New System.Drawing.Point(10, 43)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(302, 17)
        Me.opt2.TabIndex = 4
        Me.opt2.TabStop = True
        Me.opt2.Text = "Provvigioni per procurate vendite maturate dal :"
        Me.opt2.UseVisualStyleBackColor = True
        '
        'opt1
        '
        Me.opt1.AutoSize = True
        Me.opt1.Location = New System.Drawing.Point(10, 19)
        Me.opt1.Name = "opt1"
        Me.opt1.Size = New System.Drawing.Size(495, 17)
        Me.opt1.TabIndex = 3
        Me.opt1.TabStop = True
        Me.opt1.Text = "In riferimento al Vs. estratto conto passiamo a rimetterVi fattura per l'importo " &
    "di :"
        Me.opt1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtPRitS)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.txtPRit)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.txtPEna)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.txtPIva)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(870, 9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(214, 100)
        Me.GroupBox5.TabIndex = 234
        Me.GroupBox5.TabStop = False
        '
        'txtPRitS
        '
        Me.txtPRitS.Location = New System.Drawing.Point(163, 72)
        Me.txtPRitS.Name = "txtPRitS"
        Me.txtPRitS.Size = New System.Drawing.Size(45, 21)
        Me.txtPRitS.TabIndex = 241
        Me.txtPRitS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(135, 76)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 13)
        Me.Label11.TabIndex = 240
        Me.Label11.Text = "sul"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 237
        Me.Label6.Text = "% Ritenuta"
        '
        'txtPRit
        '
        Me.txtPRit.Location = New System.Drawing.Point(85, 72)
        Me.txtPRit.Name = "txtPRit"
        Me.txtPRit.Size = New System.Drawing.Size(45, 21)
        Me.txtPRit.TabIndex = 239
        Me.txtPRit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 13)
        Me.Label7.TabIndex = 236
        Me.Label7.Text = "% Enasarco"
        '
        'txtPEna
        '
        Me.txtPEna.Location = New System.Drawing.Point(85, 45)
        Me.txtPEna.Name = "txtPEna"
        Me.txtPEna.Size = New System.Drawing.Size(45, 21)
        Me.txtPEna.TabIndex = 238
        Me.txtPEna.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(38, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "% IVA"
        '
        'txtPIva
        '
        Me.txtPIva.Location = New System.Drawing.Point(85, 18)
        Me.txtPIva.Name = "txtPIva"
        Me.txtPIva.Size = New System.Drawing.Size(45, 21)
        Me.txtPIva.TabIndex = 7
        Me.txtPIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdIns
        '
        Me.cmdIns.BackColor = System.Drawing.Color.Lime
        Me.cmdIns.Image = CType(resources.GetObject("cmdIns.Image"), System.Drawing.Image)
        Me.cmdIns.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdIns.Location = New System.Drawing.Point(784, 55)
        Me.cmdIns.Name = "cmdIns"
        Me.cmdIns.Size = New System.Drawing.Size(84, 54)
        Me.cmdIns.TabIndex = 7
        Me.cmdIns.Text = "Inserisci"
        Me.cmdIns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdIns.UseVisualStyleBackColor = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(11, 69)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(90, 13)
        Me.Label39.TabIndex = 230
        Me.Label39.Text = "DESCRIZIONE"
        '
        'txtDesArticolo
        '
        Me.txtDesArticolo.Location = New System.Drawing.Point(9, 86)
        Me.txtDesArticolo.Name = "txtDesArticolo"
        Me.txtDesArticolo.Size = New System.Drawing.Size(662, 21)
        Me.txtDesArticolo.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(694, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 231
        Me.Label3.Text = "IMPORTO"
        '
        'GroupBoxVend
        '
        Me.GroupBoxVend.Controls.Add(Me.ButtonChiudiGrid)
        Me.GroupBoxVend.Controls.Add(Me.DataGridView1)
        Me.GroupBoxVend.Controls.Add(Me.cmdMandanti)
        Me.GroupBoxVend.Controls.Add(Me.RadioButton3)
        Me.GroupBoxVend.Controls.Add(Me.RadioButton1)
        Me.GroupBoxVend.Controls.Add(Me.RadioButton2)
        Me.GroupBoxVend.Controls.Add(Me.txtIDRigaV)
        Me.GroupBoxVend.Controls.Add(Me.GroupBox15)
        Me.GroupBoxVend.Controls.Add(Me.Label31)
        Me.GroupBoxVend.Controls.Add(Me.GroupBox11)
        Me.GroupBoxVend.Controls.Add(Me.GroupBox12)
        Me.GroupBoxVend.Location = New System.Drawing.Point(110, 245)
        Me.GroupBoxVend.Name = "GroupBoxVend"
        Me.GroupBoxVend.Size = New System.Drawing.Size(1090, 586)
        Me.GroupBoxVend.TabIndex = 6
        Me.GroupBoxVend.TabStop = False
        Me.GroupBoxVend.Visible = False
        '
        'ButtonChiudiGrid
        '
        Me.ButtonChiudiGrid.BackColor = System.Drawing.Color.Red
        Me.ButtonChiudiGrid.ForeColor = System.Drawing.Color.White
        Me.ButtonChiudiGrid.Location = New System.Drawing.Point(778, 218)
        Me.ButtonChiudiGrid.Name = "ButtonChiudiGrid"
        Me.ButtonChiudiGrid.Size = New System.Drawing.Size(20, 22)
        Me.ButtonChiudiGrid.TabIndex = 254
        Me.ButtonChiudiGrid.Text = "X"
        Me.ButtonChiudiGrid.UseVisualStyleBackColor = False
        Me.ButtonChiudiGrid.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDMag, Me.CodiceArt, Me.DesArt, Me.UM, Me.Molt, Me.CF, Me.PrezzoUnit, Me.DataGridViewTextBoxColumn13})
        Me.DataGridView1.Location = New System.Drawing.Point(15, 216)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(784, 135)
        Me.DataGridView1.TabIndex = 253
        Me.DataGridView1.Visible = False
        '
        'IDMag
        '
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IDMag.DefaultCellStyle = DataGridViewCellStyle47
        Me.IDMag.HeaderText = "IDMag"
        Me.IDMag.Name = "IDMag"
        Me.IDMag.ReadOnly = True
        Me.IDMag.Visible = False
        '
        'CodiceArt
        '
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodiceArt.DefaultCellStyle = DataGridViewCellStyle48
        Me.CodiceArt.HeaderText = "CodiceArt"
        Me.CodiceArt.Name = "CodiceArt"
        Me.CodiceArt.ReadOnly = True
        Me.CodiceArt.Width = 150
        '
        'DesArt
        '
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DesArt.DefaultCellStyle = DataGridViewCellStyle49
        Me.DesArt.HeaderText = "DesArt"
        Me.DesArt.Name = "DesArt"
        Me.DesArt.ReadOnly = True
        Me.DesArt.Width = 350
        '
        'UM
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UM.DefaultCellStyle = DataGridViewCellStyle50
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        Me.UM.Width = 35
        '
        'Molt
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Molt.DefaultCellStyle = DataGridViewCellStyle51
        Me.Molt.HeaderText = "MOLT"
        Me.Molt.Name = "Molt"
        Me.Molt.ReadOnly = True
        Me.Molt.Visible = False
        Me.Molt.Width = 40
        '
        'CF
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CF.DefaultCellStyle = DataGridViewCellStyle52
        Me.CF.HeaderText = "CF"
        Me.CF.Name = "CF"
        Me.CF.ReadOnly = True
        Me.CF.Width = 40
        '
        'PrezzoUnit
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrezzoUnit.DefaultCellStyle = DataGridViewCellStyle53
        Me.PrezzoUnit.HeaderText = "PrezzoUnit"
        Me.PrezzoUnit.Name = "PrezzoUnit"
        Me.PrezzoUnit.ReadOnly = True
        Me.PrezzoUnit.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn13.HeaderText = "%Iva"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 50
        '
        'cmdMandanti
        '
        Me.cmdMandanti.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMandanti.Location = New System.Drawing.Point(12, 49)
        Me.cmdMandanti.Name = "cmdMandanti"
        Me.cmdMandanti.Size = New System.Drawing.Size(76, 23)
        Me.cmdMandanti.TabIndex = 239
        Me.cmdMandanti.Text = "MANDANTI"
        Me.cmdMandanti.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.Color.Yellow
        Me.RadioButton3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(219, 13)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(252, 17)
        Me.RadioButton3.TabIndex = 248
        Me.RadioButton3.Text = "DOCUMENTO DI TRASPORTO (D.d.t.)"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Yellow
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(13, 15)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(84, 17)
        Me.RadioButton1.TabIndex = 246
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "FATTURA"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Yellow
        Me.RadioButton2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(98, 14)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton2.TabIndex = 247
        Me.RadioButton2.Text = "NOTA CREDITO"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'txtIDRigaV
        '
        Me.txtIDRigaV.Enabled = False
        Me.txtIDRigaV.Location = New System.Drawing.Point(582, 10)
        Me.txtIDRigaV.MaxLength = 10
        Me.txtIDRigaV.Name = "txtIDRigaV"
        Me.txtIDRigaV.ReadOnly = True
        Me.txtIDRigaV.Size = New System.Drawing.Size(50, 21)
        Me.txtIDRigaV.TabIndex = 238
        Me.txtIDRigaV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDRigaV.Visible = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.lblF9)
        Me.GroupBox15.Controls.Add(Me.txtPrz)
        Me.GroupBox15.Controls.Add(Me.Label49)
        Me.GroupBox15.Controls.Add(Me.txtPercIvaV)
        Me.GroupBox15.Controls.Add(Me.Label48)
        Me.GroupBox15.Controls.Add(Me.txtQntV)
        Me.GroupBox15.Controls.Add(Me.Label70)
        Me.GroupBox15.Controls.Add(Me.txtCodArticolo)
        Me.GroupBox15.Controls.Add(Me.Label66)
        Me.GroupBox15.Controls.Add(Me.txtImportoV)
        Me.GroupBox15.Controls.Add(Me.cmdInsV)
        Me.GroupBox15.Controls.Add(Me.Label71)
        Me.GroupBox15.Controls.Add(Me.txtDesArtV)
        Me.GroupBox15.Controls.Add(Me.Label72)
        Me.GroupBox15.Location = New System.Drawing.Point(9, 123)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(1066, 72)
        Me.GroupBox15.TabIndex = 2
        Me.GroupBox15.TabStop = False
        '
        'lblF9
        '
        Me.lblF9.AutoSize = True
        Me.lblF9.BackColor = System.Drawing.Color.GreenYellow
        Me.lblF9.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblF9.Location = New System.Drawing.Point(70, 16)
        Me.lblF9.Name = "lblF9"
        Me.lblF9.Size = New System.Drawing.Size(65, 10)
        Me.lblF9.TabIndex = 243
        Me.lblF9.Text = "[F9] per lista"
        '
        'txtPrz
        '
        Me.txtPrz.Location = New System.Drawing.Point(642, 36)
        Me.txtPrz.Name = "txtPrz"
        Me.txtPrz.Size = New System.Drawing.Size(99, 21)
        Me.txtPrz.TabIndex = 6
        Me.txtPrz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(666, 14)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(54, 13)
        Me.Label49.TabIndex = 240
        Me.Label49.Text = "PREZZO"
        '
        'txtPercIvaV
        '
        Me.txtPercIvaV.Location = New System.Drawing.Point(901, 36)
        Me.txtPercIvaV.Name = "txtPercIvaV"
        Me.txtPercIvaV.Size = New System.Drawing.Size(53, 21)
        Me.txtPercIvaV.TabIndex = 9
        Me.txtPercIvaV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(755, 14)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(33, 13)
        Me.Label48.TabIndex = 238
        Me.Label48.Text = "QNT."
        '
        'txtQntV
        '
        Me.txtQntV.Location = New System.Drawing.Point(744, 36)
        Me.txtQntV.Name = "txtQntV"
        Me.txtQntV.Size = New System.Drawing.Size(53, 21)
        Me.txtQntV.TabIndex = 7
        Me.txtQntV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(897, 14)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(44, 13)
        Me.Label70.TabIndex = 5
        Me.Label70.Text = "% IVA"
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.BackColor = System.Drawing.SystemColors.Window
        Me.txtCodArticolo.Location = New System.Drawing.Point(6, 36)
        Me.txtCodArticolo.MaxLength = 250
        Me.txtCodArticolo.Multiline = True
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(145, 24)
        Me.txtCodArticolo.TabIndex = 4
        Me.txtCodArticolo.TabStop = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(6, 14)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(55, 13)
        Me.Label66.TabIndex = 236
        Me.Label66.Text = "CODICE"
        '
        'txtImportoV
        '
        Me.txtImportoV.Location = New System.Drawing.Point(800, 36)
        Me.txtImportoV.Name = "txtImportoV"
        Me.txtImportoV.Size = New System.Drawing.Size(99, 21)
        Me.txtImportoV.TabIndex = 8
        Me.txtImportoV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdInsV
        '
        Me.cmdInsV.BackColor = System.Drawing.Color.Lime
        Me.cmdInsV.Image = CType(resources.GetObject("cmdInsV.Image"), System.Drawing.Image)
        Me.cmdInsV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdInsV.Location = New System.Drawing.Point(961, 31)
        Me.cmdInsV.Name = "cmdInsV"
        Me.cmdInsV.Size = New System.Drawing.Size(84, 34)
        Me.cmdInsV.TabIndex = 10
        Me.cmdInsV.Text = "Inserisci"
        Me.cmdInsV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdInsV.UseVisualStyleBackColor = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(151, 14)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(90, 13)
        Me.Label71.TabIndex = 230
        Me.Label71.Text = "DESCRIZIONE"
        '
        'txtDesArtV
        '
        Me.txtDesArtV.Location = New System.Drawing.Point(153, 36)
        Me.txtDesArtV.Name = "txtDesArtV"
        Me.txtDesArtV.Size = New System.Drawing.Size(487, 21)
        Me.txtDesArtV.TabIndex = 5
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(821, 14)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(61, 13)
        Me.Label72.TabIndex = 231
        Me.Label72.Text = "IMPORTO"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(29, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(380, 13)
        Me.Label31.TabIndex = 237
        Me.Label31.Text = "Fattura o Nota Credito Vendita - Documento di Trasporto "
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Destinazioni)
        Me.GroupBox11.Controls.Add(Me.cbMandanteD)
        Me.GroupBox11.Controls.Add(Me.txtDataV)
        Me.GroupBox11.Controls.Add(Me.txtIDClienteV)
        Me.GroupBox11.Controls.Add(Me.cbCompetenzaV)
        Me.GroupBox11.Controls.Add(Me.cbCliente)
        Me.GroupBox11.Controls.Add(Me.Label36)
        Me.GroupBox11.Controls.Add(Me.Label37)
        Me.GroupBox11.Controls.Add(Me.txtNumeroV)
        Me.GroupBox11.Controls.Add(Me.Label38)
        Me.GroupBox11.Controls.Add(Me.Label41)
        Me.GroupBox11.Location = New System.Drawing.Point(9, 29)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(1066, 87)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        '
        'Destinazioni
        '
        Me.Destinazioni.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Destinazioni.Image = CType(resources.GetObject("Destinazioni.Image"), System.Drawing.Image)
        Me.Destinazioni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Destinazioni.Location = New System.Drawing.Point(567, 50)
        Me.Destinazioni.Name = "Destinazioni"
        Me.Destinazioni.Size = New System.Drawing.Size(105, 27)
        Me.Destinazioni.TabIndex = 255
        Me.Destinazioni.Text = "Destinazioni"
        Me.Destinazioni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Destinazioni.UseVisualStyleBackColor = False
        '
        'cbMandanteD
        '
        Me.cbMandanteD.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandanteD.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandanteD.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandanteD.FormattingEnabled = True
        Me.cbMandanteD.ItemHeight = 13
        Me.cbMandanteD.Location = New System.Drawing.Point(150, 18)
        Me.cbMandanteD.Name = "cbMandanteD"
        Me.cbMandanteD.Size = New System.Drawing.Size(473, 21)
        Me.cbMandanteD.TabIndex = 240
        Me.cbMandanteD.Visible = False
        '
        'txtDataV
        '
        Me.txtDataV.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataV.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDataV.Location = New System.Drawing.Point(775, 40)
        Me.txtDataV.Name = "txtDataV"
        Me.txtDataV.Size = New System.Drawing.Size(185, 30)
        Me.txtDataV.TabIndex = 238
        '
        'txtIDClienteV
        '
        Me.txtIDClienteV.Enabled = False
        Me.txtIDClienteV.Location = New System.Drawing.Point(626, 18)
        Me.txtIDClienteV.MaxLength = 2
        Me.txtIDClienteV.Name = "txtIDClienteV"
        Me.txtIDClienteV.ReadOnly = True
        Me.txtIDClienteV.Size = New System.Drawing.Size(45, 21)
        Me.txtIDClienteV.TabIndex = 237
        Me.txtIDClienteV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCompetenzaV
        '
        Me.cbCompetenzaV.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCompetenzaV.FormattingEnabled = True
        Me.cbCompetenzaV.Items.AddRange(New Object() {"2018", "2019", "2020", "2021", "2022", "2023"})
        Me.cbCompetenzaV.Location = New System.Drawing.Point(677, 39)
        Me.cbCompetenzaV.Name = "cbCompetenzaV"
        Me.cbCompetenzaV.Size = New System.Drawing.Size(89, 30)
        Me.cbCompetenzaV.TabIndex = 236
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 13
        Me.cbCliente.Location = New System.Drawing.Point(150, 18)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(444, 21)
        Me.cbCliente.TabIndex = 224
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(683, 15)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(59, 17)
        Me.Label36.TabIndex = 235
        Me.Label36.Text = "COMP."
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(955, 15)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(76, 17)
        Me.Label37.TabIndex = 220
        Me.Label37.Text = "NUMERO"
        '
        'txtNumeroV
        '
        Me.txtNumeroV.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumeroV.Font = New System.Drawing.Font("Verdana", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroV.Location = New System.Drawing.Point(969, 40)
        Me.txtNumeroV.MaxLength = 250
        Me.txtNumeroV.Multiline = True
        Me.txtNumeroV.Name = "txtNumeroV"
        Me.txtNumeroV.Size = New System.Drawing.Size(67, 31)
        Me.txtNumeroV.TabIndex = 219
        Me.txtNumeroV.TabStop = False
        Me.txtNumeroV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(857, 15)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(51, 17)
        Me.Label38.TabIndex = 222
        Me.Label38.Text = "DATA"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(82, 22)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 13)
        Me.Label41.TabIndex = 225
        Me.Label41.Text = "CLIENTE"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBoxDest)
        Me.GroupBox12.Controls.Add(Me.Label50)
        Me.GroupBox12.Controls.Add(Me.Label44)
        Me.GroupBox12.Controls.Add(Me.ProgressBar1)
        Me.GroupBox12.Controls.Add(Me.txtIDPagV)
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.GroupBox12.Controls.Add(Me.cbPagamentoV)
        Me.GroupBox12.Controls.Add(Me.txtIDFatV)
        Me.GroupBox12.Controls.Add(Me.LabelPagV)
        Me.GroupBox12.Controls.Add(Me.GroupBox14)
        Me.GroupBox12.Controls.Add(Me.DettFattV)
        Me.GroupBox12.Controls.Add(Me.txtNoteFattV)
        Me.GroupBox12.Controls.Add(Me.Label65)
        Me.GroupBox12.Location = New System.Drawing.Point(9, 197)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(1066, 381)
        Me.GroupBox12.TabIndex = 233
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Dettaglio"
        '
        'GroupBoxDest
        '
        Me.GroupBoxDest.Controls.Add(Me.Label68)
        Me.GroupBoxDest.Controls.Add(Me.Label46)
        Me.GroupBoxDest.Controls.Add(Me.txtProv)
        Me.GroupBoxDest.Controls.Add(Me.Label58)
        Me.GroupBoxDest.Controls.Add(Me.Label59)
        Me.GroupBoxDest.Controls.Add(Me.txtCitta)
        Me.GroupBoxDest.Controls.Add(Me.txtCap)
        Me.GroupBoxDest.Controls.Add(Me.txtIndirizzo)
        Me.GroupBoxDest.Controls.Add(Me.Label64)
        Me.GroupBoxDest.Controls.Add(Me.txtRagSocC)
        Me.GroupBoxDest.Controls.Add(Me.Label67)
        Me.GroupBoxDest.Location = New System.Drawing.Point(9, 207)
        Me.GroupBoxDest.Name = "GroupBoxDest"
        Me.GroupBoxDest.Size = New System.Drawing.Size(654, 105)
        Me.GroupBoxDest.TabIndex = 256
        Me.GroupBoxDest.TabStop = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.YellowGreen
        Me.Label68.Location = New System.Drawing.Point(14, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(150, 13)
        Me.Label68.TabIndex = 236
        Me.Label68.Text = "DESTINAZIONE MERCE"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(578, 56)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 13)
        Me.Label46.TabIndex = 193
        Me.Label46.Text = "Prov."
        '
        'txtProv
        '
        Me.txtProv.Location = New System.Drawing.Point(579, 72)
        Me.txtProv.MaxLength = 2
        Me.txtProv.Name = "txtProv"
        Me.txtProv.Size = New System.Drawing.Size(45, 21)
        Me.txtProv.TabIndex = 188
        Me.txtProv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(308, 56)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(37, 13)
        Me.Label58.TabIndex = 192
        Me.Label58.Text = "Città"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(522, 56)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(31, 13)
        Me.Label59.TabIndex = 191
        Me.Label59.Text = "Cap"
        '
        'txtCitta
        '
        Me.txtCitta.Location = New System.Drawing.Point(309, 72)
        Me.txtCitta.MaxLength = 50
        Me.txtCitta.Name = "txtCitta"
        Me.txtCitta.Size = New System.Drawing.Size(195, 21)
        Me.txtCitta.TabIndex = 186
        '
        'txtCap
        '
        Me.txtCap.Location = New System.Drawing.Point(511, 72)
        Me.txtCap.MaxLength = 5
        Me.txtCap.Name = "txtCap"
        Me.txtCap.Size = New System.Drawing.Size(60, 21)
        Me.txtCap.TabIndex = 187
        Me.txtCap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(8, 72)
        Me.txtIndirizzo.MaxLength = 100
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(298, 21)
        Me.txtIndirizzo.TabIndex = 185
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(8, 56)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(65, 13)
        Me.Label64.TabIndex = 190
        Me.Label64.Text = "Indirizzo"
        '
        'txtRagSocC
        '
        Me.txtRagSocC.Location = New System.Drawing.Point(112, 27)
        Me.txtRagSocC.MaxLength = 100
        Me.txtRagSocC.Name = "txtRagSocC"
        Me.txtRagSocC.Size = New System.Drawing.Size(517, 21)
        Me.txtRagSocC.TabIndex = 184
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(8, 30)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(81, 13)
        Me.Label67.TabIndex = 189
        Me.Label67.Text = "Nominativo"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Enabled = False
        Me.Label50.Location = New System.Drawing.Point(487, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(51, 13)
        Me.Label50.TabIndex = 239
        Me.Label50.Text = "IDRIGA"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(663, 186)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(41, 13)
        Me.Label44.TabIndex = 247
        Me.Label44.Text = "IDFatt"
        Me.Label44.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Yellow
        Me.ProgressBar1.Location = New System.Drawing.Point(781, 189)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(135, 18)
        Me.ProgressBar1.TabIndex = 243
        Me.ProgressBar1.Visible = False
        '
        'txtIDPagV
        '
        Me.txtIDPagV.Enabled = False
        Me.txtIDPagV.Location = New System.Drawing.Point(971, 350)
        Me.txtIDPagV.MaxLength = 2
        Me.txtIDPagV.Name = "txtIDPagV"
        Me.txtIDPagV.ReadOnly = True
        Me.txtIDPagV.Size = New System.Drawing.Size(45, 21)
        Me.txtIDPagV.TabIndex = 246
        Me.txtIDPagV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDPagV.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Yellow
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Blue
        Me.Label45.Location = New System.Drawing.Point(927, 185)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(91, 18)
        Me.Label45.TabIndex = 242
        Me.Label45.Text = "In attesa ..."
        Me.Label45.Visible = False
        '
        'cbPagamentoV
        '
        Me.cbPagamentoV.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbPagamentoV.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPagamentoV.BackColor = System.Drawing.SystemColors.Window
        Me.cbPagamentoV.FormattingEnabled = True
        Me.cbPagamentoV.ItemHeight = 13
        Me.cbPagamentoV.Location = New System.Drawing.Point(760, 350)
        Me.cbPagamentoV.Name = "cbPagamentoV"
        Me.cbPagamentoV.Size = New System.Drawing.Size(296, 21)
        Me.cbPagamentoV.TabIndex = 244
        '
        'txtIDFatV
        '
        Me.txtIDFatV.Location = New System.Drawing.Point(711, 183)
        Me.txtIDFatV.Name = "txtIDFatV"
        Me.txtIDFatV.ReadOnly = True
        Me.txtIDFatV.Size = New System.Drawing.Size(64, 21)
        Me.txtIDFatV.TabIndex = 238
        Me.txtIDFatV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDFatV.Visible = False
        '
        'LabelPagV
        '
        Me.LabelPagV.AutoSize = True
        Me.LabelPagV.Location = New System.Drawing.Point(673, 353)
        Me.LabelPagV.Name = "LabelPagV"
        Me.LabelPagV.Size = New System.Drawing.Size(74, 13)
        Me.LabelPagV.TabIndex = 245
        Me.LabelPagV.Text = "Tipo di Pag."
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txtTotQnt)
        Me.GroupBox14.Controls.Add(Me.Label43)
        Me.GroupBox14.Controls.Add(Me.Label60)
        Me.GroupBox14.Controls.Add(Me.Label61)
        Me.GroupBox14.Controls.Add(Me.txtTotTotaleV)
        Me.GroupBox14.Controls.Add(Me.Label62)
        Me.GroupBox14.Controls.Add(Me.txtTotIvaV)
        Me.GroupBox14.Controls.Add(Me.Label63)
        Me.GroupBox14.Controls.Add(Me.txtTotImponibileV)
        Me.GroupBox14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(670, 206)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(388, 128)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        '
        'txtTotQnt
        '
        Me.txtTotQnt.Location = New System.Drawing.Point(88, 98)
        Me.txtTotQnt.Name = "txtTotQnt"
        Me.txtTotQnt.ReadOnly = True
        Me.txtTotQnt.Size = New System.Drawing.Size(79, 21)
        Me.txtTotQnt.TabIndex = 237
        Me.txtTotQnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(16, 101)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(66, 13)
        Me.Label43.TabIndex = 236
        Me.Label43.Text = "TOT.QNT."
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(14, 1)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(54, 13)
        Me.Label60.TabIndex = 235
        Me.Label60.Text = "TOTALI"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(209, 99)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(56, 13)
        Me.Label61.TabIndex = 13
        Me.Label61.Text = "TOTALE"
        '
        'txtTotTotaleV
        '
        Me.txtTotTotaleV.Location = New System.Drawing.Point(279, 96)
        Me.txtTotTotaleV.Name = "txtTotTotaleV"
        Me.txtTotTotaleV.ReadOnly = True
        Me.txtTotTotaleV.Size = New System.Drawing.Size(100, 21)
        Me.txtTotTotaleV.TabIndex = 8
        Me.txtTotTotaleV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(235, 49)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(30, 13)
        Me.Label62.TabIndex = 5
        Me.Label62.Text = "IVA"
        '
        'txtTotIvaV
        '
        Me.txtTotIvaV.Location = New System.Drawing.Point(279, 44)
        Me.txtTotIvaV.Name = "txtTotIvaV"
        Me.txtTotIvaV.ReadOnly = True
        Me.txtTotIvaV.Size = New System.Drawing.Size(100, 21)
        Me.txtTotIvaV.TabIndex = 7
        Me.txtTotIvaV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(181, 21)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(84, 13)
        Me.Label63.TabIndex = 3
        Me.Label63.Text = "IMPONIBILE"
        '
        'txtTotImponibileV
        '
        Me.txtTotImponibileV.Location = New System.Drawing.Point(279, 17)
        Me.txtTotImponibileV.Name = "txtTotImponibileV"
        Me.txtTotImponibileV.ReadOnly = True
        Me.txtTotImponibileV.Size = New System.Drawing.Size(100, 21)
        Me.txtTotImponibileV.TabIndex = 6
        Me.txtTotImponibileV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DettFattV
        '
        Me.DettFattV.AllowUserToAddRows = False
        Me.DettFattV.AllowUserToDeleteRows = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettFattV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DettFattV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DettFattV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.Codice, Me.DataGridViewTextBoxColumn10, Me.PrezzoV, Me.Qnt, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn15})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DettFattV.DefaultCellStyle = DataGridViewCellStyle10
        Me.DettFattV.Location = New System.Drawing.Point(6, 19)
        Me.DettFattV.Name = "DettFattV"
        Me.DettFattV.ReadOnly = True
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettFattV.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DettFattV.RowHeadersWidth = 20
        Me.DettFattV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DettFattV.Size = New System.Drawing.Size(1049, 175)
        Me.DettFattV.TabIndex = 214
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'Codice
        '
        Me.Codice.HeaderText = "Codice"
        Me.Codice.Name = "Codice"
        Me.Codice.ReadOnly = True
        Me.Codice.Width = 120
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn10.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.Width = 490
        '
        'PrezzoV
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PrezzoV.DefaultCellStyle = DataGridViewCellStyle13
        Me.PrezzoV.HeaderText = "Prezzo"
        Me.PrezzoV.Name = "PrezzoV"
        Me.PrezzoV.ReadOnly = True
        Me.PrezzoV.Width = 95
        '
        'Qnt
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Qnt.DefaultCellStyle = DataGridViewCellStyle14
        Me.Qnt.HeaderText = "Qnt."
        Me.Qnt.Name = "Qnt"
        Me.Qnt.ReadOnly = True
        Me.Qnt.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn11.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 105
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn12.HeaderText = "Iva"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 85
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Format = "N0"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn15.HeaderText = "%Iva"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 50
        '
        'txtNoteFattV
        '
        Me.txtNoteFattV.Location = New System.Drawing.Point(48, 322)
        Me.txtNoteFattV.MaxLength = 250
        Me.txtNoteFattV.Multiline = True
        Me.txtNoteFattV.Name = "txtNoteFattV"
        Me.txtNoteFattV.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteFattV.Size = New System.Drawing.Size(615, 50)
        Me.txtNoteFattV.TabIndex = 29
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(6, 322)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(33, 13)
        Me.Label65.TabIndex = 50
        Me.Label65.Text = "Note"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox3)
        Me.GroupBox9.Controls.Add(Me.Label54)
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.Controls.Add(Me.Label33)
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Controls.Add(Me.Label30)
        Me.GroupBox9.Controls.Add(Me.txtC1)
        Me.GroupBox9.Controls.Add(Me.txtC5)
        Me.GroupBox9.Controls.Add(Me.txtC4)
        Me.GroupBox9.Controls.Add(Me.txtC3)
        Me.GroupBox9.Controls.Add(Me.GridElencoFatture)
        Me.GroupBox9.Controls.Add(Me.txtC2)
        Me.GroupBox9.Location = New System.Drawing.Point(109, 116)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1110, 588)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(8, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(199, 13)
        Me.Label54.TabIndex = 242
        Me.Label54.Text = "Elenco Fatture e Note Credito"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(933, 141)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 13)
        Me.Label35.TabIndex = 241
        Me.Label35.Text = "TOTALE"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(244, 141)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(106, 13)
        Me.Label32.TabIndex = 240
        Me.Label32.Text = "Totale Ritenuta"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(748, 141)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 13)
        Me.Label33.TabIndex = 239
        Me.Label33.Text = "Totale IVA"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(509, 141)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(129, 13)
        Me.Label34.TabIndex = 238
        Me.Label34.Text = "Totale IMPONIBILE"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label30.Location = New System.Drawing.Point(10, 141)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(112, 13)
        Me.Label30.TabIndex = 237
        Me.Label30.Text = "Totale Enasarco"
        '
        'txtC1
        '
        Me.txtC1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtC1.Location = New System.Drawing.Point(644, 140)
        Me.txtC1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.ReadOnly = True
        Me.txtC1.Size = New System.Drawing.Size(80, 14)
        Me.txtC1.TabIndex = 220
        Me.txtC1.Text = "0,00"
        Me.txtC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC5
        '
        Me.txtC5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC5.Location = New System.Drawing.Point(987, 140)
        Me.txtC5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtC5.Name = "txtC5"
        Me.txtC5.ReadOnly = True
        Me.txtC5.Size = New System.Drawing.Size(108, 14)
        Me.txtC5.TabIndex = 219
        Me.txtC5.Text = "0,00"
        Me.txtC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC4
        '
        Me.txtC4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtC4.Location = New System.Drawing.Point(367, 140)
        Me.txtC4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtC4.Name = "txtC4"
        Me.txtC4.ReadOnly = True
        Me.txtC4.Size = New System.Drawing.Size(80, 14)
        Me.txtC4.TabIndex = 218
        Me.txtC4.Text = "0,00"
        Me.txtC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC3
        '
        Me.txtC3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC3.ForeColor = System.Drawing.Color.ForestGreen
        Me.txtC3.Location = New System.Drawing.Point(130, 140)
        Me.txtC3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtC3.Name = "txtC3"
        Me.txtC3.ReadOnly = True
        Me.txtC3.Size = New System.Drawing.Size(80, 14)
        Me.txtC3.TabIndex = 217
        Me.txtC3.Text = "0,00"
        Me.txtC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GridElencoFatture
        '
        Me.GridElencoFatture.AllowUserToAddRows = False
        Me.GridElencoFatture.AllowUserToDeleteRows = False
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridElencoFatture.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle55
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle56.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridElencoFatture.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle56
        Me.GridElencoFatture.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridElencoFatture.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn6, Me.iiii, Me.Imponibile, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.Totale, Me.Mandante, Me.Tipo, Me.Destinazione, Me.Desinazione1, Me.Destinazione3, Me.Destinazione4, Me.Provincia, Me.Pagata})
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle57.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridElencoFatture.DefaultCellStyle = DataGridViewCellStyle57
        Me.GridElencoFatture.Location = New System.Drawing.Point(11, 172)
        Me.GridElencoFatture.Name = "GridElencoFatture"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridElencoFatture.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridElencoFatture.RowHeadersVisible = False
        Me.GridElencoFatture.RowHeadersWidth = 5
        Me.GridElencoFatture.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridElencoFatture.Size = New System.Drawing.Size(1088, 401)
        Me.GridElencoFatture.TabIndex = 215
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn3.HeaderText = "N° Fatt."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.Format = "d"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Fatt."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn6.HeaderText = "Comp."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 45
        '
        'iiii
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.iiii.DefaultCellStyle = DataGridViewCellStyle21
        Me.iiii.HeaderText = "Imponibile"
        Me.iiii.Name = "iiii"
        Me.iiii.Width = 80
        '
        'Imponibile
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.Imponibile.DefaultCellStyle = DataGridViewCellStyle22
        Me.Imponibile.HeaderText = "Iva"
        Me.Imponibile.Name = "Imponibile"
        Me.Imponibile.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn7.HeaderText = "Enasarco"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn8.HeaderText = "Ritenuta"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'Totale
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.Totale.DefaultCellStyle = DataGridViewCellStyle25
        Me.Totale.HeaderText = "Totale Fattura"
        Me.Totale.Name = "Totale"
        '
        'Mandante
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Mandante.DefaultCellStyle = DataGridViewCellStyle26
        Me.Mandante.HeaderText = "Mandante/Cliente"
        Me.Mandante.Name = "Mandante"
        Me.Mandante.Width = 300
        '
        'Tipo
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tipo.DefaultCellStyle = DataGridViewCellStyle27
        Me.Tipo.HeaderText = "Tipo"
        Me.Tipo.Name = "Tipo"
        '
        'Destinazione
        '
        Me.Destinazione.HeaderText = "Destinazione"
        Me.Destinazione.Name = "Destinazione"
        '
        'Desinazione1
        '
        Me.Desinazione1.HeaderText = "Indirizzo"
        Me.Desinazione1.Name = "Desinazione1"
        '
        'Destinazione3
        '
        Me.Destinazione3.HeaderText = "Cap"
        Me.Destinazione3.Name = "Destinazione3"
        Me.Destinazione3.Width = 50
        '
        'Destinazione4
        '
        Me.Destinazione4.HeaderText = "Città"
        Me.Destinazione4.Name = "Destinazione4"
        '
        'Provincia
        '
        Me.Provincia.HeaderText = "Prov"
        Me.Provincia.Name = "Provincia"
        Me.Provincia.Width = 40
        '
        'Pagata
        '
        Me.Pagata.HeaderText = "Incassata"
        Me.Pagata.Name = "Pagata"
        Me.Pagata.Width = 67
        '
        'txtC2
        '
        Me.txtC2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC2.Location = New System.Drawing.Point(833, 140)
        Me.txtC2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtC2.Name = "txtC2"
        Me.txtC2.ReadOnly = True
        Me.txtC2.Size = New System.Drawing.Size(80, 14)
        Me.txtC2.TabIndex = 216
        Me.txtC2.Text = "0,00"
        Me.txtC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmFatture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1222, 606)
        Me.Controls.Add(Me.GroupBoxVend)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBoxProvv)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFatture"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fatture Provvigioni o Vendita"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBoxProvv.ResumeLayout(False)
        Me.GroupBoxProvv.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DettFatt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBoxVend.ResumeLayout(False)
        Me.GroupBoxVend.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBoxDest.ResumeLayout(False)
        Me.GroupBoxDest.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.DettFattV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.GridElencoFatture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

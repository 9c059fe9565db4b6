Partial Class frmFattureM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFattureM))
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtIDAge1 = New System.Windows.Forms.TextBox()
        Me.txtIDCli1 = New System.Windows.Forms.TextBox()
        Me.txtIDMan1 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.cbTipo = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.chkDate = New System.Windows.Forms.CheckBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.cbSta = New System.Windows.Forms.ComboBox()
        Me.DateAl = New System.Windows.Forms.DateTimePicker()
        Me.DateDal = New System.Windows.Forms.DateTimePicker()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.cbAge = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbCli = New System.Windows.Forms.ComboBox()
        Me.cbMan = New System.Windows.Forms.ComboBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtCerca2 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NB = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblTot3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblTot2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblTot1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblTot0 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GridListaOrdini = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleMerce = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Imponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDOrdine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdPortoFranco = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbListino = New System.Windows.Forms.ComboBox()
        Me.CheckMoltiplicatore = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtTotImposte = New System.Windows.Forms.TextBox()
        Me.txtTotSconto = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTotIva = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IDMag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Molt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sc1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sc2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sc3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sc4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sc5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTotTrasporto = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblNumRigheOrdine = New System.Windows.Forms.Label()
        Me.txtTotImponibile = New System.Windows.Forms.TextBox()
        Me.ButtonChiudiGrid = New System.Windows.Forms.Button()
        Me.cmdApplicaSconto = New System.Windows.Forms.Button()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.txtTotNr = New System.Windows.Forms.TextBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSconto = New System.Windows.Forms.TextBox()
        Me.DettOrdine = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Iva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.optOmaggio = New System.Windows.Forms.RadioButton()
        Me.txtIDAge = New System.Windows.Forms.TextBox()
        Me.txtIDCli = New System.Windows.Forms.TextBox()
        Me.cbCliente = New System.Windows.Forms.ComboBox()
        Me.optScontoM = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNumOrdMan = New System.Windows.Forms.TextBox()
        Me.txtIDRiga = New System.Windows.Forms.TextBox()
        Me.cbMandante = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtCF = New System.Windows.Forms.TextBox()
        Me.cmdIns = New System.Windows.Forms.Button()
        Me.txtPercAg1 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtQnt = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.cbPagamento = New System.Windows.Forms.ComboBox()
        Me.txtIDMan = New System.Windows.Forms.TextBox()
        Me.txtNR = New System.Windows.Forms.TextBox()
        Me.cbAgente = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdCan = New System.Windows.Forms.Button()
        Me.txtPercAz = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtIDPag = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtPercAg = New System.Windows.Forms.TextBox()
        Me.txtDesArticolo = New System.Windows.Forms.TextBox()
        Me.txtPercIva = New System.Windows.Forms.TextBox()
        Me.txtNoteOrd = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.txtPrezzo = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtSc1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtSc2 = New System.Windows.Forms.TextBox()
        Me.txtSc3 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbUM = New System.Windows.Forms.ComboBox()
        Me.txtSc4 = New System.Windows.Forms.TextBox()
        Me.txtNoteR = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtTotTotale = New System.Windows.Forms.TextBox()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.Ordine = New System.Windows.Forms.GroupBox()
        Me.txtNumOrd = New System.Windows.Forms.TextBox()
        Me.lblCaric = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.cmdApplicaSpesa = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtNettoMerce = New System.Windows.Forms.TextBox()
        Me.txtIvaTrasp = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtIvaSpese = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTotSpese = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtIDDVett = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtIDDest = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CheckBlok = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cbTipoDoc = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.opt6 = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.opt4 = New System.Windows.Forms.RadioButton()
        Me.opt5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.opt3 = New System.Windows.Forms.RadioButton()
        Me.opt2 = New System.Windows.Forms.RadioButton()
        Me.opt1 = New System.Windows.Forms.RadioButton()
        Me.txtDataOrd = New System.Windows.Forms.DateTimePicker()
        Me.GroupBoxRate = New System.Windows.Forms.GroupBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.MandanteCliente = New System.Windows.Forms.GroupBox()
        Me.txtCod = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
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
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.txtIDSped = New System.Windows.Forms.TextBox()
        Me.cbSpedizione = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.lblF9 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.txtSc5 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.CheckBlok1 = New System.Windows.Forms.CheckBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.cbStagione = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.cmdNuovoOrd = New System.Windows.Forms.Button()
        Me.Destinazioni = New System.Windows.Forms.Button()
        Me.Trasporti = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.cmdInvia = New System.Windows.Forms.Button()
        Me.cmdEliminaOrdine = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.cmdSalvaOrdine = New System.Windows.Forms.Button()
        Me.cmdModificaOrdine = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.GridListaOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DettOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ordine.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBoxRate.SuspendLayout()
        Me.MandanteCliente.SuspendLayout()
        CType(Me.Lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtIDAge1)
        Me.GroupBox3.Controls.Add(Me.txtIDCli1)
        Me.GroupBox3.Controls.Add(Me.txtIDMan1)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.cbTipo)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.chkDate)
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.cbSta)
        Me.GroupBox3.Controls.Add(Me.DateAl)
        Me.GroupBox3.Controls.Add(Me.DateDal)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.cbAge)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.cbCli)
        Me.GroupBox3.Controls.Add(Me.cbMan)
        Me.GroupBox3.Controls.Add(Me.Button9)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.txtCerca2)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(1214, -1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1200, 181)
        Me.GroupBox3.TabIndex = 160
        Me.GroupBox3.TabStop = False
        '
        'txtIDAge1
        '
        Me.txtIDAge1.Enabled = False
        Me.txtIDAge1.Location = New System.Drawing.Point(462, 125)
        Me.txtIDAge1.MaxLength = 2
        Me.txtIDAge1.Name = "txtIDAge1"
        Me.txtIDAge1.ReadOnly = True
        Me.txtIDAge1.Size = New System.Drawing.Size(45, 21)
        Me.txtIDAge1.TabIndex = 271
        Me.txtIDAge1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDCli1
        '
        Me.txtIDCli1.Enabled = False
        Me.txtIDCli1.Location = New System.Drawing.Point(462, 98)
        Me.txtIDCli1.MaxLength = 2
        Me.txtIDCli1.Name = "txtIDCli1"
        Me.txtIDCli1.ReadOnly = True
        Me.txtIDCli1.Size = New System.Drawing.Size(45, 21)
        Me.txtIDCli1.TabIndex = 270
        Me.txtIDCli1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDMan1
        '
        Me.txtIDMan1.Enabled = False
        Me.txtIDMan1.Location = New System.Drawing.Point(462, 72)
        Me.txtIDMan1.MaxLength = 2
        Me.txtIDMan1.Name = "txtIDMan1"
        Me.txtIDMan1.ReadOnly = True
        Me.txtIDMan1.Size = New System.Drawing.Size(45, 21)
        Me.txtIDMan1.TabIndex = 269
        Me.txtIDMan1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(524, 157)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(35, 13)
        Me.Label66.TabIndex = 268
        Me.Label66.Text = "TIPO"
        '
        'cbTipo
        '
        Me.cbTipo.FormattingEnabled = True
        Me.cbTipo.Items.AddRange(New Object() {"FA - Fattura", "FS - Fattura Spese", "ND - Nota Debito", "NC - Nota Credito"})
        Me.cbTipo.Location = New System.Drawing.Point(585, 153)
        Me.cbTipo.Name = "cbTipo"
        Me.cbTipo.Size = New System.Drawing.Size(130, 21)
        Me.cbTipo.TabIndex = 267
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(14, 34)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(758, 18)
        Me.Label65.TabIndex = 266
        Me.Label65.Text = "APPLICA UN FILTRO E PREMI IL TASTO CERCA"
        '
        'chkDate
        '
        Me.chkDate.AutoSize = True
        Me.chkDate.Location = New System.Drawing.Point(830, 100)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(94, 17)
        Me.chkDate.TabIndex = 260
        Me.chkDate.Text = "Escludi date"
        Me.chkDate.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(11, 156)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(92, 13)
        Me.Label63.TabIndex = 259
        Me.Label63.Text = "Stagione/Linea"
        '
        'cbSta
        '
        Me.cbSta.FormattingEnabled = True
        Me.cbSta.Location = New System.Drawing.Point(109, 153)
        Me.cbSta.Name = "cbSta"
        Me.cbSta.Size = New System.Drawing.Size(352, 21)
        Me.cbSta.TabIndex = 168
        '
        'DateAl
        '
        Me.DateAl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateAl.Location = New System.Drawing.Point(721, 98)
        Me.DateAl.Name = "DateAl"
        Me.DateAl.Size = New System.Drawing.Size(105, 21)
        Me.DateAl.TabIndex = 167
        '
        'DateDal
        '
        Me.DateDal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateDal.Location = New System.Drawing.Point(585, 98)
        Me.DateDal.Name = "DateDal"
        Me.DateDal.Size = New System.Drawing.Size(105, 21)
        Me.DateDal.TabIndex = 166
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(917, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 40)
        Me.Button4.TabIndex = 166
        Me.Button4.Text = "Cerca"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = False
        '
        'cbAge
        '
        Me.cbAge.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAge.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAge.FormattingEnabled = True
        Me.cbAge.Location = New System.Drawing.Point(81, 125)
        Me.cbAge.Name = "cbAge"
        Me.cbAge.Size = New System.Drawing.Size(380, 21)
        Me.cbAge.TabIndex = 164
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 130)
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
        Me.cbCli.Location = New System.Drawing.Point(81, 98)
        Me.cbCli.Name = "cbCli"
        Me.cbCli.Size = New System.Drawing.Size(380, 21)
        Me.cbCli.TabIndex = 163
        '
        'cbMan
        '
        Me.cbMan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMan.FormattingEnabled = True
        Me.cbMan.Location = New System.Drawing.Point(81, 72)
        Me.cbMan.Name = "cbMan"
        Me.cbMan.Size = New System.Drawing.Size(380, 21)
        Me.cbMan.TabIndex = 162
        '
        'Button9
        '
        Me.Button9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(1079, 8)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(40, 40)
        Me.Button9.TabIndex = 161
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button9, "Esporta la lista in Excel")
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.Location = New System.Drawing.Point(998, 8)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(80, 40)
        Me.Button6.TabIndex = 159
        Me.Button6.Text = "Nuovo"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(1120, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 40)
        Me.Button3.TabIndex = 160
        Me.Button3.Text = "Chiudi"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(695, 102)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(18, 13)
        Me.Label33.TabIndex = 84
        Me.Label33.Text = "Al"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(515, 102)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 13)
        Me.Label32.TabIndex = 82
        Me.Label32.Text = "Dal"
        '
        'txtCerca2
        '
        Me.txtCerca2.Location = New System.Drawing.Point(585, 72)
        Me.txtCerca2.MaxLength = 15
        Me.txtCerca2.Name = "txtCerca2"
        Me.txtCerca2.Size = New System.Drawing.Size(105, 21)
        Me.txtCerca2.TabIndex = 165
        Me.txtCerca2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(515, 76)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 13)
        Me.Label31.TabIndex = 80
        Me.Label31.Text = "Numero*"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(11, 103)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 13)
        Me.Label24.TabIndex = 77
        Me.Label24.Text = "Cliente"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(11, 77)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 13)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Mandante"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Ricerca per ... "
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.BackColor = System.Drawing.Color.Yellow
        Me.NB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Location = New System.Drawing.Point(15, 2)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(80, 14)
        Me.NB.TabIndex = 74
        Me.NB.Text = "Numero Doc: "
        Me.NB.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.GroupBox11)
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.GridListaOrdini)
        Me.GroupBox2.Location = New System.Drawing.Point(1213, 181)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1200, 601)
        Me.GroupBox2.TabIndex = 164
        Me.GroupBox2.TabStop = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label71)
        Me.GroupBox11.Controls.Add(Me.Label72)
        Me.GroupBox11.Controls.Add(Me.Label73)
        Me.GroupBox11.Controls.Add(Me.PB1)
        Me.GroupBox11.Controls.Add(Me.Label74)
        Me.GroupBox11.Location = New System.Drawing.Point(329, 188)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(543, 58)
        Me.GroupBox11.TabIndex = 295
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Visible = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(455, 3)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(14, 13)
        Me.Label71.TabIndex = 225
        Me.Label71.Text = "0"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Yellow
        Me.Label72.Location = New System.Drawing.Point(170, 3)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(170, 13)
        Me.Label72.TabIndex = 223
        Me.Label72.Text = "Esportazione dati in corso ..."
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(497, 3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(14, 13)
        Me.Label73.TabIndex = 226
        Me.Label73.Text = "0"
        '
        'PB1
        '
        Me.PB1.Location = New System.Drawing.Point(12, 23)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(519, 26)
        Me.PB1.TabIndex = 224
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(488, 3)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(12, 13)
        Me.Label74.TabIndex = 227
        Me.Label74.Text = "/"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Yellow
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.lblTot3)
        Me.Panel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(944, 10)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(250, 19)
        Me.Panel5.TabIndex = 177
        '
        'lblTot3
        '
        Me.lblTot3.AutoSize = True
        Me.lblTot3.BackColor = System.Drawing.Color.Yellow
        Me.lblTot3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot3.Location = New System.Drawing.Point(15, 2)
        Me.lblTot3.Name = "lblTot3"
        Me.lblTot3.Size = New System.Drawing.Size(43, 14)
        Me.lblTot3.TabIndex = 171
        Me.lblTot3.Text = "lblTot3"
        Me.lblTot3.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Yellow
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblTot2)
        Me.Panel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(691, 10)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(250, 19)
        Me.Panel4.TabIndex = 176
        '
        'lblTot2
        '
        Me.lblTot2.AutoSize = True
        Me.lblTot2.BackColor = System.Drawing.Color.Yellow
        Me.lblTot2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot2.Location = New System.Drawing.Point(15, 2)
        Me.lblTot2.Name = "lblTot2"
        Me.lblTot2.Size = New System.Drawing.Size(43, 14)
        Me.lblTot2.TabIndex = 170
        Me.lblTot2.Text = "lblTot2"
        Me.lblTot2.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Yellow
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblTot1)
        Me.Panel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(438, 10)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(250, 19)
        Me.Panel3.TabIndex = 175
        '
        'lblTot1
        '
        Me.lblTot1.AutoSize = True
        Me.lblTot1.BackColor = System.Drawing.Color.Yellow
        Me.lblTot1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot1.Location = New System.Drawing.Point(15, 2)
        Me.lblTot1.Name = "lblTot1"
        Me.lblTot1.Size = New System.Drawing.Size(43, 14)
        Me.lblTot1.TabIndex = 169
        Me.lblTot1.Text = "lblTot1"
        Me.lblTot1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Yellow
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblTot0)
        Me.Panel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(185, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 19)
        Me.Panel2.TabIndex = 174
        '
        'lblTot0
        '
        Me.lblTot0.AutoSize = True
        Me.lblTot0.BackColor = System.Drawing.Color.Yellow
        Me.lblTot0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot0.Location = New System.Drawing.Point(15, 2)
        Me.lblTot0.Name = "lblTot0"
        Me.lblTot0.Size = New System.Drawing.Size(43, 14)
        Me.lblTot0.TabIndex = 172
        Me.lblTot0.Text = "lblTot0"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.NB)
        Me.Panel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(6, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(177, 19)
        Me.Panel1.TabIndex = 173
        '
        'GridListaOrdini
        '
        Me.GridListaOrdini.AllowUserToAddRows = False
        Me.GridListaOrdini.AllowUserToDeleteRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridListaOrdini.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.GridListaOrdini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridListaOrdini.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridListaOrdini.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridListaOrdini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridListaOrdini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.NumOrd, Me.DataGridViewTextBoxColumn10, Me.Tipo, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn11, Me.TotaleMerce, Me.Imponibile, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn16, Me.IDOrdine})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridListaOrdini.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridListaOrdini.Location = New System.Drawing.Point(6, 31)
        Me.GridListaOrdini.MultiSelect = False
        Me.GridListaOrdini.Name = "GridListaOrdini"
        Me.GridListaOrdini.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridListaOrdini.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridListaOrdini.RowHeadersVisible = False
        Me.GridListaOrdini.RowHeadersWidth = 5
        Me.GridListaOrdini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridListaOrdini.Size = New System.Drawing.Size(1188, 560)
        Me.GridListaOrdini.TabIndex = 43
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'NumOrd
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumOrd.DefaultCellStyle = DataGridViewCellStyle20
        Me.NumOrd.HeaderText = "Numero Documento"
        Me.NumOrd.Name = "NumOrd"
        Me.NumOrd.ReadOnly = True
        Me.NumOrd.Width = 90
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.Format = "d"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn10.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Documento"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'Tipo
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Tipo.DefaultCellStyle = DataGridViewCellStyle22
        Me.Tipo.HeaderText = "Tipo"
        Me.Tipo.Name = "Tipo"
        Me.Tipo.ReadOnly = True
        Me.Tipo.Width = 45
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn12.HeaderText = "Mandante"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.Width = 200
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn11.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 303
        '
        'TotaleMerce
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotaleMerce.DefaultCellStyle = DataGridViewCellStyle25
        Me.TotaleMerce.HeaderText = "Totale Merce"
        Me.TotaleMerce.Name = "TotaleMerce"
        Me.TotaleMerce.ReadOnly = True
        Me.TotaleMerce.Width = 80
        '
        'Imponibile
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Imponibile.DefaultCellStyle = DataGridViewCellStyle26
        Me.Imponibile.HeaderText = "Imponibile"
        Me.Imponibile.Name = "Imponibile"
        Me.Imponibile.ReadOnly = True
        Me.Imponibile.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn13.HeaderText = "Iva"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 75
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn14.HeaderText = "Totale Documento"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn16.HeaderText = "Pagamento"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 132
        '
        'IDOrdine
        '
        Me.IDOrdine.HeaderText = "IDOrdine"
        Me.IDOrdine.Name = "IDOrdine"
        Me.IDOrdine.ReadOnly = True
        Me.IDOrdine.Visible = False
        '
        'cmdPortoFranco
        '
        Me.cmdPortoFranco.BackColor = System.Drawing.Color.Red
        Me.cmdPortoFranco.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPortoFranco.ForeColor = System.Drawing.Color.White
        Me.cmdPortoFranco.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPortoFranco.Location = New System.Drawing.Point(1102, 9)
        Me.cmdPortoFranco.Name = "cmdPortoFranco"
        Me.cmdPortoFranco.Size = New System.Drawing.Size(84, 35)
        Me.cmdPortoFranco.TabIndex = 238
        Me.cmdPortoFranco.Text = "Porto Franco"
        Me.cmdPortoFranco.UseVisualStyleBackColor = False
        Me.cmdPortoFranco.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(926, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 237
        Me.Label19.Text = "N°Listino"
        '
        'cbListino
        '
        Me.cbListino.FormattingEnabled = True
        Me.cbListino.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cbListino.Location = New System.Drawing.Point(926, 26)
        Me.cbListino.Name = "cbListino"
        Me.cbListino.Size = New System.Drawing.Size(60, 21)
        Me.cbListino.TabIndex = 10
        Me.cbListino.Text = "1"
        '
        'CheckMoltiplicatore
        '
        Me.CheckMoltiplicatore.AutoSize = True
        Me.CheckMoltiplicatore.Checked = True
        Me.CheckMoltiplicatore.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckMoltiplicatore.Location = New System.Drawing.Point(7, 102)
        Me.CheckMoltiplicatore.Name = "CheckMoltiplicatore"
        Me.CheckMoltiplicatore.Size = New System.Drawing.Size(101, 17)
        Me.CheckMoltiplicatore.TabIndex = 235
        Me.CheckMoltiplicatore.Text = "Moltiplicatore"
        Me.CheckMoltiplicatore.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(1010, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 30)
        Me.Button2.TabIndex = 233
        Me.Button2.Text = "Storico"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(1010, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 30)
        Me.Button1.TabIndex = 232
        Me.Button1.Text = "Prezzi"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtTotImposte
        '
        Me.txtTotImposte.Location = New System.Drawing.Point(231, 16)
        Me.txtTotImposte.Name = "txtTotImposte"
        Me.txtTotImposte.ReadOnly = True
        Me.txtTotImposte.Size = New System.Drawing.Size(90, 21)
        Me.txtTotImposte.TabIndex = 1
        Me.txtTotImposte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotSconto
        '
        Me.txtTotSconto.Location = New System.Drawing.Point(573, 16)
        Me.txtTotSconto.Name = "txtTotSconto"
        Me.txtTotSconto.ReadOnly = True
        Me.txtTotSconto.Size = New System.Drawing.Size(90, 21)
        Me.txtTotSconto.TabIndex = 3
        Me.txtTotSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(867, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "IVA"
        '
        'txtTotIva
        '
        Me.txtTotIva.Location = New System.Drawing.Point(900, 16)
        Me.txtTotIva.Name = "txtTotIva"
        Me.txtTotIva.ReadOnly = True
        Me.txtTotIva.Size = New System.Drawing.Size(100, 21)
        Me.txtTotIva.TabIndex = 7
        Me.txtTotIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDMag, Me.CodiceArt, Me.DesArt, Me.UM, Me.CF, Me.Molt, Me.PrezzoUnit, Me.PercIva, Me.sc1, Me.sc2, Me.sc3, Me.sc4, Me.sc5, Me.PercAz, Me.PercAg, Me.PercAg1})
        Me.DataGridView1.Location = New System.Drawing.Point(5, 19)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1079, 115)
        Me.DataGridView1.TabIndex = 223
        Me.DataGridView1.Visible = False
        '
        'IDMag
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IDMag.DefaultCellStyle = DataGridViewCellStyle31
        Me.IDMag.HeaderText = "IDMag"
        Me.IDMag.Name = "IDMag"
        Me.IDMag.ReadOnly = True
        Me.IDMag.Visible = False
        '
        'CodiceArt
        '
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodiceArt.DefaultCellStyle = DataGridViewCellStyle32
        Me.CodiceArt.HeaderText = "CodiceArt"
        Me.CodiceArt.Name = "CodiceArt"
        Me.CodiceArt.ReadOnly = True
        Me.CodiceArt.Width = 150
        '
        'DesArt
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DesArt.DefaultCellStyle = DataGridViewCellStyle1
        Me.DesArt.HeaderText = "DesArt"
        Me.DesArt.Name = "DesArt"
        Me.DesArt.ReadOnly = True
        Me.DesArt.Width = 350
        '
        'UM
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UM.DefaultCellStyle = DataGridViewCellStyle2
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        Me.UM.Width = 30
        '
        'CF
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CF.DefaultCellStyle = DataGridViewCellStyle3
        Me.CF.HeaderText = "CF"
        Me.CF.Name = "CF"
        Me.CF.ReadOnly = True
        Me.CF.Width = 40
        '
        'Molt
        '
        Me.Molt.HeaderText = "Molt"
        Me.Molt.Name = "Molt"
        Me.Molt.ReadOnly = True
        Me.Molt.Visible = False
        '
        'PrezzoUnit
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrezzoUnit.DefaultCellStyle = DataGridViewCellStyle4
        Me.PrezzoUnit.HeaderText = "PrezzoUnit"
        Me.PrezzoUnit.Name = "PrezzoUnit"
        Me.PrezzoUnit.ReadOnly = True
        Me.PrezzoUnit.Width = 80
        '
        'PercIva
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PercIva.DefaultCellStyle = DataGridViewCellStyle5
        Me.PercIva.HeaderText = "Iva"
        Me.PercIva.Name = "PercIva"
        Me.PercIva.ReadOnly = True
        Me.PercIva.Width = 30
        '
        'sc1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc1.DefaultCellStyle = DataGridViewCellStyle6
        Me.sc1.HeaderText = "sc1"
        Me.sc1.Name = "sc1"
        Me.sc1.ReadOnly = True
        Me.sc1.Width = 40
        '
        'sc2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc2.DefaultCellStyle = DataGridViewCellStyle7
        Me.sc2.HeaderText = "sc2"
        Me.sc2.Name = "sc2"
        Me.sc2.ReadOnly = True
        Me.sc2.Width = 40
        '
        'sc3
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc3.DefaultCellStyle = DataGridViewCellStyle8
        Me.sc3.HeaderText = "sc3"
        Me.sc3.Name = "sc3"
        Me.sc3.ReadOnly = True
        Me.sc3.Width = 40
        '
        'sc4
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc4.DefaultCellStyle = DataGridViewCellStyle9
        Me.sc4.HeaderText = "sc4"
        Me.sc4.Name = "sc4"
        Me.sc4.ReadOnly = True
        Me.sc4.Width = 40
        '
        'sc5
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.sc5.DefaultCellStyle = DataGridViewCellStyle10
        Me.sc5.HeaderText = "sc5"
        Me.sc5.Name = "sc5"
        Me.sc5.ReadOnly = True
        Me.sc5.Width = 40
        '
        'PercAz
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercAz.DefaultCellStyle = DataGridViewCellStyle11
        Me.PercAz.HeaderText = "%Az"
        Me.PercAz.Name = "PercAz"
        Me.PercAz.ReadOnly = True
        Me.PercAz.Width = 45
        '
        'PercAg
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercAg.DefaultCellStyle = DataGridViewCellStyle12
        Me.PercAg.HeaderText = "%Ag"
        Me.PercAg.Name = "PercAg"
        Me.PercAg.ReadOnly = True
        Me.PercAg.Width = 45
        '
        'PercAg1
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PercAg1.DefaultCellStyle = DataGridViewCellStyle13
        Me.PercAg1.HeaderText = "%Ag1"
        Me.PercAg1.Name = "PercAg1"
        Me.PercAg1.ReadOnly = True
        Me.PercAg1.Width = 45
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(557, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "TRASPORTO"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(110, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "ACCISE/IMPOSTE"
        '
        'txtTotTrasporto
        '
        Me.txtTotTrasporto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotTrasporto.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotTrasporto.Location = New System.Drawing.Point(644, 43)
        Me.txtTotTrasporto.Name = "txtTotTrasporto"
        Me.txtTotTrasporto.Size = New System.Drawing.Size(77, 21)
        Me.txtTotTrasporto.TabIndex = 2
        Me.txtTotTrasporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(668, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "IMPONIBILE"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "NR"
        '
        'lblNumRigheOrdine
        '
        Me.lblNumRigheOrdine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumRigheOrdine.AutoSize = True
        Me.lblNumRigheOrdine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumRigheOrdine.Location = New System.Drawing.Point(12, 49)
        Me.lblNumRigheOrdine.Name = "lblNumRigheOrdine"
        Me.lblNumRigheOrdine.Size = New System.Drawing.Size(115, 13)
        Me.lblNumRigheOrdine.TabIndex = 238
        Me.lblNumRigheOrdine.Text = "NumRigheOrdine"
        '
        'txtTotImponibile
        '
        Me.txtTotImponibile.Location = New System.Drawing.Point(756, 16)
        Me.txtTotImponibile.Name = "txtTotImponibile"
        Me.txtTotImponibile.ReadOnly = True
        Me.txtTotImponibile.Size = New System.Drawing.Size(105, 21)
        Me.txtTotImponibile.TabIndex = 6
        Me.txtTotImponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonChiudiGrid
        '
        Me.ButtonChiudiGrid.BackColor = System.Drawing.Color.Red
        Me.ButtonChiudiGrid.ForeColor = System.Drawing.Color.White
        Me.ButtonChiudiGrid.Location = New System.Drawing.Point(1064, 19)
        Me.ButtonChiudiGrid.Name = "ButtonChiudiGrid"
        Me.ButtonChiudiGrid.Size = New System.Drawing.Size(20, 22)
        Me.ButtonChiudiGrid.TabIndex = 225
        Me.ButtonChiudiGrid.Text = "X"
        Me.ButtonChiudiGrid.UseVisualStyleBackColor = False
        Me.ButtonChiudiGrid.Visible = False
        '
        'cmdApplicaSconto
        '
        Me.cmdApplicaSconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdApplicaSconto.BackColor = System.Drawing.Color.Orange
        Me.cmdApplicaSconto.Location = New System.Drawing.Point(475, 42)
        Me.cmdApplicaSconto.Name = "cmdApplicaSconto"
        Me.cmdApplicaSconto.Size = New System.Drawing.Size(75, 23)
        Me.cmdApplicaSconto.TabIndex = 240
        Me.cmdApplicaSconto.Text = "Applica"
        Me.cmdApplicaSconto.UseVisualStyleBackColor = False
        '
        'RadioButton6
        '
        Me.RadioButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.ForeColor = System.Drawing.Color.Orange
        Me.RadioButton6.Location = New System.Drawing.Point(381, 45)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(94, 17)
        Me.RadioButton6.TabIndex = 238
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "in Importo"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'txtTotNr
        '
        Me.txtTotNr.Location = New System.Drawing.Point(46, 16)
        Me.txtTotNr.Name = "txtTotNr"
        Me.txtTotNr.ReadOnly = True
        Me.txtTotNr.Size = New System.Drawing.Size(56, 21)
        Me.txtTotNr.TabIndex = 0
        Me.txtTotNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton5
        '
        Me.RadioButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.ForeColor = System.Drawing.Color.Orange
        Me.RadioButton5.Location = New System.Drawing.Point(325, 45)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(55, 17)
        Me.RadioButton5.TabIndex = 237
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "in %"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Orange
        Me.Label16.Location = New System.Drawing.Point(168, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 13)
        Me.Label16.TabIndex = 236
        Me.Label16.Text = "SCONTO"
        '
        'txtSconto
        '
        Me.txtSconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSconto.Location = New System.Drawing.Point(231, 43)
        Me.txtSconto.Name = "txtSconto"
        Me.txtSconto.Size = New System.Drawing.Size(90, 21)
        Me.txtSconto.TabIndex = 235
        Me.txtSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DettOrdine
        '
        Me.DettOrdine.AllowUserToAddRows = False
        Me.DettOrdine.AllowUserToDeleteRows = False
        Me.DettOrdine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettOrdine.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.DettOrdine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DettOrdine.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.NR, Me.Prezzo, Me.Iva, Me.Sconti, Me.Importo, Me.DataGridViewTextBoxColumn8, Me.p1, Me.p2, Me.p3})
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DettOrdine.DefaultCellStyle = DataGridViewCellStyle34
        Me.DettOrdine.Location = New System.Drawing.Point(5, 17)
        Me.DettOrdine.Name = "DettOrdine"
        Me.DettOrdine.ReadOnly = True
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettOrdine.RowHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.DettOrdine.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DettOrdine.Size = New System.Drawing.Size(1177, 309)
        Me.DettOrdine.TabIndex = 214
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
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn2.HeaderText = "CodiceArt"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descrizione Art."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.Width = 330
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn6.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 40
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn7.HeaderText = "CF"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'NR
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NR.DefaultCellStyle = DataGridViewCellStyle40
        Me.NR.HeaderText = "NR"
        Me.NR.Name = "NR"
        Me.NR.ReadOnly = True
        Me.NR.Width = 50
        '
        'Prezzo
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Prezzo.DefaultCellStyle = DataGridViewCellStyle41
        Me.Prezzo.HeaderText = "Prezzo"
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.ReadOnly = True
        Me.Prezzo.Width = 80
        '
        'Iva
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Iva.DefaultCellStyle = DataGridViewCellStyle42
        Me.Iva.HeaderText = "Iva"
        Me.Iva.Name = "Iva"
        Me.Iva.ReadOnly = True
        Me.Iva.Width = 40
        '
        'Sconti
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Sconti.DefaultCellStyle = DataGridViewCellStyle43
        Me.Sconti.HeaderText = "Sconti"
        Me.Sconti.Name = "Sconti"
        Me.Sconti.ReadOnly = True
        '
        'Importo
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Importo.DefaultCellStyle = DataGridViewCellStyle44
        Me.Importo.HeaderText = "PrzNetto"
        Me.Importo.Name = "Importo"
        Me.Importo.ReadOnly = True
        Me.Importo.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn8.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'p1
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p1.DefaultCellStyle = DataGridViewCellStyle46
        Me.p1.HeaderText = "%Az"
        Me.p1.Name = "p1"
        Me.p1.ReadOnly = True
        Me.p1.Width = 40
        '
        'p2
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p2.DefaultCellStyle = DataGridViewCellStyle47
        Me.p2.HeaderText = "%Ag"
        Me.p2.Name = "p2"
        Me.p2.ReadOnly = True
        Me.p2.Width = 40
        '
        'p3
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p3.DefaultCellStyle = DataGridViewCellStyle48
        Me.p3.HeaderText = "%Ag1"
        Me.p3.Name = "p3"
        Me.p3.ReadOnly = True
        Me.p3.Width = 45
        '
        'optOmaggio
        '
        Me.optOmaggio.AutoSize = True
        Me.optOmaggio.Location = New System.Drawing.Point(924, 102)
        Me.optOmaggio.Name = "optOmaggio"
        Me.optOmaggio.Size = New System.Drawing.Size(76, 17)
        Me.optOmaggio.TabIndex = 231
        Me.optOmaggio.TabStop = True
        Me.optOmaggio.Text = "Omaggio"
        Me.optOmaggio.UseVisualStyleBackColor = True
        '
        'txtIDAge
        '
        Me.txtIDAge.Enabled = False
        Me.txtIDAge.Location = New System.Drawing.Point(595, 74)
        Me.txtIDAge.MaxLength = 2
        Me.txtIDAge.Name = "txtIDAge"
        Me.txtIDAge.ReadOnly = True
        Me.txtIDAge.Size = New System.Drawing.Size(45, 21)
        Me.txtIDAge.TabIndex = 175
        Me.txtIDAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDCli
        '
        Me.txtIDCli.Enabled = False
        Me.txtIDCli.Location = New System.Drawing.Point(595, 46)
        Me.txtIDCli.MaxLength = 2
        Me.txtIDCli.Name = "txtIDCli"
        Me.txtIDCli.ReadOnly = True
        Me.txtIDCli.Size = New System.Drawing.Size(45, 21)
        Me.txtIDCli.TabIndex = 174
        Me.txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 13
        Me.cbCliente.Location = New System.Drawing.Point(84, 46)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(510, 21)
        Me.cbCliente.TabIndex = 1
        '
        'optScontoM
        '
        Me.optScontoM.AutoSize = True
        Me.optScontoM.Location = New System.Drawing.Point(924, 83)
        Me.optScontoM.Name = "optScontoM"
        Me.optScontoM.Size = New System.Drawing.Size(81, 17)
        Me.optScontoM.TabIndex = 230
        Me.optScontoM.TabStop = True
        Me.optScontoM.Text = "Sconto M."
        Me.optScontoM.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(639, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 220
        Me.Label4.Text = "IDRIGA"
        Me.Label4.Visible = False
        '
        'txtNumOrdMan
        '
        Me.txtNumOrdMan.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumOrdMan.Location = New System.Drawing.Point(1088, 18)
        Me.txtNumOrdMan.MaxLength = 15
        Me.txtNumOrdMan.Name = "txtNumOrdMan"
        Me.txtNumOrdMan.Size = New System.Drawing.Size(106, 21)
        Me.txtNumOrdMan.TabIndex = 7
        Me.txtNumOrdMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDRiga
        '
        Me.txtIDRiga.Enabled = False
        Me.txtIDRiga.Location = New System.Drawing.Point(706, 4)
        Me.txtIDRiga.MaxLength = 10
        Me.txtIDRiga.Name = "txtIDRiga"
        Me.txtIDRiga.ReadOnly = True
        Me.txtIDRiga.Size = New System.Drawing.Size(50, 21)
        Me.txtIDRiga.TabIndex = 219
        Me.txtIDRiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDRiga.Visible = False
        '
        'cbMandante
        '
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.ItemHeight = 13
        Me.cbMandante.Location = New System.Drawing.Point(84, 18)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(510, 21)
        Me.cbMandante.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(79, 54)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 13)
        Me.Label27.TabIndex = 203
        Me.Label27.Text = "CF"
        '
        'txtCF
        '
        Me.txtCF.Location = New System.Drawing.Point(63, 71)
        Me.txtCF.MaxLength = 10
        Me.txtCF.Name = "txtCF"
        Me.txtCF.Size = New System.Drawing.Size(50, 21)
        Me.txtCF.TabIndex = 12
        Me.txtCF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdIns
        '
        Me.cmdIns.BackColor = System.Drawing.Color.Lime
        Me.cmdIns.Image = CType(resources.GetObject("cmdIns.Image"), System.Drawing.Image)
        Me.cmdIns.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdIns.Location = New System.Drawing.Point(1103, 50)
        Me.cmdIns.Name = "cmdIns"
        Me.cmdIns.Size = New System.Drawing.Size(84, 69)
        Me.cmdIns.TabIndex = 27
        Me.cmdIns.Text = "Inserisci"
        Me.cmdIns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdIns.UseVisualStyleBackColor = False
        '
        'txtPercAg1
        '
        Me.txtPercAg1.Location = New System.Drawing.Point(878, 71)
        Me.txtPercAg1.MaxLength = 10
        Me.txtPercAg1.Name = "txtPercAg1"
        Me.txtPercAg1.Size = New System.Drawing.Size(40, 21)
        Me.txtPercAg1.TabIndex = 25
        Me.txtPercAg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(130, 54)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(37, 13)
        Me.Label37.TabIndex = 189
        Me.Label37.Text = "Q.TA"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(201, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 229
        Me.Label5.Text = "NR"
        '
        'txtQnt
        '
        Me.txtQnt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQnt.Location = New System.Drawing.Point(120, 71)
        Me.txtQnt.MaxLength = 10
        Me.txtQnt.Name = "txtQnt"
        Me.txtQnt.Size = New System.Drawing.Size(56, 21)
        Me.txtQnt.TabIndex = 13
        Me.txtQnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(10, 78)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(47, 13)
        Me.Label44.TabIndex = 44
        Me.Label44.Text = "Agente"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(845, 22)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(42, 13)
        Me.Label45.TabIndex = 43
        Me.Label45.Text = "DATA"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(10, 50)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(47, 13)
        Me.Label46.TabIndex = 42
        Me.Label46.Text = "Cliente"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(6, 22)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(62, 13)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "Mandante"
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.BackColor = System.Drawing.SystemColors.Window
        Me.txtCodArticolo.Location = New System.Drawing.Point(7, 26)
        Me.txtCodArticolo.MaxLength = 250
        Me.txtCodArticolo.Multiline = True
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(167, 21)
        Me.txtCodArticolo.TabIndex = 8
        Me.txtCodArticolo.TabStop = False
        '
        'cbPagamento
        '
        Me.cbPagamento.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbPagamento.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPagamento.BackColor = System.Drawing.SystemColors.Window
        Me.cbPagamento.FormattingEnabled = True
        Me.cbPagamento.ItemHeight = 13
        Me.cbPagamento.Location = New System.Drawing.Point(84, 103)
        Me.cbPagamento.Name = "cbPagamento"
        Me.cbPagamento.Size = New System.Drawing.Size(510, 21)
        Me.cbPagamento.TabIndex = 3
        '
        'txtIDMan
        '
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Location = New System.Drawing.Point(595, 18)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.ReadOnly = True
        Me.txtIDMan.Size = New System.Drawing.Size(45, 21)
        Me.txtIDMan.TabIndex = 5
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNR
        '
        Me.txtNR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNR.Location = New System.Drawing.Point(180, 71)
        Me.txtNR.MaxLength = 10
        Me.txtNR.Name = "txtNR"
        Me.txtNR.Size = New System.Drawing.Size(67, 21)
        Me.txtNR.TabIndex = 14
        Me.txtNR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbAgente
        '
        Me.cbAgente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbAgente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbAgente.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgente.FormattingEnabled = True
        Me.cbAgente.ItemHeight = 13
        Me.cbAgente.Location = New System.Drawing.Point(84, 74)
        Me.cbAgente.Name = "cbAgente"
        Me.cbAgente.Size = New System.Drawing.Size(510, 21)
        Me.cbAgente.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(791, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 18)
        Me.Label3.TabIndex = 218
        Me.Label3.Text = "PROVVIGIONI"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdCan
        '
        Me.cmdCan.Enabled = False
        Me.cmdCan.Image = CType(resources.GetObject("cmdCan.Image"), System.Drawing.Image)
        Me.cmdCan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCan.Location = New System.Drawing.Point(1010, 89)
        Me.cmdCan.Name = "cmdCan"
        Me.cmdCan.Size = New System.Drawing.Size(84, 30)
        Me.cmdCan.TabIndex = 234
        Me.cmdCan.Text = "Cancella"
        Me.cmdCan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCan.UseVisualStyleBackColor = True
        '
        'txtPercAz
        '
        Me.txtPercAz.Location = New System.Drawing.Point(790, 71)
        Me.txtPercAz.MaxLength = 10
        Me.txtPercAz.Name = "txtPercAz"
        Me.txtPercAz.Size = New System.Drawing.Size(40, 21)
        Me.txtPercAz.TabIndex = 23
        Me.txtPercAz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 107)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(71, 13)
        Me.Label43.TabIndex = 46
        Me.Label43.Text = "Pagamento"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(214, 102)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(33, 13)
        Me.Label25.TabIndex = 208
        Me.Label25.Text = "Note"
        '
        'txtIDPag
        '
        Me.txtIDPag.Enabled = False
        Me.txtIDPag.Location = New System.Drawing.Point(595, 103)
        Me.txtIDPag.MaxLength = 2
        Me.txtIDPag.Name = "txtIDPag"
        Me.txtIDPag.ReadOnly = True
        Me.txtIDPag.Size = New System.Drawing.Size(45, 21)
        Me.txtIDPag.TabIndex = 204
        Me.txtIDPag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(9, 9)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(55, 13)
        Me.Label40.TabIndex = 183
        Me.Label40.Text = "CODICE"
        '
        'txtPercAg
        '
        Me.txtPercAg.Location = New System.Drawing.Point(834, 71)
        Me.txtPercAg.MaxLength = 10
        Me.txtPercAg.Name = "txtPercAg"
        Me.txtPercAg.Size = New System.Drawing.Size(40, 21)
        Me.txtPercAg.TabIndex = 24
        Me.txtPercAg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDesArticolo
        '
        Me.txtDesArticolo.Location = New System.Drawing.Point(180, 26)
        Me.txtDesArticolo.Name = "txtDesArticolo"
        Me.txtDesArticolo.Size = New System.Drawing.Size(740, 21)
        Me.txtDesArticolo.TabIndex = 9
        '
        'txtPercIva
        '
        Me.txtPercIva.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPercIva.Location = New System.Drawing.Point(357, 71)
        Me.txtPercIva.MaxLength = 10
        Me.txtPercIva.Name = "txtPercIva"
        Me.txtPercIva.Size = New System.Drawing.Size(40, 21)
        Me.txtPercIva.TabIndex = 16
        Me.txtPercIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNoteOrd
        '
        Me.txtNoteOrd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNoteOrd.Location = New System.Drawing.Point(40, 406)
        Me.txtNoteOrd.MaxLength = 250
        Me.txtNoteOrd.Multiline = True
        Me.txtNoteOrd.Name = "txtNoteOrd"
        Me.txtNoteOrd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteOrd.Size = New System.Drawing.Size(823, 36)
        Me.txtNoteOrd.TabIndex = 29
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(6, 412)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(33, 13)
        Me.Label42.TabIndex = 50
        Me.Label42.Text = "Note"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1022, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 211
        Me.Label1.Text = "NUMERO"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(708, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 215
        Me.Label2.Text = "IMPORTO"
        '
        'txtImporto
        '
        Me.txtImporto.Location = New System.Drawing.Point(690, 71)
        Me.txtImporto.MaxLength = 10
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.ReadOnly = True
        Me.txtImporto.Size = New System.Drawing.Size(98, 21)
        Me.txtImporto.TabIndex = 22
        Me.txtImporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrezzo
        '
        Me.txtPrezzo.Location = New System.Drawing.Point(254, 71)
        Me.txtPrezzo.MaxLength = 10
        Me.txtPrezzo.Name = "txtPrezzo"
        Me.txtPrezzo.Size = New System.Drawing.Size(97, 21)
        Me.txtPrezzo.TabIndex = 15
        Me.txtPrezzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(273, 54)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(54, 13)
        Me.Label36.TabIndex = 190
        Me.Label36.Text = "PREZZO"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(363, 54)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 13)
        Me.Label28.TabIndex = 201
        Me.Label28.Text = "IVA"
        '
        'txtSc1
        '
        Me.txtSc1.Location = New System.Drawing.Point(406, 71)
        Me.txtSc1.MaxLength = 10
        Me.txtSc1.Name = "txtSc1"
        Me.txtSc1.Size = New System.Drawing.Size(40, 21)
        Me.txtSc1.TabIndex = 17
        Me.txtSc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(407, 51)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(275, 17)
        Me.Label26.TabIndex = 205
        Me.Label26.Text = "SCONTISTICA"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSc2
        '
        Me.txtSc2.Location = New System.Drawing.Point(464, 71)
        Me.txtSc2.MaxLength = 10
        Me.txtSc2.Name = "txtSc2"
        Me.txtSc2.Size = New System.Drawing.Size(40, 21)
        Me.txtSc2.TabIndex = 18
        Me.txtSc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSc3
        '
        Me.txtSc3.Location = New System.Drawing.Point(523, 71)
        Me.txtSc3.MaxLength = 10
        Me.txtSc3.Name = "txtSc3"
        Me.txtSc3.Size = New System.Drawing.Size(40, 21)
        Me.txtSc3.TabIndex = 19
        Me.txtSc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(182, 9)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(90, 13)
        Me.Label39.TabIndex = 184
        Me.Label39.Text = "DESCRIZIONE"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(15, 54)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(32, 13)
        Me.Label38.TabIndex = 188
        Me.Label38.Text = "U.M."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(625, 75)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 13)
        Me.Label29.TabIndex = 11
        Me.Label29.Text = "+"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(513, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "SCONTO"
        '
        'cbUM
        '
        Me.cbUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbUM.FormattingEnabled = True
        Me.cbUM.ItemHeight = 13
        Me.cbUM.Location = New System.Drawing.Point(7, 71)
        Me.cbUM.Name = "cbUM"
        Me.cbUM.Size = New System.Drawing.Size(52, 21)
        Me.cbUM.TabIndex = 11
        '
        'txtSc4
        '
        Me.txtSc4.Location = New System.Drawing.Point(583, 71)
        Me.txtSc4.MaxLength = 10
        Me.txtSc4.Name = "txtSc4"
        Me.txtSc4.Size = New System.Drawing.Size(40, 21)
        Me.txtSc4.TabIndex = 20
        Me.txtSc4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNoteR
        '
        Me.txtNoteR.Location = New System.Drawing.Point(254, 99)
        Me.txtNoteR.MaxLength = 250
        Me.txtNoteR.Multiline = True
        Me.txtNoteR.Name = "txtNoteR"
        Me.txtNoteR.Size = New System.Drawing.Size(663, 21)
        Me.txtNoteR.TabIndex = 26
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(564, 75)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 13)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "+"
        '
        'txtTotTotale
        '
        Me.txtTotTotale.Location = New System.Drawing.Point(1064, 16)
        Me.txtTotTotale.Name = "txtTotTotale"
        Me.txtTotTotale.ReadOnly = True
        Me.txtTotTotale.Size = New System.Drawing.Size(110, 21)
        Me.txtTotTotale.TabIndex = 8
        Me.txtTotTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStampa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdStampa.Location = New System.Drawing.Point(562, 9)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(80, 40)
        Me.cmdStampa.TabIndex = 164
        Me.cmdStampa.Text = "Stampa"
        Me.cmdStampa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdStampa.UseVisualStyleBackColor = False
        Me.cmdStampa.Visible = False
        '
        'Ordine
        '
        Me.Ordine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Ordine.Controls.Add(Me.txtIDPag)
        Me.Ordine.Controls.Add(Me.txtIDAge)
        Me.Ordine.Controls.Add(Me.txtIDCli)
        Me.Ordine.Controls.Add(Me.txtIDMan)
        Me.Ordine.Controls.Add(Me.txtNumOrd)
        Me.Ordine.Controls.Add(Me.lblCaric)
        Me.Ordine.Controls.Add(Me.GroupBox4)
        Me.Ordine.Controls.Add(Me.Label1)
        Me.Ordine.Controls.Add(Me.Label41)
        Me.Ordine.Controls.Add(Me.txtNumOrdMan)
        Me.Ordine.Controls.Add(Me.cbCliente)
        Me.Ordine.Controls.Add(Me.cbMandante)
        Me.Ordine.Controls.Add(Me.cbAgente)
        Me.Ordine.Controls.Add(Me.cbPagamento)
        Me.Ordine.Controls.Add(Me.Label43)
        Me.Ordine.Controls.Add(Me.Label44)
        Me.Ordine.Controls.Add(Me.Label45)
        Me.Ordine.Controls.Add(Me.Label46)
        Me.Ordine.Controls.Add(Me.Label47)
        Me.Ordine.Controls.Add(Me.CheckBlok)
        Me.Ordine.Controls.Add(Me.Label22)
        Me.Ordine.Controls.Add(Me.cbTipoDoc)
        Me.Ordine.Controls.Add(Me.GroupBox6)
        Me.Ordine.Controls.Add(Me.GroupBox5)
        Me.Ordine.Controls.Add(Me.txtDataOrd)
        Me.Ordine.Controls.Add(Me.GroupBoxRate)
        Me.Ordine.Controls.Add(Me.Button11)
        Me.Ordine.Controls.Add(Me.Button5)
        Me.Ordine.Controls.Add(Me.txtIDSped)
        Me.Ordine.Controls.Add(Me.cbSpedizione)
        Me.Ordine.Controls.Add(Me.Label21)
        Me.Ordine.Controls.Add(Me.GroupBox8)
        Me.Ordine.Controls.Add(Me.CheckBlok1)
        Me.Ordine.Controls.Add(Me.Label64)
        Me.Ordine.Controls.Add(Me.cbStagione)
        Me.Ordine.Location = New System.Drawing.Point(6, 52)
        Me.Ordine.Name = "Ordine"
        Me.Ordine.Size = New System.Drawing.Size(1200, 734)
        Me.Ordine.TabIndex = 163
        Me.Ordine.TabStop = False
        '
        'txtNumOrd
        '
        Me.txtNumOrd.Enabled = False
        Me.txtNumOrd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumOrd.Location = New System.Drawing.Point(1009, 18)
        Me.txtNumOrd.MaxLength = 20
        Me.txtNumOrd.Name = "txtNumOrd"
        Me.txtNumOrd.ReadOnly = True
        Me.txtNumOrd.Size = New System.Drawing.Size(45, 21)
        Me.txtNumOrd.TabIndex = 245
        Me.txtNumOrd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumOrd.Visible = False
        '
        'lblCaric
        '
        Me.lblCaric.AutoSize = True
        Me.lblCaric.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric.Location = New System.Drawing.Point(687, 136)
        Me.lblCaric.Name = "lblCaric"
        Me.lblCaric.Size = New System.Drawing.Size(170, 13)
        Me.lblCaric.TabIndex = 222
        Me.lblCaric.Text = "Caricamento dati in corso ..."
        Me.lblCaric.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Button14)
        Me.GroupBox4.Controls.Add(Me.PictureBox5)
        Me.GroupBox4.Controls.Add(Me.ButtonChiudiGrid)
        Me.GroupBox4.Controls.Add(Me.GroupBox7)
        Me.GroupBox4.Controls.Add(Me.DataGridView1)
        Me.GroupBox4.Controls.Add(Me.DettOrdine)
        Me.GroupBox4.Controls.Add(Me.txtNoteOrd)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.GroupBox4.Controls.Add(Me.Label58)
        Me.GroupBox4.Controls.Add(Me.txtIDDVett)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtIDDest)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 284)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1187, 446)
        Me.GroupBox4.TabIndex = 221
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Dettaglio Fattura"
        '
        'Button14
        '
        Me.Button14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button14.BackColor = System.Drawing.Color.Lime
        Me.Button14.Location = New System.Drawing.Point(1093, 408)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(89, 34)
        Me.Button14.TabIndex = 256
        Me.Button14.Text = "Ricalcola Scadenze"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(106, -2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox5.TabIndex = 255
        Me.PictureBox5.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.Label70)
        Me.GroupBox7.Controls.Add(Me.Label69)
        Me.GroupBox7.Controls.Add(Me.Label68)
        Me.GroupBox7.Controls.Add(Me.Label67)
        Me.GroupBox7.Controls.Add(Me.cmdApplicaSpesa)
        Me.GroupBox7.Controls.Add(Me.Label62)
        Me.GroupBox7.Controls.Add(Me.txtNettoMerce)
        Me.GroupBox7.Controls.Add(Me.txtIvaTrasp)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.txtIvaSpese)
        Me.GroupBox7.Controls.Add(Me.Label59)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.txtTotSpese)
        Me.GroupBox7.Controls.Add(Me.txtTotTotale)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.txtTotImposte)
        Me.GroupBox7.Controls.Add(Me.txtTotSconto)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.txtTotTrasporto)
        Me.GroupBox7.Controls.Add(Me.txtTotIva)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.lblNumRigheOrdine)
        Me.GroupBox7.Controls.Add(Me.txtTotImponibile)
        Me.GroupBox7.Controls.Add(Me.txtTotNr)
        Me.GroupBox7.Controls.Add(Me.cmdApplicaSconto)
        Me.GroupBox7.Controls.Add(Me.RadioButton6)
        Me.GroupBox7.Controls.Add(Me.txtSconto)
        Me.GroupBox7.Controls.Add(Me.RadioButton5)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(2, 327)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1180, 75)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(781, 47)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(29, 13)
        Me.Label70.TabIndex = 264
        Me.Label70.Text = "Iva"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(724, 47)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(21, 13)
        Me.Label69.TabIndex = 263
        Me.Label69.Text = "%"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(988, 48)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(21, 13)
        Me.Label68.TabIndex = 262
        Me.Label68.Text = "%"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(1048, 48)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(29, 13)
        Me.Label67.TabIndex = 261
        Me.Label67.Text = "Iva"
        '
        'cmdApplicaSpesa
        '
        Me.cmdApplicaSpesa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdApplicaSpesa.BackColor = System.Drawing.Color.Orange
        Me.cmdApplicaSpesa.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApplicaSpesa.Location = New System.Drawing.Point(1099, 43)
        Me.cmdApplicaSpesa.Name = "cmdApplicaSpesa"
        Me.cmdApplicaSpesa.Size = New System.Drawing.Size(75, 23)
        Me.cmdApplicaSpesa.TabIndex = 254
        Me.cmdApplicaSpesa.Text = "Applica"
        Me.cmdApplicaSpesa.UseVisualStyleBackColor = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(331, 20)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(85, 13)
        Me.Label62.TabIndex = 237
        Me.Label62.Text = "Netto Merce"
        '
        'txtNettoMerce
        '
        Me.txtNettoMerce.Location = New System.Drawing.Point(421, 16)
        Me.txtNettoMerce.Name = "txtNettoMerce"
        Me.txtNettoMerce.ReadOnly = True
        Me.txtNettoMerce.Size = New System.Drawing.Size(90, 21)
        Me.txtNettoMerce.TabIndex = 236
        Me.txtNettoMerce.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIvaTrasp
        '
        Me.txtIvaTrasp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIvaTrasp.BackColor = System.Drawing.SystemColors.Control
        Me.txtIvaTrasp.Location = New System.Drawing.Point(748, 43)
        Me.txtIvaTrasp.Name = "txtIvaTrasp"
        Me.txtIvaTrasp.Size = New System.Drawing.Size(30, 21)
        Me.txtIvaTrasp.TabIndex = 236
        Me.txtIvaTrasp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(8, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 235
        Me.Label15.Text = "TOTALI"
        '
        'txtIvaSpese
        '
        Me.txtIvaSpese.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIvaSpese.BackColor = System.Drawing.SystemColors.Window
        Me.txtIvaSpese.Location = New System.Drawing.Point(1012, 44)
        Me.txtIvaSpese.Name = "txtIvaSpese"
        Me.txtIvaSpese.Size = New System.Drawing.Size(32, 21)
        Me.txtIvaSpese.TabIndex = 253
        Me.txtIvaSpese.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Me.Label59.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(847, 47)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(47, 13)
        Me.Label59.TabIndex = 252
        Me.Label59.Text = "SPESE"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1003, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "TOTALE"
        '
        'txtTotSpese
        '
        Me.txtTotSpese.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotSpese.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotSpese.Location = New System.Drawing.Point(900, 43)
        Me.txtTotSpese.Name = "txtTotSpese"
        Me.txtTotSpese.Size = New System.Drawing.Size(84, 21)
        Me.txtTotSpese.TabIndex = 251
        Me.txtTotSpese.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button10.BackColor = System.Drawing.Color.Lime
        Me.Button10.Location = New System.Drawing.Point(982, 408)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(111, 34)
        Me.Button10.TabIndex = 254
        Me.Button10.Text = "Ricalcola Totale e Scadenze"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Label58
        '
        Me.Label58.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label58.AutoSize = True
        Me.Label58.Enabled = False
        Me.Label58.Location = New System.Drawing.Point(927, 407)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(43, 13)
        Me.Label58.TabIndex = 250
        Me.Label58.Text = "IDVett"
        Me.Label58.Visible = False
        '
        'txtIDDVett
        '
        Me.txtIDDVett.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDDVett.Enabled = False
        Me.txtIDDVett.Location = New System.Drawing.Point(927, 421)
        Me.txtIDDVett.MaxLength = 20
        Me.txtIDDVett.Name = "txtIDDVett"
        Me.txtIDDVett.Size = New System.Drawing.Size(45, 21)
        Me.txtIDDVett.TabIndex = 247
        Me.txtIDDVett.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDDVett.Visible = False
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Enabled = False
        Me.Label20.Location = New System.Drawing.Point(875, 407)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 13)
        Me.Label20.TabIndex = 245
        Me.Label20.Text = "IDDest"
        Me.Label20.Visible = False
        '
        'txtIDDest
        '
        Me.txtIDDest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDDest.Enabled = False
        Me.txtIDDest.Location = New System.Drawing.Point(876, 421)
        Me.txtIDDest.MaxLength = 20
        Me.txtIDDest.Name = "txtIDDest"
        Me.txtIDDest.Size = New System.Drawing.Size(45, 21)
        Me.txtIDDest.TabIndex = 244
        Me.txtIDDest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDDest.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(1012, 2)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(37, 13)
        Me.Label41.TabIndex = 179
        Me.Label41.Text = "IDFat"
        Me.Label41.Visible = False
        '
        'CheckBlok
        '
        Me.CheckBlok.AutoSize = True
        Me.CheckBlok.Checked = True
        Me.CheckBlok.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBlok.Location = New System.Drawing.Point(68, 21)
        Me.CheckBlok.Name = "CheckBlok"
        Me.CheckBlok.Size = New System.Drawing.Size(15, 14)
        Me.CheckBlok.TabIndex = 247
        Me.CheckBlok.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(647, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 13)
        Me.Label22.TabIndex = 243
        Me.Label22.Text = "TIPO"
        '
        'cbTipoDoc
        '
        Me.cbTipoDoc.FormattingEnabled = True
        Me.cbTipoDoc.Items.AddRange(New Object() {"FA - Fattura", "FS - Fattura Spese", "ND - Nota Debito", "NC - Nota Credito"})
        Me.cbTipoDoc.Location = New System.Drawing.Point(689, 18)
        Me.cbTipoDoc.Name = "cbTipoDoc"
        Me.cbTipoDoc.Size = New System.Drawing.Size(147, 21)
        Me.cbTipoDoc.TabIndex = 5
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.opt6)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.opt4)
        Me.GroupBox6.Controls.Add(Me.opt5)
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(706, 92)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(150, 40)
        Me.GroupBox6.TabIndex = 233
        Me.GroupBox6.TabStop = False
        '
        'opt6
        '
        Me.opt6.AutoSize = True
        Me.opt6.Location = New System.Drawing.Point(109, 16)
        Me.opt6.Name = "opt6"
        Me.opt6.Size = New System.Drawing.Size(34, 17)
        Me.opt6.TabIndex = 240
        Me.opt6.TabStop = True
        Me.opt6.Text = "G"
        Me.opt6.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(10, -2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(102, 13)
        Me.Label18.TabIndex = 239
        Me.Label18.Text = "Tipo Provvigione"
        '
        'opt4
        '
        Me.opt4.AutoSize = True
        Me.opt4.Location = New System.Drawing.Point(13, 16)
        Me.opt4.Name = "opt4"
        Me.opt4.Size = New System.Drawing.Size(34, 17)
        Me.opt4.TabIndex = 233
        Me.opt4.TabStop = True
        Me.opt4.Text = "A"
        Me.opt4.UseVisualStyleBackColor = True
        '
        'opt5
        '
        Me.opt5.AutoSize = True
        Me.opt5.Location = New System.Drawing.Point(61, 16)
        Me.opt5.Name = "opt5"
        Me.opt5.Size = New System.Drawing.Size(34, 17)
        Me.opt5.TabIndex = 232
        Me.opt5.TabStop = True
        Me.opt5.Text = "D"
        Me.opt5.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.opt3)
        Me.GroupBox5.Controls.Add(Me.opt2)
        Me.GroupBox5.Controls.Add(Me.opt1)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(705, 49)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(150, 40)
        Me.GroupBox5.TabIndex = 232
        Me.GroupBox5.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(12, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 13)
        Me.Label17.TabIndex = 238
        Me.Label17.Text = "Tipo Sconto"
        '
        'opt3
        '
        Me.opt3.AutoSize = True
        Me.opt3.Location = New System.Drawing.Point(108, 16)
        Me.opt3.Name = "opt3"
        Me.opt3.Size = New System.Drawing.Size(34, 17)
        Me.opt3.TabIndex = 234
        Me.opt3.TabStop = True
        Me.opt3.Text = "G"
        Me.opt3.UseVisualStyleBackColor = True
        '
        'opt2
        '
        Me.opt2.AutoSize = True
        Me.opt2.Location = New System.Drawing.Point(60, 16)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(34, 17)
        Me.opt2.TabIndex = 233
        Me.opt2.TabStop = True
        Me.opt2.Text = "D"
        Me.opt2.UseVisualStyleBackColor = True
        '
        'opt1
        '
        Me.opt1.AutoSize = True
        Me.opt1.Location = New System.Drawing.Point(12, 16)
        Me.opt1.Name = "opt1"
        Me.opt1.Size = New System.Drawing.Size(34, 17)
        Me.opt1.TabIndex = 232
        Me.opt1.TabStop = True
        Me.opt1.Text = "A"
        Me.opt1.UseVisualStyleBackColor = True
        '
        'txtDataOrd
        '
        Me.txtDataOrd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDataOrd.Location = New System.Drawing.Point(893, 18)
        Me.txtDataOrd.Name = "txtDataOrd"
        Me.txtDataOrd.Size = New System.Drawing.Size(114, 21)
        Me.txtDataOrd.TabIndex = 6
        '
        'GroupBoxRate
        '
        Me.GroupBoxRate.Controls.Add(Me.Label60)
        Me.GroupBoxRate.Controls.Add(Me.Button12)
        Me.GroupBoxRate.Controls.Add(Me.Label57)
        Me.GroupBoxRate.Controls.Add(Me.MandanteCliente)
        Me.GroupBoxRate.Controls.Add(Me.Lista)
        Me.GroupBoxRate.Controls.Add(Me.chkPareggiato)
        Me.GroupBoxRate.Controls.Add(Me.txtNumR)
        Me.GroupBoxRate.Controls.Add(Me.Label55)
        Me.GroupBoxRate.Controls.Add(Me.Label61)
        Me.GroupBoxRate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRate.Location = New System.Drawing.Point(866, 39)
        Me.GroupBoxRate.Name = "GroupBoxRate"
        Me.GroupBoxRate.Size = New System.Drawing.Size(330, 113)
        Me.GroupBoxRate.TabIndex = 165
        Me.GroupBoxRate.TabStop = False
        Me.GroupBoxRate.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(255, 1)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(50, 13)
        Me.Label60.TabIndex = 244
        Me.Label60.Text = "TOTALE"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.MandanteCliente.Controls.Add(Me.TextBox1)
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
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(442, -1)
        Me.TextBox1.MaxLength = 100
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(40, 21)
        Me.TextBox1.TabIndex = 194
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.Lista.Location = New System.Drawing.Point(134, 16)
        Me.Lista.Name = "Lista"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle49.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle49.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Lista.RowHeadersDefaultCellStyle = DataGridViewCellStyle49
        Me.Lista.RowHeadersVisible = False
        Me.Lista.RowHeadersWidth = 20
        Me.Lista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Lista.Size = New System.Drawing.Size(187, 89)
        Me.Lista.TabIndex = 239
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn3.HeaderText = "IDMag"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn4.HeaderText = "Importo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 85
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn19.HeaderText = "DataRata"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 80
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
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(642, 75)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(16, 20)
        Me.Button11.TabIndex = 246
        Me.Button11.Text = "R"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(641, 104)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(16, 20)
        Me.Button5.TabIndex = 244
        Me.Button5.Text = "R"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'txtIDSped
        '
        Me.txtIDSped.Enabled = False
        Me.txtIDSped.Location = New System.Drawing.Point(251, 129)
        Me.txtIDSped.MaxLength = 2
        Me.txtIDSped.Name = "txtIDSped"
        Me.txtIDSped.ReadOnly = True
        Me.txtIDSped.Size = New System.Drawing.Size(45, 21)
        Me.txtIDSped.TabIndex = 240
        Me.txtIDSped.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDSped.Visible = False
        '
        'cbSpedizione
        '
        Me.cbSpedizione.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbSpedizione.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbSpedizione.BackColor = System.Drawing.SystemColors.Window
        Me.cbSpedizione.FormattingEnabled = True
        Me.cbSpedizione.ItemHeight = 13
        Me.cbSpedizione.Location = New System.Drawing.Point(84, 129)
        Me.cbSpedizione.Name = "cbSpedizione"
        Me.cbSpedizione.Size = New System.Drawing.Size(246, 21)
        Me.cbSpedizione.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 133)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 13)
        Me.Label21.TabIndex = 239
        Me.Label21.Text = "Spedizione"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox8.Controls.Add(Me.CheckBox2)
        Me.GroupBox8.Controls.Add(Me.lblF9)
        Me.GroupBox8.Controls.Add(Me.Button8)
        Me.GroupBox8.Controls.Add(Me.cmdPortoFranco)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.cbListino)
        Me.GroupBox8.Controls.Add(Me.CheckMoltiplicatore)
        Me.GroupBox8.Controls.Add(Me.Button2)
        Me.GroupBox8.Controls.Add(Me.Button1)
        Me.GroupBox8.Controls.Add(Me.optOmaggio)
        Me.GroupBox8.Controls.Add(Me.optScontoM)
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.txtIDRiga)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.txtCF)
        Me.GroupBox8.Controls.Add(Me.cmdIns)
        Me.GroupBox8.Controls.Add(Me.txtPercAg1)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.txtQnt)
        Me.GroupBox8.Controls.Add(Me.txtNR)
        Me.GroupBox8.Controls.Add(Me.txtCodArticolo)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.cmdCan)
        Me.GroupBox8.Controls.Add(Me.txtPercAz)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.Label40)
        Me.GroupBox8.Controls.Add(Me.txtPercAg)
        Me.GroupBox8.Controls.Add(Me.txtDesArticolo)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.txtImporto)
        Me.GroupBox8.Controls.Add(Me.cbUM)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.txtPercIva)
        Me.GroupBox8.Controls.Add(Me.txtPrezzo)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.txtSc1)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Controls.Add(Me.txtSc2)
        Me.GroupBox8.Controls.Add(Me.txtSc3)
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.txtSc4)
        Me.GroupBox8.Controls.Add(Me.txtNoteR)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Controls.Add(Me.txtSc5)
        Me.GroupBox8.Controls.Add(Me.Label34)
        Me.GroupBox8.Controls.Add(Me.Label35)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 159)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1191, 125)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(328, 7)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(108, 17)
        Me.CheckBox2.TabIndex = 245
        Me.CheckBox2.Text = "Escludi ricerca"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'lblF9
        '
        Me.lblF9.AutoSize = True
        Me.lblF9.BackColor = System.Drawing.Color.GreenYellow
        Me.lblF9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblF9.Location = New System.Drawing.Point(83, 6)
        Me.lblF9.Name = "lblF9"
        Me.lblF9.Size = New System.Drawing.Size(89, 16)
        Me.lblF9.TabIndex = 244
        Me.lblF9.Text = "F9 per lista"
        Me.lblF9.Visible = False
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(924, 50)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(84, 30)
        Me.Button8.TabIndex = 243
        Me.Button8.Text = "Azzera"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.UseVisualStyleBackColor = True
        '
        'txtSc5
        '
        Me.txtSc5.Location = New System.Drawing.Point(642, 71)
        Me.txtSc5.MaxLength = 10
        Me.txtSc5.Name = "txtSc5"
        Me.txtSc5.Size = New System.Drawing.Size(40, 21)
        Me.txtSc5.TabIndex = 21
        Me.txtSc5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(505, 75)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(16, 13)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "+"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(447, 75)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(16, 13)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "+"
        '
        'CheckBlok1
        '
        Me.CheckBlok1.AutoSize = True
        Me.CheckBlok1.Checked = True
        Me.CheckBlok1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBlok1.Location = New System.Drawing.Point(422, 132)
        Me.CheckBlok1.Name = "CheckBlok1"
        Me.CheckBlok1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBlok1.TabIndex = 260
        Me.CheckBlok1.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(331, 133)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(92, 13)
        Me.Label64.TabIndex = 259
        Me.Label64.Text = "Stagione/Linea"
        '
        'cbStagione
        '
        Me.cbStagione.FormattingEnabled = True
        Me.cbStagione.Location = New System.Drawing.Point(439, 128)
        Me.cbStagione.Name = "cbStagione"
        Me.cbStagione.Size = New System.Drawing.Size(195, 21)
        Me.cbStagione.TabIndex = 258
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.cmdNuovoOrd)
        Me.GroupBox1.Controls.Add(Me.Destinazioni)
        Me.GroupBox1.Controls.Add(Me.Trasporti)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.cmdPDF)
        Me.GroupBox1.Controls.Add(Me.cmdStampa)
        Me.GroupBox1.Controls.Add(Me.cmdInvia)
        Me.GroupBox1.Controls.Add(Me.cmdEliminaOrdine)
        Me.GroupBox1.Controls.Add(Me.Button23)
        Me.GroupBox1.Controls.Add(Me.cmdSalvaOrdine)
        Me.GroupBox1.Controls.Add(Me.cmdModificaOrdine)
        Me.GroupBox1.Location = New System.Drawing.Point(6, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1200, 52)
        Me.GroupBox1.TabIndex = 210
        Me.GroupBox1.TabStop = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(341, 10)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(40, 40)
        Me.Button13.TabIndex = 245
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Button13, "Provvigioni")
        Me.Button13.UseVisualStyleBackColor = False
        '
        'cmdNuovoOrd
        '
        Me.cmdNuovoOrd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuovoOrd.Enabled = False
        Me.cmdNuovoOrd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNuovoOrd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuovoOrd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdNuovoOrd.Image = CType(resources.GetObject("cmdNuovoOrd.Image"), System.Drawing.Image)
        Me.cmdNuovoOrd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdNuovoOrd.Location = New System.Drawing.Point(794, 9)
        Me.cmdNuovoOrd.Name = "cmdNuovoOrd"
        Me.cmdNuovoOrd.Size = New System.Drawing.Size(80, 40)
        Me.cmdNuovoOrd.TabIndex = 244
        Me.cmdNuovoOrd.Text = "Nuovo"
        Me.cmdNuovoOrd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdNuovoOrd.UseVisualStyleBackColor = False
        '
        'Destinazioni
        '
        Me.Destinazioni.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Destinazioni.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Destinazioni.Image = CType(resources.GetObject("Destinazioni.Image"), System.Drawing.Image)
        Me.Destinazioni.Location = New System.Drawing.Point(84, 10)
        Me.Destinazioni.Name = "Destinazioni"
        Me.Destinazioni.Size = New System.Drawing.Size(40, 40)
        Me.Destinazioni.TabIndex = 239
        Me.Destinazioni.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Destinazioni, "Destinazioni")
        Me.Destinazioni.UseVisualStyleBackColor = False
        '
        'Trasporti
        '
        Me.Trasporti.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Trasporti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Trasporti.Image = CType(resources.GetObject("Trasporti.Image"), System.Drawing.Image)
        Me.Trasporti.Location = New System.Drawing.Point(43, 10)
        Me.Trasporti.Name = "Trasporti"
        Me.Trasporti.Size = New System.Drawing.Size(40, 40)
        Me.Trasporti.TabIndex = 238
        Me.Trasporti.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Trasporti, "Trasporti e Spese")
        Me.Trasporti.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(2, 10)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(40, 40)
        Me.Button7.TabIndex = 167
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button7.UseVisualStyleBackColor = True
        '
        'cmdPDF
        '
        Me.cmdPDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPDF.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPDF.Image = CType(resources.GetObject("cmdPDF.Image"), System.Drawing.Image)
        Me.cmdPDF.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdPDF.Location = New System.Drawing.Point(480, 9)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.Size = New System.Drawing.Size(80, 40)
        Me.cmdPDF.TabIndex = 166
        Me.cmdPDF.Text = "Crea Pdf"
        Me.cmdPDF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdPDF.UseVisualStyleBackColor = True
        Me.cmdPDF.Visible = False
        '
        'cmdInvia
        '
        Me.cmdInvia.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdInvia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInvia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInvia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdInvia.Image = CType(resources.GetObject("cmdInvia.Image"), System.Drawing.Image)
        Me.cmdInvia.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdInvia.Location = New System.Drawing.Point(644, 9)
        Me.cmdInvia.Name = "cmdInvia"
        Me.cmdInvia.Size = New System.Drawing.Size(80, 40)
        Me.cmdInvia.TabIndex = 165
        Me.cmdInvia.Text = "Invia"
        Me.cmdInvia.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdInvia.UseVisualStyleBackColor = False
        Me.cmdInvia.Visible = False
        '
        'cmdEliminaOrdine
        '
        Me.cmdEliminaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdEliminaOrdine.Enabled = False
        Me.cmdEliminaOrdine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEliminaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdEliminaOrdine.Image = CType(resources.GetObject("cmdEliminaOrdine.Image"), System.Drawing.Image)
        Me.cmdEliminaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEliminaOrdine.Location = New System.Drawing.Point(1037, 9)
        Me.cmdEliminaOrdine.Name = "cmdEliminaOrdine"
        Me.cmdEliminaOrdine.Size = New System.Drawing.Size(80, 40)
        Me.cmdEliminaOrdine.TabIndex = 162
        Me.cmdEliminaOrdine.Text = "Elimina"
        Me.cmdEliminaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEliminaOrdine.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button23.Image = CType(resources.GetObject("Button23.Image"), System.Drawing.Image)
        Me.Button23.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button23.Location = New System.Drawing.Point(1118, 9)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(80, 40)
        Me.Button23.TabIndex = 11
        Me.Button23.Text = "Chiudi"
        Me.Button23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button23.UseVisualStyleBackColor = False
        '
        'cmdSalvaOrdine
        '
        Me.cmdSalvaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdSalvaOrdine.Enabled = False
        Me.cmdSalvaOrdine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSalvaOrdine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalvaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSalvaOrdine.Image = CType(resources.GetObject("cmdSalvaOrdine.Image"), System.Drawing.Image)
        Me.cmdSalvaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvaOrdine.Location = New System.Drawing.Point(875, 9)
        Me.cmdSalvaOrdine.Name = "cmdSalvaOrdine"
        Me.cmdSalvaOrdine.Size = New System.Drawing.Size(80, 40)
        Me.cmdSalvaOrdine.TabIndex = 10
        Me.cmdSalvaOrdine.Text = "Salva"
        Me.cmdSalvaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvaOrdine.UseVisualStyleBackColor = False
        '
        'cmdModificaOrdine
        '
        Me.cmdModificaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdModificaOrdine.Enabled = False
        Me.cmdModificaOrdine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdModificaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdModificaOrdine.Image = CType(resources.GetObject("cmdModificaOrdine.Image"), System.Drawing.Image)
        Me.cmdModificaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdModificaOrdine.Location = New System.Drawing.Point(956, 9)
        Me.cmdModificaOrdine.Name = "cmdModificaOrdine"
        Me.cmdModificaOrdine.Size = New System.Drawing.Size(80, 40)
        Me.cmdModificaOrdine.TabIndex = 163
        Me.cmdModificaOrdine.Text = "Modifica"
        Me.cmdModificaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdModificaOrdine.UseVisualStyleBackColor = False
        '
        'frmFattureM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1924, 788)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Ordine)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFattureM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fatture - Fatture Spese - Note Credito - Note Spese"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GridListaOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DettOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ordine.ResumeLayout(False)
        Me.Ordine.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBoxRate.ResumeLayout(False)
        Me.GroupBoxRate.PerformLayout()
        Me.MandanteCliente.ResumeLayout(False)
        Me.MandanteCliente.PerformLayout()
        CType(Me.Lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

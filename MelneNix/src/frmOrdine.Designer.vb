Partial Class frmOrdine
    Inherits System.Windows.Forms.Form

    'Form esegue l'override di Dispose per pulire l'elenco dei componenti.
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrdine))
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtNoteRic = New System.Windows.Forms.TextBox()
        Me.txtDestinazione = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtCerca3 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkDate = New System.Windows.Forms.CheckBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.cbSta = New SergeUtils.EasyCompletionComboBox()
        Me.chkWeb = New System.Windows.Forms.CheckBox()
        Me.lblCaric1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RadioDataEva = New System.Windows.Forms.RadioButton()
        Me.RadioDataOrd = New System.Windows.Forms.RadioButton()
        Me.DateAl = New System.Windows.Forms.DateTimePicker()
        Me.DateDal = New System.Windows.Forms.DateTimePicker()
        Me.cbAge = New SergeUtils.EasyCompletionComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbCli = New SergeUtils.EasyCompletionComboBox()
        Me.cbMan = New SergeUtils.EasyCompletionComboBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtCerca2 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NB = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Trasporti = New System.Windows.Forms.Button()
        Me.Destinazioni = New System.Windows.Forms.Button()
        Me.cmdInvia = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.cmdDuplicaOrd = New System.Windows.Forms.Button()
        Me.cmdNuovoOrd = New System.Windows.Forms.Button()
        Me.cmdEvadi = New System.Windows.Forms.Button()
        Me.pgSending = New System.Windows.Forms.ProgressBar()
        Me.sbStatus = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.cmdEliminaOrdine = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.cmdSalvaOrdine = New System.Windows.Forms.Button()
        Me.cmdModificaOrdine = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblTot2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblTot1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GridListaOrdini = New System.Windows.Forms.DataGridView()
        Me.Ordine = New System.Windows.Forms.GroupBox()
        Me.lblMin = New System.Windows.Forms.Label()
        Me.txtIDSped = New System.Windows.Forms.TextBox()
        Me.txtIDPag = New System.Windows.Forms.TextBox()
        Me.lblCaric = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxPezzature = New System.Windows.Forms.GroupBox()
        Me.ButtonChiudiGrid2 = New System.Windows.Forms.Button()
        Me.DettStorico = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumLis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoList = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Scontistica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercAg1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.ButtonChiudiGrid = New System.Windows.Forms.Button()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lblTipoTrasporto = New System.Windows.Forms.Label()
        Me.txtIvaTrasp = New System.Windows.Forms.TextBox()
        Me.txtTotTrasporto = New System.Windows.Forms.TextBox()
        Me.txtPercSc = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTotTotale = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTotImposte = New System.Windows.Forms.TextBox()
        Me.txtTotSconto = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTotIva = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTotImponibile = New System.Windows.Forms.TextBox()
        Me.txtTotNr = New System.Windows.Forms.TextBox()
        Me.txtTotQnt = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IDMag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Molt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DettOrdine = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Molt2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Prezzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Iva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sconti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrzNetto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDTaglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDColore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Famiglia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.imposta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.totaleImposta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtIDDVett = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtIDDest = New System.Windows.Forms.TextBox()
        Me.lblNumRigheOrdine = New System.Windows.Forms.Label()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.txtSconto = New System.Windows.Forms.TextBox()
        Me.txtNoteOrd = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.txtFamiglia = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cbMandante = New SergeUtils.EasyCompletionComboBox()
        Me.txtEmailAgente = New System.Windows.Forms.TextBox()
        Me.txtEmailCliente = New System.Windows.Forms.TextBox()
        Me.txtEmailMandante = New System.Windows.Forms.TextBox()
        Me.cbAgente = New SergeUtils.EasyCompletionComboBox()
        Me.cbPagamento = New SergeUtils.EasyCompletionComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cbSpedizione = New SergeUtils.EasyCompletionComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtRifCli = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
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
        Me.txtNumOrd = New System.Windows.Forms.TextBox()
        Me.txtNumOrdMand = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ButtonFast = New System.Windows.Forms.Button()
        Me.ButtonPROMO = New System.Windows.Forms.Button()
        Me.CmdPrezziParticolari = New System.Windows.Forms.Button()
        Me.cmdVarianti = New System.Windows.Forms.Button()
        Me.lblF9 = New System.Windows.Forms.Label()
        Me.cmdPrezziNettiDitta = New System.Windows.Forms.Button()
        Me.CheckConfezione = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtPrzNetto = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtMolt = New System.Windows.Forms.TextBox()
        Me.cmdPrezziNetti = New System.Windows.Forms.Button()
        Me.cmdPortoFranco = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbListino = New SergeUtils.EasyCompletionComboBox()
        Me.CheckMoltiplicatore = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.optOmaggio = New System.Windows.Forms.RadioButton()
        Me.optScontoM = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtIDRiga = New System.Windows.Forms.TextBox()
        Me.txtImposta = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtCF = New System.Windows.Forms.TextBox()
        Me.cmdIns = New System.Windows.Forms.Button()
        Me.txtPercAg1 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtQnt = New System.Windows.Forms.TextBox()
        Me.txtNR = New System.Windows.Forms.TextBox()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdCan = New System.Windows.Forms.Button()
        Me.txtPercAz = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtPercAg = New System.Windows.Forms.TextBox()
        Me.txtDesArticolo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.cbUM = New SergeUtils.EasyCompletionComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtPercIva = New System.Windows.Forms.TextBox()
        Me.txtPrezzo = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtSc1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtSc2 = New System.Windows.Forms.TextBox()
        Me.txtSc3 = New System.Windows.Forms.TextBox()
        Me.txtSc4 = New System.Windows.Forms.TextBox()
        Me.txtNoteR = New System.Windows.Forms.TextBox()
        Me.txtSc5 = New System.Windows.Forms.TextBox()
        Me.lblGG = New System.Windows.Forms.Label()
        Me.txtDataOrd = New System.Windows.Forms.DateTimePicker()
        Me.txtDataEva = New System.Windows.Forms.DateTimePicker()
        Me.CheckBlok = New System.Windows.Forms.CheckBox()
        Me.CheckBlok1 = New System.Windows.Forms.CheckBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.cbStagione = New SergeUtils.EasyCompletionComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.chkDataEvasione = New System.Windows.Forms.CheckBox()
        Me.txtIDAge = New System.Windows.Forms.TextBox()
        Me.txtIDCli = New System.Windows.Forms.TextBox()
        Me.txtIDMan = New System.Windows.Forms.TextBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.EasycbCliente = New SergeUtils.EasyCompletionComboBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EsportoInCsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.AppId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.appimg = New System.Windows.Forms.DataGridViewImageColumn()
        Me.statoimg = New System.Windows.Forms.DataGridViewImageColumn()
        Me.evasoimg = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.GridListaOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ordine.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBoxPezzature.SuspendLayout()
        CType(Me.DettStorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DettOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button17)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.txtNoteRic)
        Me.GroupBox3.Controls.Add(Me.txtDestinazione)
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.txtCerca3)
        Me.GroupBox3.Controls.Add(Me.Label59)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.GroupBox9)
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
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.txtCerca2)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Location = New System.Drawing.Point(711, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1205, 181)
        Me.GroupBox3.TabIndex = 160
        Me.GroupBox3.TabStop = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.Location = New System.Drawing.Point(1121, 8)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(40, 40)
        Me.Button17.TabIndex = 324
        Me.ToolTip1.SetToolTip(Me.Button17, "Esporta la lista in Excel")
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(959, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 40)
        Me.Button4.TabIndex = 270
        Me.Button4.Text = "Cerca"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(696, 153)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(60, 20)
        Me.Label66.TabIndex = 269
        Me.Label66.Text = "Note*"
        '
        'txtNoteRic
        '
        Me.txtNoteRic.Location = New System.Drawing.Point(742, 149)
        Me.txtNoteRic.Name = "txtNoteRic"
        Me.txtNoteRic.Size = New System.Drawing.Size(85, 28)
        Me.txtNoteRic.TabIndex = 268
        '
        'txtDestinazione
        '
        Me.txtDestinazione.Location = New System.Drawing.Point(496, 149)
        Me.txtDestinazione.Name = "txtDestinazione"
        Me.txtDestinazione.Size = New System.Drawing.Size(194, 28)
        Me.txtDestinazione.TabIndex = 267
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(589, 74)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(30, 20)
        Me.Label63.TabIndex = 266
        Me.Label63.Text = "ID"
        '
        'txtCerca3
        '
        Me.txtCerca3.Location = New System.Drawing.Point(622, 70)
        Me.txtCerca3.MaxLength = 6
        Me.txtCerca3.Name = "txtCerca3"
        Me.txtCerca3.Size = New System.Drawing.Size(85, 28)
        Me.txtCerca3.TabIndex = 265
        Me.txtCerca3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(10, 34)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(758, 18)
        Me.Label59.TabIndex = 264
        Me.Label59.Text = "APPLICA UN FILTRO E PREMI IL TASTO CERCA"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(426, 153)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(100, 20)
        Me.Label57.TabIndex = 262
        Me.Label57.Text = "Destinaz.*"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Controls.Add(Me.PictureBox4)
        Me.GroupBox9.Controls.Add(Me.PictureBox3)
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Controls.Add(Me.PictureBox2)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Controls.Add(Me.PictureBox1)
        Me.GroupBox9.Location = New System.Drawing.Point(994, 58)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(203, 116)
        Me.GroupBox9.TabIndex = 259
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Stato dell'Ordine"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(37, 87)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(111, 20)
        Me.Label34.TabIndex = 281
        Me.Label34.Text = "ANNULLATO"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(9, 87)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox4.TabIndex = 280
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.ErrorImage = CType(resources.GetObject("PictureBox3.ErrorImage"), System.Drawing.Image)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.InitialImage = CType(resources.GetObject("PictureBox3.InitialImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(160, 36)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(23, 22)
        Me.PictureBox3.TabIndex = 279
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Clicca per leggere le Info")
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(34, 40)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(99, 20)
        Me.Label51.TabIndex = 278
        Me.Label51.Text = "Ordine"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(9, 38)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox2.TabIndex = 277
        Me.PictureBox2.TabStop = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(34, 64)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(192, 20)
        Me.Label50.TabIndex = 276
        Me.Label50.Text = "Trasformato in ordine"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(9, 61)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox1.TabIndex = 275
        Me.PictureBox1.TabStop = False
        '
        'chkDate
        '
        Me.chkDate.AutoSize = True
        Me.chkDate.Location = New System.Drawing.Point(674, 127)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(140, 24)
        Me.chkDate.TabIndex = 258
        Me.chkDate.Text = "Escludi date"
        Me.chkDate.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 154)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(138, 20)
        Me.Label55.TabIndex = 257
        Me.Label55.Text = "Stagione/Linea"
        '
        'cbSta
        '
        Me.cbSta.FormattingEnabled = True
        Me.cbSta.Location = New System.Drawing.Point(156, 149)
        Me.cbSta.MatchingMethod = SergeUtils.StringMatchingMethod.UseWildcards
        Me.cbSta.Name = "cbSta"
        Me.cbSta.Size = New System.Drawing.Size(265, 28)
        Me.cbSta.TabIndex = 168
        '
        'chkWeb
        '
        Me.chkWeb.AutoSize = True
        Me.chkWeb.Location = New System.Drawing.Point(713, 72)
        Me.chkWeb.Name = "chkWeb"
        Me.chkWeb.Size = New System.Drawing.Size(157, 24)
        Me.chkWeb.TabIndex = 224
        Me.chkWeb.Text = "Ordini da Web"
        Me.chkWeb.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkWeb.UseVisualStyleBackColor = True
        '
        'lblCaric1
        '
        Me.lblCaric1.AutoSize = True
        Me.lblCaric1.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric1.Location = New System.Drawing.Point(531, 0)
        Me.lblCaric1.Name = "lblCaric1"
        Me.lblCaric1.Size = New System.Drawing.Size(253, 20)
        Me.lblCaric1.TabIndex = 223
        Me.lblCaric1.Text = "Caricamento dati in corso ..."
        Me.lblCaric1.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 20)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Ricerca per ... "
        '
        'RadioDataEva
        '
        Me.RadioDataEva.AutoSize = True
        Me.RadioDataEva.Location = New System.Drawing.Point(541, 126)
        Me.RadioDataEva.Name = "RadioDataEva"
        Me.RadioDataEva.Size = New System.Drawing.Size(156, 24)
        Me.RadioDataEva.TabIndex = 170
        Me.RadioDataEva.Text = "Data Evasione"
        Me.RadioDataEva.UseVisualStyleBackColor = True
        '
        'RadioDataOrd
        '
        Me.RadioDataOrd.AutoSize = True
        Me.RadioDataOrd.Checked = True
        Me.RadioDataOrd.Location = New System.Drawing.Point(426, 126)
        Me.RadioDataOrd.Name = "RadioDataOrd"
        Me.RadioDataOrd.Size = New System.Drawing.Size(170, 24)
        Me.RadioDataOrd.TabIndex = 169
        Me.RadioDataOrd.TabStop = True
        Me.RadioDataOrd.Text = "Data Ordine"
        Me.RadioDataOrd.UseVisualStyleBackColor = False
        '
        'DateAl
        '
        Me.DateAl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateAl.Location = New System.Drawing.Point(623, 98)
        Me.DateAl.Name = "DateAl"
        Me.DateAl.Size = New System.Drawing.Size(110, 28)
        Me.DateAl.TabIndex = 167
        '
        'DateDal
        '
        Me.DateDal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateDal.Location = New System.Drawing.Point(484, 98)
        Me.DateDal.Name = "DateDal"
        Me.DateDal.Size = New System.Drawing.Size(110, 28)
        Me.DateDal.TabIndex = 166
        '
        'cbAge
        '
        Me.cbAge.FormattingEnabled = True
        Me.cbAge.Location = New System.Drawing.Point(72, 122)
        Me.cbAge.MatchingMethod = SergeUtils.StringMatchingMethod.UseWildcards
        Me.cbAge.Name = "cbAge"
        Me.cbAge.Size = New System.Drawing.Size(350, 28)
        Me.cbAge.TabIndex = 164
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 20)
        Me.Label6.TabIndex = 164
        Me.Label6.Text = "Agente"
        '
        'cbCli
        '
        Me.cbCli.FormattingEnabled = True
        Me.cbCli.Location = New System.Drawing.Point(72, 96)
        Me.cbCli.MatchingMethod = SergeUtils.StringMatchingMethod.UseWildcards
        Me.cbCli.Name = "cbCli"
        Me.cbCli.Size = New System.Drawing.Size(350, 28)
        Me.cbCli.TabIndex = 163
        '
        'cbMan
        '
        Me.cbMan.FormattingEnabled = True
        Me.cbMan.Location = New System.Drawing.Point(72, 70)
        Me.cbMan.MatchingMethod = SergeUtils.StringMatchingMethod.UseWildcards
        Me.cbMan.Name = "cbMan"
        Me.cbMan.Size = New System.Drawing.Size(350, 28)
        Me.cbMan.TabIndex = 162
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
        Me.Button6.Location = New System.Drawing.Point(1040, 8)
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
        Me.Button3.Location = New System.Drawing.Point(1162, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 40)
        Me.Button3.TabIndex = 160
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button3, "Chiudi")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(600, 102)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(26, 20)
        Me.Label33.TabIndex = 84
        Me.Label33.Text = "Al"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(426, 102)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 20)
        Me.Label32.TabIndex = 82
        Me.Label32.Text = "Dal"
        '
        'txtCerca2
        '
        Me.txtCerca2.Location = New System.Drawing.Point(484, 70)
        Me.txtCerca2.MaxLength = 6
        Me.txtCerca2.Name = "txtCerca2"
        Me.txtCerca2.Size = New System.Drawing.Size(85, 28)
        Me.txtCerca2.TabIndex = 165
        Me.txtCerca2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(426, 74)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 20)
        Me.Label31.TabIndex = 80
        Me.Label31.Text = "Numero"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 101)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(69, 20)
        Me.Label24.TabIndex = 77
        Me.Label24.Text = "Cliente"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 20)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "Mandante"
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.BackColor = System.Drawing.Color.Yellow
        Me.NB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Location = New System.Drawing.Point(40, 1)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(165, 19)
        Me.NB.TabIndex = 74
        Me.NB.Text = "Numero Ordini: "
        Me.NB.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Trasporti)
        Me.GroupBox1.Controls.Add(Me.Destinazioni)
        Me.GroupBox1.Controls.Add(Me.cmdInvia)
        Me.GroupBox1.Controls.Add(Me.cmdStampa)
        Me.GroupBox1.Controls.Add(Me.cmdPDF)
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.cmdDuplicaOrd)
        Me.GroupBox1.Controls.Add(Me.cmdNuovoOrd)
        Me.GroupBox1.Controls.Add(Me.cmdEvadi)
        Me.GroupBox1.Controls.Add(Me.pgSending)
        Me.GroupBox1.Controls.Add(Me.sbStatus)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.cmdEliminaOrdine)
        Me.GroupBox1.Controls.Add(Me.Button23)
        Me.GroupBox1.Controls.Add(Me.cmdSalvaOrdine)
        Me.GroupBox1.Controls.Add(Me.cmdModificaOrdine)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1205, 53)
        Me.GroupBox1.TabIndex = 210
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'Trasporti
        '
        Me.Trasporti.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Trasporti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Trasporti.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trasporti.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Trasporti.Image = CType(resources.GetObject("Trasporti.Image"), System.Drawing.Image)
        Me.Trasporti.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Trasporti.Location = New System.Drawing.Point(166, 10)
        Me.Trasporti.Name = "Trasporti"
        Me.Trasporti.Size = New System.Drawing.Size(40, 40)
        Me.Trasporti.TabIndex = 252
        Me.Trasporti.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Trasporti, "Trasporto")
        Me.Trasporti.UseVisualStyleBackColor = False
        '
        'Destinazioni
        '
        Me.Destinazioni.BackColor = System.Drawing.Color.LightGray
        Me.Destinazioni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Destinazioni.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Destinazioni.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Destinazioni.Location = New System.Drawing.Point(208, 10)
        Me.Destinazioni.Name = "Destinazioni"
        Me.Destinazioni.Size = New System.Drawing.Size(40, 40)
        Me.Destinazioni.TabIndex = 249
        Me.Destinazioni.Text = "Dest."
        Me.ToolTip1.SetToolTip(Me.Destinazioni, "Destinazione")
        Me.Destinazioni.UseVisualStyleBackColor = False
        '
        'cmdInvia
        '
        Me.cmdInvia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdInvia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInvia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInvia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdInvia.Image = CType(resources.GetObject("cmdInvia.Image"), System.Drawing.Image)
        Me.cmdInvia.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdInvia.Location = New System.Drawing.Point(454, 10)
        Me.cmdInvia.Name = "cmdInvia"
        Me.cmdInvia.Size = New System.Drawing.Size(40, 40)
        Me.cmdInvia.TabIndex = 251
        Me.cmdInvia.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdInvia, "Invia")
        Me.cmdInvia.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStampa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdStampa.Image = CType(resources.GetObject("cmdStampa.Image"), System.Drawing.Image)
        Me.cmdStampa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdStampa.Location = New System.Drawing.Point(413, 10)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(40, 40)
        Me.cmdStampa.TabIndex = 250
        Me.cmdStampa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdStampa, "Stampa")
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'cmdPDF
        '
        Me.cmdPDF.BackColor = System.Drawing.Color.Lime
        Me.cmdPDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPDF.Image = CType(resources.GetObject("cmdPDF.Image"), System.Drawing.Image)
        Me.cmdPDF.Location = New System.Drawing.Point(84, 10)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.Size = New System.Drawing.Size(40, 40)
        Me.cmdPDF.TabIndex = 247
        Me.cmdPDF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdPDF, "Esporta in PDF")
        Me.cmdPDF.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Lime
        Me.Button15.Enabled = False
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.Location = New System.Drawing.Point(43, 10)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(40, 40)
        Me.Button15.TabIndex = 246
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button15, "Esporta in Excel")
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Lime
        Me.Button14.Enabled = False
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(2, 10)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(40, 40)
        Me.Button14.TabIndex = 245
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button14, "Esporta in CSV")
        Me.Button14.UseVisualStyleBackColor = False
        '
        'cmdDuplicaOrd
        '
        Me.cmdDuplicaOrd.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdDuplicaOrd.Enabled = False
        Me.cmdDuplicaOrd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDuplicaOrd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDuplicaOrd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdDuplicaOrd.Image = CType(resources.GetObject("cmdDuplicaOrd.Image"), System.Drawing.Image)
        Me.cmdDuplicaOrd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdDuplicaOrd.Location = New System.Drawing.Point(537, 10)
        Me.cmdDuplicaOrd.Name = "cmdDuplicaOrd"
        Me.cmdDuplicaOrd.Size = New System.Drawing.Size(80, 40)
        Me.cmdDuplicaOrd.TabIndex = 244
        Me.cmdDuplicaOrd.Text = "Duplica"
        Me.cmdDuplicaOrd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdDuplicaOrd.UseVisualStyleBackColor = False
        '
        'cmdNuovoOrd
        '
        Me.cmdNuovoOrd.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdNuovoOrd.Enabled = False
        Me.cmdNuovoOrd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNuovoOrd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuovoOrd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdNuovoOrd.Image = CType(resources.GetObject("cmdNuovoOrd.Image"), System.Drawing.Image)
        Me.cmdNuovoOrd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdNuovoOrd.Location = New System.Drawing.Point(618, 10)
        Me.cmdNuovoOrd.Name = "cmdNuovoOrd"
        Me.cmdNuovoOrd.Size = New System.Drawing.Size(80, 40)
        Me.cmdNuovoOrd.TabIndex = 243
        Me.cmdNuovoOrd.Text = "Nuovo"
        Me.cmdNuovoOrd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdNuovoOrd.UseVisualStyleBackColor = False
        '
        'cmdEvadi
        '
        Me.cmdEvadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdEvadi.Enabled = False
        Me.cmdEvadi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEvadi.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEvadi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdEvadi.Image = CType(resources.GetObject("cmdEvadi.Image"), System.Drawing.Image)
        Me.cmdEvadi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEvadi.Location = New System.Drawing.Point(699, 10)
        Me.cmdEvadi.Name = "cmdEvadi"
        Me.cmdEvadi.Size = New System.Drawing.Size(80, 40)
        Me.cmdEvadi.TabIndex = 242
        Me.cmdEvadi.Text = "Evadi"
        Me.cmdEvadi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEvadi.UseVisualStyleBackColor = False
        '
        'pgSending
        '
        Me.pgSending.ForeColor = System.Drawing.Color.Yellow
        Me.pgSending.Location = New System.Drawing.Point(293, 31)
        Me.pgSending.Name = "pgSending"
        Me.pgSending.Size = New System.Drawing.Size(117, 18)
        Me.pgSending.TabIndex = 241
        Me.pgSending.Visible = False
        '
        'sbStatus
        '
        Me.sbStatus.BackColor = System.Drawing.Color.Yellow
        Me.sbStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sbStatus.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbStatus.ForeColor = System.Drawing.Color.Blue
        Me.sbStatus.Location = New System.Drawing.Point(293, 10)
        Me.sbStatus.Name = "sbStatus"
        Me.sbStatus.Size = New System.Drawing.Size(117, 18)
        Me.sbStatus.TabIndex = 240
        Me.sbStatus.Text = "In attesa ..."
        Me.sbStatus.Visible = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(125, 10)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(40, 40)
        Me.Button7.TabIndex = 167
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button7, "Visualizza i TOTALI dell'Ordine")
        Me.Button7.UseVisualStyleBackColor = False
        '
        'cmdEliminaOrdine
        '
        Me.cmdEliminaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdEliminaOrdine.Enabled = False
        Me.cmdEliminaOrdine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEliminaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdEliminaOrdine.Image = CType(resources.GetObject("cmdEliminaOrdine.Image"), System.Drawing.Image)
        Me.cmdEliminaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEliminaOrdine.Location = New System.Drawing.Point(1041, 10)
        Me.cmdEliminaOrdine.Name = "cmdEliminaOrdine"
        Me.cmdEliminaOrdine.Size = New System.Drawing.Size(80, 40)
        Me.cmdEliminaOrdine.TabIndex = 162
        Me.cmdEliminaOrdine.Text = "Elimina"
        Me.cmdEliminaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEliminaOrdine.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button23.Image = CType(resources.GetObject("Button23.Image"), System.Drawing.Image)
        Me.Button23.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button23.Location = New System.Drawing.Point(1122, 10)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(80, 40)
        Me.Button23.TabIndex = 11
        Me.Button23.Text = "Chiudi"
        Me.Button23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button23.UseVisualStyleBackColor = False
        '
        'cmdSalvaOrdine
        '
        Me.cmdSalvaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdSalvaOrdine.Enabled = False
        Me.cmdSalvaOrdine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSalvaOrdine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalvaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSalvaOrdine.Image = CType(resources.GetObject("cmdSalvaOrdine.Image"), System.Drawing.Image)
        Me.cmdSalvaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSalvaOrdine.Location = New System.Drawing.Point(879, 10)
        Me.cmdSalvaOrdine.Name = "cmdSalvaOrdine"
        Me.cmdSalvaOrdine.Size = New System.Drawing.Size(80, 40)
        Me.cmdSalvaOrdine.TabIndex = 10
        Me.cmdSalvaOrdine.Text = "Salva"
        Me.cmdSalvaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSalvaOrdine.UseVisualStyleBackColor = False
        '
        'cmdModificaOrdine
        '
        Me.cmdModificaOrdine.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdModificaOrdine.Enabled = False
        Me.cmdModificaOrdine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdModificaOrdine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdModificaOrdine.Image = CType(resources.GetObject("cmdModificaOrdine.Image"), System.Drawing.Image)
        Me.cmdModificaOrdine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdModificaOrdine.Location = New System.Drawing.Point(960, 10)
        Me.cmdModificaOrdine.Name = "cmdModificaOrdine"
        Me.cmdModificaOrdine.Size = New System.Drawing.Size(80, 40)
        Me.cmdModificaOrdine.TabIndex = 163
        Me.cmdModificaOrdine.Text = "Modifica"
        Me.cmdModificaOrdine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdModificaOrdine.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.GroupBox10)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.GridListaOrdini)
        Me.GroupBox2.Location = New System.Drawing.Point(1203, 185)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1205, 417)
        Me.GroupBox2.TabIndex = 162
        Me.GroupBox2.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label71)
        Me.GroupBox10.Controls.Add(Me.Label72)
        Me.GroupBox10.Controls.Add(Me.Label73)
        Me.GroupBox10.Controls.Add(Me.PB1)
        Me.GroupBox10.Controls.Add(Me.Label74)
        Me.GroupBox10.Location = New System.Drawing.Point(331, 179)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(543, 58)
        Me.GroupBox10.TabIndex = 292
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Visible = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(455, 3)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(20, 20)
        Me.Label71.TabIndex = 225
        Me.Label71.Text = "0"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Yellow
        Me.Label72.Location = New System.Drawing.Point(170, 3)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(255, 20)
        Me.Label72.TabIndex = 223
        Me.Label72.Text = "Esportazione dati in corso ..."
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(497, 3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(20, 20)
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
        Me.Label74.Size = New System.Drawing.Size(17, 20)
        Me.Label74.TabIndex = 227
        Me.Label74.Text = "/"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Yellow
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblTot2)
        Me.Panel3.Location = New System.Drawing.Point(743, 13)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(450, 19)
        Me.Panel3.TabIndex = 176
        '
        'lblTot2
        '
        Me.lblTot2.AutoSize = True
        Me.lblTot2.BackColor = System.Drawing.Color.Yellow
        Me.lblTot2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot2.Location = New System.Drawing.Point(40, 1)
        Me.lblTot2.Name = "lblTot2"
        Me.lblTot2.Size = New System.Drawing.Size(61, 19)
        Me.lblTot2.TabIndex = 173
        Me.lblTot2.Text = "lblTot2"
        Me.lblTot2.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Yellow
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblTot1)
        Me.Panel2.Location = New System.Drawing.Point(282, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(460, 19)
        Me.Panel2.TabIndex = 175
        '
        'lblTot1
        '
        Me.lblTot1.AutoSize = True
        Me.lblTot1.BackColor = System.Drawing.Color.Yellow
        Me.lblTot1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot1.Location = New System.Drawing.Point(40, 1)
        Me.lblTot1.Name = "lblTot1"
        Me.lblTot1.Size = New System.Drawing.Size(61, 19)
        Me.lblTot1.TabIndex = 172
        Me.lblTot1.Text = "lblTot1"
        Me.lblTot1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.NB)
        Me.Panel1.Location = New System.Drawing.Point(17, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(264, 19)
        Me.Panel1.TabIndex = 174
        '
        'GridListaOrdini
        '
        Me.GridListaOrdini.AllowUserToAddRows = False
        Me.GridListaOrdini.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridListaOrdini.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GridListaOrdini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridListaOrdini.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GridListaOrdini.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridListaOrdini.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridListaOrdini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridListaOrdini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.NumOrd, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.Cliente, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn16, Me.IDOrdine, Me.Stato, Me.Evaso, Me.AppId, Me.appimg, Me.statoimg, Me.evasoimg})
        Me.GridListaOrdini.Location = New System.Drawing.Point(17, 36)
        Me.GridListaOrdini.MultiSelect = False
        Me.GridListaOrdini.Name = "GridListaOrdini"
        Me.GridListaOrdini.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridListaOrdini.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridListaOrdini.RowHeadersVisible = False
        Me.GridListaOrdini.RowHeadersWidth = 5
        Me.GridListaOrdini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridListaOrdini.Size = New System.Drawing.Size(1175, 367)
        Me.GridListaOrdini.TabIndex = 43
        '
        'Ordine
        '
        Me.Ordine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Ordine.Controls.Add(Me.lblMin)
        Me.Ordine.Controls.Add(Me.txtIDSped)
        Me.Ordine.Controls.Add(Me.txtIDPag)
        Me.Ordine.Controls.Add(Me.lblCaric)
        Me.Ordine.Controls.Add(Me.GroupBox4)
        Me.Ordine.Controls.Add(Me.Label1)
        Me.Ordine.Controls.Add(Me.Label41)
        Me.Ordine.Controls.Add(Me.cbMandante)
        Me.Ordine.Controls.Add(Me.txtEmailAgente)
        Me.Ordine.Controls.Add(Me.txtEmailCliente)
        Me.Ordine.Controls.Add(Me.txtEmailMandante)
        Me.Ordine.Controls.Add(Me.cbAgente)
        Me.Ordine.Controls.Add(Me.cbPagamento)
        Me.Ordine.Controls.Add(Me.Label43)
        Me.Ordine.Controls.Add(Me.Label44)
        Me.Ordine.Controls.Add(Me.Label45)
        Me.Ordine.Controls.Add(Me.Label46)
        Me.Ordine.Controls.Add(Me.Label47)
        Me.Ordine.Controls.Add(Me.Label21)
        Me.Ordine.Controls.Add(Me.cbSpedizione)
        Me.Ordine.Controls.Add(Me.Label30)
        Me.Ordine.Controls.Add(Me.txtRifCli)
        Me.Ordine.Controls.Add(Me.Label49)
        Me.Ordine.Controls.Add(Me.GroupBox6)
        Me.Ordine.Controls.Add(Me.GroupBox5)
        Me.Ordine.Controls.Add(Me.txtNumOrd)
        Me.Ordine.Controls.Add(Me.txtNumOrdMand)
        Me.Ordine.Controls.Add(Me.GroupBox8)
        Me.Ordine.Controls.Add(Me.lblGG)
        Me.Ordine.Controls.Add(Me.txtDataOrd)
        Me.Ordine.Controls.Add(Me.txtDataEva)
        Me.Ordine.Controls.Add(Me.CheckBlok)
        Me.Ordine.Controls.Add(Me.CheckBlok1)
        Me.Ordine.Controls.Add(Me.Label56)
        Me.Ordine.Controls.Add(Me.cbStagione)
        Me.Ordine.Controls.Add(Me.Label62)
        Me.Ordine.Controls.Add(Me.Label61)
        Me.Ordine.Controls.Add(Me.Label60)
        Me.Ordine.Controls.Add(Me.chkDataEvasione)
        Me.Ordine.Controls.Add(Me.txtIDAge)
        Me.Ordine.Controls.Add(Me.txtIDCli)
        Me.Ordine.Controls.Add(Me.txtIDMan)
        Me.Ordine.Controls.Add(Me.PictureBox11)
        Me.Ordine.Controls.Add(Me.EasycbCliente)
        Me.Ordine.Location = New System.Drawing.Point(5, 50)
        Me.Ordine.Name = "Ordine"
        Me.Ordine.Size = New System.Drawing.Size(1205, 552)
        Me.Ordine.TabIndex = 0
        Me.Ordine.TabStop = False
        Me.Ordine.Visible = False
        '
        'lblMin
        '
        Me.lblMin.AutoSize = True
        Me.lblMin.BackColor = System.Drawing.Color.Yellow
        Me.lblMin.Location = New System.Drawing.Point(989, 18)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(44, 20)
        Me.lblMin.TabIndex = 265
        Me.lblMin.Text = "MIN"
        Me.lblMin.Visible = False
        '
        'txtIDSped
        '
        Me.txtIDSped.Location = New System.Drawing.Point(464, 125)
        Me.txtIDSped.MaxLength = 2
        Me.txtIDSped.Name = "txtIDSped"
        Me.txtIDSped.ReadOnly = True
        Me.txtIDSped.Size = New System.Drawing.Size(45, 28)
        Me.txtIDSped.TabIndex = 167
        Me.txtIDSped.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDSped.Visible = False
        '
        'txtIDPag
        '
        Me.txtIDPag.Location = New System.Drawing.Point(536, 99)
        Me.txtIDPag.MaxLength = 2
        Me.txtIDPag.Name = "txtIDPag"
        Me.txtIDPag.ReadOnly = True
        Me.txtIDPag.Size = New System.Drawing.Size(45, 28)
        Me.txtIDPag.TabIndex = 166
        Me.txtIDPag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCaric
        '
        Me.lblCaric.AutoSize = True
        Me.lblCaric.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric.Location = New System.Drawing.Point(499, 268)
        Me.lblCaric.Name = "lblCaric"
        Me.lblCaric.Size = New System.Drawing.Size(253, 20)
        Me.lblCaric.TabIndex = 222
        Me.lblCaric.Text = "Caricamento dati in corso ..."
        Me.lblCaric.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.GroupBoxPezzature)
        Me.GroupBox4.Controls.Add(Me.Button13)
        Me.GroupBox4.Controls.Add(Me.ButtonChiudiGrid)
        Me.GroupBox4.Controls.Add(Me.PictureBox5)
        Me.GroupBox4.Controls.Add(Me.GroupBox7)
        Me.GroupBox4.Controls.Add(Me.DataGridView1)
        Me.GroupBox4.Controls.Add(Me.DettOrdine)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.txtIDDVett)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtIDDest)
        Me.GroupBox4.Controls.Add(Me.lblNumRigheOrdine)
        Me.GroupBox4.Controls.Add(Me.RadioButton6)
        Me.GroupBox4.Controls.Add(Me.RadioButton5)
        Me.GroupBox4.Controls.Add(Me.txtSconto)
        Me.GroupBox4.Controls.Add(Me.txtNoteOrd)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.GroupBox4.Controls.Add(Me.LinkLabel1)
        Me.GroupBox4.Controls.Add(Me.Button12)
        Me.GroupBox4.Controls.Add(Me.Button11)
        Me.GroupBox4.Controls.Add(Me.txtFamiglia)
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 282)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1187, 262)
        Me.GroupBox4.TabIndex = 221
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Dettaglio Ordine"
        '
        'GroupBoxPezzature
        '
        Me.GroupBoxPezzature.Controls.Add(Me.ButtonChiudiGrid2)
        Me.GroupBoxPezzature.Controls.Add(Me.DettStorico)
        Me.GroupBoxPezzature.Location = New System.Drawing.Point(21, 10)
        Me.GroupBoxPezzature.Name = "GroupBoxPezzature"
        Me.GroupBoxPezzature.Size = New System.Drawing.Size(740, 140)
        Me.GroupBoxPezzature.TabIndex = 268
        Me.GroupBoxPezzature.TabStop = False
        Me.GroupBoxPezzature.Visible = False
        '
        'ButtonChiudiGrid2
        '
        Me.ButtonChiudiGrid2.BackColor = System.Drawing.Color.Red
        Me.ButtonChiudiGrid2.ForeColor = System.Drawing.Color.White
        Me.ButtonChiudiGrid2.Location = New System.Drawing.Point(716, 16)
        Me.ButtonChiudiGrid2.Name = "ButtonChiudiGrid2"
        Me.ButtonChiudiGrid2.Size = New System.Drawing.Size(18, 18)
        Me.ButtonChiudiGrid2.TabIndex = 268
        Me.ButtonChiudiGrid2.Text = "X"
        Me.ButtonChiudiGrid2.UseVisualStyleBackColor = False
        '
        'DettStorico
        '
        Me.DettStorico.AllowUserToAddRows = False
        Me.DettStorico.AllowUserToDeleteRows = False
        Me.DettStorico.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DettStorico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DettStorico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.NumLis, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn17, Me.PrezzoList, Me.Scontistica, Me.DataGridViewTextBoxColumn18, Me.PercAz, Me.PercAg, Me.PercAg1, Me.CodArt})
        Me.DettStorico.Location = New System.Drawing.Point(5, 15)
        Me.DettStorico.Name = "DettStorico"
        Me.DettStorico.ReadOnly = True
        Me.DettStorico.RowHeadersVisible = False
        Me.DettStorico.RowHeadersWidth = 5
        Me.DettStorico.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DettStorico.Size = New System.Drawing.Size(730, 120)
        Me.DettStorico.TabIndex = 241
        '
        'ID
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ID.DefaultCellStyle = DataGridViewCellStyle4
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        Me.ID.Width = 60
        '
        'NumLis
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumLis.DefaultCellStyle = DataGridViewCellStyle5
        Me.NumLis.HeaderText = "N°Lis."
        Me.NumLis.Name = "NumLis"
        Me.NumLis.ReadOnly = True
        Me.NumLis.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn3.HeaderText = "Prezzo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn4.HeaderText = "Sc1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 62
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn15.HeaderText = "Sc2"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 62
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn17.HeaderText = "Sc3"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 62
        '
        'PrezzoList
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        Me.PrezzoList.DefaultCellStyle = DataGridViewCellStyle10
        Me.PrezzoList.HeaderText = "Sc4"
        Me.PrezzoList.Name = "PrezzoList"
        Me.PrezzoList.ReadOnly = True
        Me.PrezzoList.Width = 62
        '
        'Scontistica
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Scontistica.DefaultCellStyle = DataGridViewCellStyle11
        Me.Scontistica.HeaderText = "Sc5"
        Me.Scontistica.Name = "Scontistica"
        Me.Scontistica.ReadOnly = True
        Me.Scontistica.Width = 62
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn18.HeaderText = "Qnt."
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 60
        '
        'PercAz
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PercAz.DefaultCellStyle = DataGridViewCellStyle13
        Me.PercAz.HeaderText = "%Az"
        Me.PercAz.Name = "PercAz"
        Me.PercAz.ReadOnly = True
        Me.PercAz.Width = 60
        '
        'PercAg
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PercAg.DefaultCellStyle = DataGridViewCellStyle14
        Me.PercAg.HeaderText = "%Ag"
        Me.PercAg.Name = "PercAg"
        Me.PercAg.ReadOnly = True
        Me.PercAg.Width = 60
        '
        'PercAg1
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PercAg1.DefaultCellStyle = DataGridViewCellStyle15
        Me.PercAg1.HeaderText = "%Ag1"
        Me.PercAg1.Name = "PercAg1"
        Me.PercAg1.ReadOnly = True
        Me.PercAg1.Width = 60
        '
        'CodArt
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodArt.DefaultCellStyle = DataGridViewCellStyle16
        Me.CodArt.HeaderText = "CodiceArticolo"
        Me.CodArt.Name = "CodArt"
        Me.CodArt.ReadOnly = True
        Me.CodArt.Visible = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Red
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(856, 197)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(242, 46)
        Me.Button13.TabIndex = 263
        Me.Button13.Text = "CONVALIDA ORDINE DA APP"
        Me.Button13.UseVisualStyleBackColor = False
        Me.Button13.Visible = False
        '
        'ButtonChiudiGrid
        '
        Me.ButtonChiudiGrid.BackColor = System.Drawing.Color.Red
        Me.ButtonChiudiGrid.ForeColor = System.Drawing.Color.White
        Me.ButtonChiudiGrid.Location = New System.Drawing.Point(723, 18)
        Me.ButtonChiudiGrid.Name = "ButtonChiudiGrid"
        Me.ButtonChiudiGrid.Size = New System.Drawing.Size(18, 18)
        Me.ButtonChiudiGrid.TabIndex = 252
        Me.ButtonChiudiGrid.Text = "X"
        Me.ButtonChiudiGrid.UseVisualStyleBackColor = False
        Me.ButtonChiudiGrid.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(111, -2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox5.TabIndex = 250
        Me.PictureBox5.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.lblTipoTrasporto)
        Me.GroupBox7.Controls.Add(Me.txtIvaTrasp)
        Me.GroupBox7.Controls.Add(Me.txtTotTrasporto)
        Me.GroupBox7.Controls.Add(Me.txtPercSc)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.txtTotTotale)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.txtTotImposte)
        Me.GroupBox7.Controls.Add(Me.txtTotSconto)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.txtTotIva)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.txtTotImponibile)
        Me.GroupBox7.Controls.Add(Me.txtTotNr)
        Me.GroupBox7.Controls.Add(Me.txtTotQnt)
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(4, 131)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1180, 45)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Visible = False
        '
        'lblTipoTrasporto
        '
        Me.lblTipoTrasporto.AutoSize = True
        Me.lblTipoTrasporto.Location = New System.Drawing.Point(391, 0)
        Me.lblTipoTrasporto.Name = "lblTipoTrasporto"
        Me.lblTipoTrasporto.Size = New System.Drawing.Size(42, 20)
        Me.lblTipoTrasporto.TabIndex = 240
        Me.lblTipoTrasporto.Text = "I/P"
        Me.lblTipoTrasporto.Visible = False
        '
        'txtIvaTrasp
        '
        Me.txtIvaTrasp.Location = New System.Drawing.Point(462, 16)
        Me.txtIvaTrasp.Name = "txtIvaTrasp"
        Me.txtIvaTrasp.Size = New System.Drawing.Size(30, 28)
        Me.txtIvaTrasp.TabIndex = 239
        Me.txtIvaTrasp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotTrasporto
        '
        Me.txtTotTrasporto.Location = New System.Drawing.Point(390, 16)
        Me.txtTotTrasporto.Name = "txtTotTrasporto"
        Me.txtTotTrasporto.Size = New System.Drawing.Size(71, 28)
        Me.txtTotTrasporto.TabIndex = 238
        Me.txtTotTrasporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPercSc
        '
        Me.txtPercSc.BackColor = System.Drawing.SystemColors.Control
        Me.txtPercSc.Location = New System.Drawing.Point(623, 16)
        Me.txtPercSc.Name = "txtPercSc"
        Me.txtPercSc.Size = New System.Drawing.Size(38, 28)
        Me.txtPercSc.TabIndex = 237
        Me.txtPercSc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(8, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 20)
        Me.Label15.TabIndex = 235
        Me.Label15.Text = "TOTALI"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1003, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 20)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "TOTALE"
        '
        'txtTotTotale
        '
        Me.txtTotTotale.Location = New System.Drawing.Point(1064, 16)
        Me.txtTotTotale.Name = "txtTotTotale"
        Me.txtTotTotale.ReadOnly = True
        Me.txtTotTotale.Size = New System.Drawing.Size(110, 28)
        Me.txtTotTotale.TabIndex = 8
        Me.txtTotTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(493, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 20)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "SCONTO"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(302, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(124, 20)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "TRASPORTO"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(91, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(178, 20)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "ACCISE/IMPOSTE"
        '
        'txtTotImposte
        '
        Me.txtTotImposte.Location = New System.Drawing.Point(213, 16)
        Me.txtTotImposte.Name = "txtTotImposte"
        Me.txtTotImposte.ReadOnly = True
        Me.txtTotImposte.Size = New System.Drawing.Size(85, 28)
        Me.txtTotImposte.TabIndex = 1
        Me.txtTotImposte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotSconto
        '
        Me.txtTotSconto.Location = New System.Drawing.Point(551, 16)
        Me.txtTotSconto.Name = "txtTotSconto"
        Me.txtTotSconto.ReadOnly = True
        Me.txtTotSconto.Size = New System.Drawing.Size(71, 28)
        Me.txtTotSconto.TabIndex = 3
        Me.txtTotSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(867, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 20)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "IVA"
        '
        'txtTotIva
        '
        Me.txtTotIva.Location = New System.Drawing.Point(900, 16)
        Me.txtTotIva.Name = "txtTotIva"
        Me.txtTotIva.ReadOnly = True
        Me.txtTotIva.Size = New System.Drawing.Size(100, 28)
        Me.txtTotIva.TabIndex = 7
        Me.txtTotIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(668, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 20)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "IMPONIBILE"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "NR"
        '
        'txtTotImponibile
        '
        Me.txtTotImponibile.Location = New System.Drawing.Point(756, 16)
        Me.txtTotImponibile.Name = "txtTotImponibile"
        Me.txtTotImponibile.ReadOnly = True
        Me.txtTotImponibile.Size = New System.Drawing.Size(105, 28)
        Me.txtTotImponibile.TabIndex = 6
        Me.txtTotImponibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotNr
        '
        Me.txtTotNr.Location = New System.Drawing.Point(32, 16)
        Me.txtTotNr.Name = "txtTotNr"
        Me.txtTotNr.ReadOnly = True
        Me.txtTotNr.Size = New System.Drawing.Size(56, 28)
        Me.txtTotNr.TabIndex = 0
        Me.txtTotNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotQnt
        '
        Me.txtTotQnt.Location = New System.Drawing.Point(90, 16)
        Me.txtTotQnt.Name = "txtTotQnt"
        Me.txtTotQnt.ReadOnly = True
        Me.txtTotQnt.Size = New System.Drawing.Size(56, 28)
        Me.txtTotQnt.TabIndex = 301
        Me.txtTotQnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTotQnt.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDMag, Me.CodiceArt, Me.DesArt, Me.UM, Me.Molt, Me.CF, Me.PrezzoUnit, Me.PercIva})
        Me.DataGridView1.Location = New System.Drawing.Point(4, 16)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 5
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(738, 140)
        Me.DataGridView1.TabIndex = 223
        Me.DataGridView1.Visible = False
        '
        'IDMag
        '
        Me.IDMag.DataPropertyName = "idmag"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IDMag.DefaultCellStyle = DataGridViewCellStyle18
        Me.IDMag.HeaderText = "IDMag"
        Me.IDMag.Name = "IDMag"
        Me.IDMag.ReadOnly = True
        Me.IDMag.Visible = False
        '
        'CodiceArt
        '
        Me.CodiceArt.DataPropertyName = "codicearticolo"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodiceArt.DefaultCellStyle = DataGridViewCellStyle19
        Me.CodiceArt.HeaderText = "CodiceArt"
        Me.CodiceArt.Name = "CodiceArt"
        Me.CodiceArt.ReadOnly = True
        Me.CodiceArt.Width = 155
        '
        'DesArt
        '
        Me.DesArt.DataPropertyName = "descrizione"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DesArt.DefaultCellStyle = DataGridViewCellStyle20
        Me.DesArt.HeaderText = "DesArt"
        Me.DesArt.Name = "DesArt"
        Me.DesArt.ReadOnly = True
        Me.DesArt.Width = 352
        '
        'UM
        '
        Me.UM.DataPropertyName = "unitadimisura"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UM.DefaultCellStyle = DataGridViewCellStyle21
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        Me.UM.Width = 35
        '
        'Molt
        '
        Me.Molt.DataPropertyName = "moltiplicatore"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Molt.DefaultCellStyle = DataGridViewCellStyle22
        Me.Molt.HeaderText = "MOLT"
        Me.Molt.Name = "Molt"
        Me.Molt.ReadOnly = True
        Me.Molt.Visible = False
        Me.Molt.Width = 40
        '
        'CF
        '
        Me.CF.DataPropertyName = "quantita"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CF.DefaultCellStyle = DataGridViewCellStyle23
        Me.CF.HeaderText = "CF"
        Me.CF.Name = "CF"
        Me.CF.ReadOnly = True
        Me.CF.Width = 40
        '
        'PrezzoUnit
        '
        Me.PrezzoUnit.DataPropertyName = "listinoass"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrezzoUnit.DefaultCellStyle = DataGridViewCellStyle24
        Me.PrezzoUnit.HeaderText = "PrezzoUnit"
        Me.PrezzoUnit.Name = "PrezzoUnit"
        Me.PrezzoUnit.ReadOnly = True
        Me.PrezzoUnit.Width = 80
        '
        'PercIva
        '
        Me.PercIva.DataPropertyName = "perciva"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PercIva.DefaultCellStyle = DataGridViewCellStyle25
        Me.PercIva.HeaderText = "%Iva"
        Me.PercIva.Name = "PercIva"
        Me.PercIva.ReadOnly = True
        Me.PercIva.Width = 50
        '
        'DettOrdine
        '
        Me.DettOrdine.AllowUserToAddRows = False
        Me.DettOrdine.AllowUserToDeleteRows = False
        Me.DettOrdine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettOrdine.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.DettOrdine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DettOrdine.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Molt2, Me.DataGridViewTextBoxColumn7, Me.Qnt, Me.NR, Me.Prezzo, Me.Iva, Me.Sconti, Me.PrzNetto, Me.Importo, Me.DataGridViewTextBoxColumn8, Me.p1, Me.p2, Me.p3, Me.IDTaglia, Me.IDColore, Me.Famiglia, Me.imposta, Me.totaleImposta})
        Me.DettOrdine.Location = New System.Drawing.Point(4, 16)
        Me.DettOrdine.Name = "DettOrdine"
        Me.DettOrdine.ReadOnly = True
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DettOrdine.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.DettOrdine.RowHeadersVisible = False
        Me.DettOrdine.RowHeadersWidth = 5
        Me.DettOrdine.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DettOrdine.Size = New System.Drawing.Size(1177, 153)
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
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codice Articolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn5.HeaderText = "Descrizione Articolo"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.Width = 305
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn6.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 40
        '
        'Molt2
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Molt2.DefaultCellStyle = DataGridViewCellStyle31
        Me.Molt2.HeaderText = "MOLT"
        Me.Molt2.Name = "Molt2"
        Me.Molt2.ReadOnly = True
        Me.Molt2.Visible = False
        Me.Molt2.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn7.HeaderText = "CF"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'Qnt
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Qnt.DefaultCellStyle = DataGridViewCellStyle33
        Me.Qnt.HeaderText = "QNT"
        Me.Qnt.Name = "Qnt"
        Me.Qnt.ReadOnly = True
        Me.Qnt.Width = 50
        '
        'NR
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NR.DefaultCellStyle = DataGridViewCellStyle34
        Me.NR.HeaderText = "TotQNT"
        Me.NR.Name = "NR"
        Me.NR.ReadOnly = True
        Me.NR.Width = 50
        '
        'Prezzo
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Prezzo.DefaultCellStyle = DataGridViewCellStyle35
        Me.Prezzo.HeaderText = "Prezzo"
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.ReadOnly = True
        Me.Prezzo.Width = 55
        '
        'Iva
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Iva.DefaultCellStyle = DataGridViewCellStyle36
        Me.Iva.HeaderText = "Iva"
        Me.Iva.Name = "Iva"
        Me.Iva.ReadOnly = True
        Me.Iva.Width = 40
        '
        'Sconti
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Sconti.DefaultCellStyle = DataGridViewCellStyle37
        Me.Sconti.HeaderText = "Sconti"
        Me.Sconti.Name = "Sconti"
        Me.Sconti.ReadOnly = True
        '
        'PrzNetto
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PrzNetto.DefaultCellStyle = DataGridViewCellStyle38
        Me.PrzNetto.HeaderText = "PrzNetto"
        Me.PrzNetto.Name = "PrzNetto"
        Me.PrzNetto.ReadOnly = True
        Me.PrzNetto.Width = 70
        '
        'Importo
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Importo.DefaultCellStyle = DataGridViewCellStyle39
        Me.Importo.HeaderText = "Importo"
        Me.Importo.Name = "Importo"
        Me.Importo.ReadOnly = True
        Me.Importo.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn8.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'p1
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p1.DefaultCellStyle = DataGridViewCellStyle41
        Me.p1.HeaderText = "%Az"
        Me.p1.Name = "p1"
        Me.p1.ReadOnly = True
        Me.p1.Width = 40
        '
        'p2
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p2.DefaultCellStyle = DataGridViewCellStyle42
        Me.p2.HeaderText = "%Ag"
        Me.p2.Name = "p2"
        Me.p2.ReadOnly = True
        Me.p2.Width = 40
        '
        'p3
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.p3.DefaultCellStyle = DataGridViewCellStyle43
        Me.p3.HeaderText = "%Ag1"
        Me.p3.Name = "p3"
        Me.p3.ReadOnly = True
        Me.p3.Width = 45
        '
        'IDTaglia
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IDTaglia.DefaultCellStyle = DataGridViewCellStyle44
        Me.IDTaglia.HeaderText = "IDT"
        Me.IDTaglia.Name = "IDTaglia"
        Me.IDTaglia.ReadOnly = True
        Me.IDTaglia.Visible = False
        Me.IDTaglia.Width = 50
        '
        'IDColore
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IDColore.DefaultCellStyle = DataGridViewCellStyle45
        Me.IDColore.HeaderText = "IDC"
        Me.IDColore.Name = "IDColore"
        Me.IDColore.ReadOnly = True
        Me.IDColore.Visible = False
        Me.IDColore.Width = 50
        '
        'Famiglia
        '
        Me.Famiglia.HeaderText = "Famiglia"
        Me.Famiglia.Name = "Famiglia"
        Me.Famiglia.ReadOnly = True
        Me.Famiglia.Visible = False
        '
        'imposta
        '
        Me.imposta.HeaderText = "Imposta"
        Me.imposta.Name = "imposta"
        Me.imposta.ReadOnly = True
        Me.imposta.Visible = False
        '
        'totaleImposta
        '
        Me.totaleImposta.HeaderText = "Tot. Imposta"
        Me.totaleImposta.Name = "totaleImposta"
        Me.totaleImposta.ReadOnly = True
        Me.totaleImposta.Visible = False
        '
        'Label22
        '
        Me.Label22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Enabled = False
        Me.Label22.Location = New System.Drawing.Point(989, 184)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 20)
        Me.Label22.TabIndex = 249
        Me.Label22.Text = "IDVett"
        Me.Label22.Visible = False
        '
        'txtIDDVett
        '
        Me.txtIDDVett.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDDVett.Enabled = False
        Me.txtIDDVett.Location = New System.Drawing.Point(1033, 180)
        Me.txtIDDVett.MaxLength = 20
        Me.txtIDDVett.Name = "txtIDDVett"
        Me.txtIDDVett.Size = New System.Drawing.Size(45, 28)
        Me.txtIDDVett.TabIndex = 247
        Me.txtIDDVett.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDDVett.Visible = False
        '
        'Label20
        '
        Me.Label20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Enabled = False
        Me.Label20.Location = New System.Drawing.Point(1079, 184)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 20)
        Me.Label20.TabIndex = 245
        Me.Label20.Text = "IDDest"
        Me.Label20.Visible = False
        '
        'txtIDDest
        '
        Me.txtIDDest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDDest.Enabled = False
        Me.txtIDDest.Location = New System.Drawing.Point(1130, 180)
        Me.txtIDDest.MaxLength = 20
        Me.txtIDDest.Name = "txtIDDest"
        Me.txtIDDest.Size = New System.Drawing.Size(45, 28)
        Me.txtIDDest.TabIndex = 244
        Me.txtIDDest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDDest.Visible = False
        '
        'lblNumRigheOrdine
        '
        Me.lblNumRigheOrdine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumRigheOrdine.AutoSize = True
        Me.lblNumRigheOrdine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumRigheOrdine.Location = New System.Drawing.Point(445, 186)
        Me.lblNumRigheOrdine.Name = "lblNumRigheOrdine"
        Me.lblNumRigheOrdine.Size = New System.Drawing.Size(170, 20)
        Me.lblNumRigheOrdine.TabIndex = 238
        Me.lblNumRigheOrdine.Text = "NumRigheOrdine"
        '
        'RadioButton6
        '
        Me.RadioButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton6.Location = New System.Drawing.Point(253, 178)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(137, 24)
        Me.RadioButton6.TabIndex = 238
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "in Importo"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.Location = New System.Drawing.Point(195, 178)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(80, 24)
        Me.RadioButton5.TabIndex = 237
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "in %"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'txtSconto
        '
        Me.txtSconto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSconto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSconto.Location = New System.Drawing.Point(82, 182)
        Me.txtSconto.Name = "txtSconto"
        Me.txtSconto.Size = New System.Drawing.Size(108, 28)
        Me.txtSconto.TabIndex = 235
        Me.txtSconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNoteOrd
        '
        Me.txtNoteOrd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteOrd.Location = New System.Drawing.Point(82, 208)
        Me.txtNoteOrd.MaxLength = 250
        Me.txtNoteOrd.Multiline = True
        Me.txtNoteOrd.Name = "txtNoteOrd"
        Me.txtNoteOrd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteOrd.Size = New System.Drawing.Size(768, 45)
        Me.txtNoteOrd.TabIndex = 29
        '
        'Label42
        '
        Me.Label42.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(9, 210)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(49, 20)
        Me.Label42.TabIndex = 50
        Me.Label42.Text = "Note"
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(7, 186)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 20)
        Me.Label16.TabIndex = 236
        Me.Label16.Text = "Sconto"
        '
        'Button10
        '
        Me.Button10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.BackColor = System.Drawing.Color.Lime
        Me.Button10.Location = New System.Drawing.Point(1105, 207)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(70, 46)
        Me.Button10.TabIndex = 253
        Me.Button10.Text = "Ricalcola"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(564, 186)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(137, 20)
        Me.LinkLabel1.TabIndex = 262
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Nome Famiglia"
        '
        'Button12
        '
        Me.Button12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.Location = New System.Drawing.Point(950, 181)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(30, 22)
        Me.Button12.TabIndex = 261
        Me.Button12.Text = "S"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.Location = New System.Drawing.Point(919, 181)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(30, 22)
        Me.Button11.TabIndex = 260
        Me.Button11.Text = "T"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'txtFamiglia
        '
        Me.txtFamiglia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFamiglia.Location = New System.Drawing.Point(658, 182)
        Me.txtFamiglia.MaxLength = 55
        Me.txtFamiglia.Name = "txtFamiglia"
        Me.txtFamiglia.Size = New System.Drawing.Size(260, 28)
        Me.txtFamiglia.TabIndex = 259
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(349, 170)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(92, 25)
        Me.Button5.TabIndex = 270
        Me.Button5.Text = "Applica"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1044, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 20)
        Me.Label1.TabIndex = 211
        Me.Label1.Text = "NR."
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(1008, 74)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(85, 20)
        Me.Label41.TabIndex = 179
        Me.Label41.Text = "Evasione"
        '
        'cbMandante
        '
        Me.cbMandante.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.ItemHeight = 20
        Me.cbMandante.Location = New System.Drawing.Point(84, 14)
        Me.cbMandante.MatchingMethod = SergeUtils.StringMatchingMethod.UseWildcards
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(450, 28)
        Me.cbMandante.TabIndex = 0
        '
        'txtEmailAgente
        '
        Me.txtEmailAgente.Location = New System.Drawing.Point(626, 70)
        Me.txtEmailAgente.MaxLength = 100
        Me.txtEmailAgente.Name = "txtEmailAgente"
        Me.txtEmailAgente.Size = New System.Drawing.Size(360, 28)
        Me.txtEmailAgente.TabIndex = 170
        '
        'txtEmailCliente
        '
        Me.txtEmailCliente.Location = New System.Drawing.Point(626, 42)
        Me.txtEmailCliente.MaxLength = 100
        Me.txtEmailCliente.Name = "txtEmailCliente"
        Me.txtEmailCliente.Size = New System.Drawing.Size(360, 28)
        Me.txtEmailCliente.TabIndex = 169
        '
        'txtEmailMandante
        '
        Me.txtEmailMandante.Location = New System.Drawing.Point(626, 15)
        Me.txtEmailMandante.MaxLength = 100
        Me.txtEmailMandante.Name = "txtEmailMandante"
        Me.txtEmailMandante.Size = New System.Drawing.Size(360, 28)
        Me.txtEmailMandante.TabIndex = 168
        '
        'cbAgente
        '
        Me.cbAgente.BackColor = System.Drawing.SystemColors.Window
        Me.cbAgente.FormattingEnabled = True
        Me.cbAgente.ItemHeight = 20
        Me.cbAgente.Location = New System.Drawing.Point(84, 70)
        Me.cbAgente.MatchingMethod = SergeUtils.StringMatchingMethod.UseWildcards
        Me.cbAgente.Name = "cbAgente"
        Me.cbAgente.Size = New System.Drawing.Size(450, 28)
        Me.cbAgente.TabIndex = 2
        '
        'cbPagamento
        '
        Me.cbPagamento.BackColor = System.Drawing.SystemColors.Window
        Me.cbPagamento.FormattingEnabled = True
        Me.cbPagamento.ItemHeight = 20
        Me.cbPagamento.Location = New System.Drawing.Point(84, 99)
        Me.cbPagamento.MatchingMethod = SergeUtils.StringMatchingMethod.UseWildcards
        Me.cbPagamento.Name = "cbPagamento"
        Me.cbPagamento.Size = New System.Drawing.Size(450, 28)
        Me.cbPagamento.TabIndex = 3
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(5, 103)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(116, 20)
        Me.Label43.TabIndex = 46
        Me.Label43.Text = "Pagamento"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(5, 74)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(70, 20)
        Me.Label44.TabIndex = 44
        Me.Label44.Text = "Agente"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(1044, 46)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(54, 20)
        Me.Label45.TabIndex = 43
        Me.Label45.Text = "DATA"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(5, 46)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(75, 20)
        Me.Label46.TabIndex = 42
        Me.Label46.Text = "Cliente"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(5, 18)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(93, 20)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "Mandante"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 129)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(103, 20)
        Me.Label21.TabIndex = 239
        Me.Label21.Text = "Spedizione"
        '
        'cbSpedizione
        '
        Me.cbSpedizione.BackColor = System.Drawing.SystemColors.Window
        Me.cbSpedizione.FormattingEnabled = True
        Me.cbSpedizione.ItemHeight = 20
        Me.cbSpedizione.Location = New System.Drawing.Point(84, 125)
        Me.cbSpedizione.MatchingMethod = SergeUtils.StringMatchingMethod.UseWildcards
        Me.cbSpedizione.Name = "cbSpedizione"
        Me.cbSpedizione.Size = New System.Drawing.Size(450, 28)
        Me.cbSpedizione.TabIndex = 4
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(584, 103)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(107, 20)
        Me.Label30.TabIndex = 244
        Me.Label30.Text = "Rif.Cliente"
        '
        'txtRifCli
        '
        Me.txtRifCli.Location = New System.Drawing.Point(662, 99)
        Me.txtRifCli.MaxLength = 50
        Me.txtRifCli.Name = "txtRifCli"
        Me.txtRifCli.Size = New System.Drawing.Size(288, 28)
        Me.txtRifCli.TabIndex = 243
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(1131, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(24, 17)
        Me.Label49.TabIndex = 241
        Me.Label49.Text = "ID"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.opt6)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.opt4)
        Me.GroupBox6.Controls.Add(Me.opt5)
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(1082, 100)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(119, 48)
        Me.GroupBox6.TabIndex = 233
        Me.GroupBox6.TabStop = False
        '
        'opt6
        '
        Me.opt6.AutoSize = True
        Me.opt6.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt6.Location = New System.Drawing.Point(77, 21)
        Me.opt6.Name = "opt6"
        Me.opt6.Size = New System.Drawing.Size(45, 22)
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
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.TabIndex = 239
        Me.Label18.Text = "Tipo Provvigione"
        '
        'opt4
        '
        Me.opt4.AutoSize = True
        Me.opt4.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt4.Location = New System.Drawing.Point(5, 21)
        Me.opt4.Name = "opt4"
        Me.opt4.Size = New System.Drawing.Size(45, 22)
        Me.opt4.TabIndex = 233
        Me.opt4.TabStop = True
        Me.opt4.Text = "A"
        Me.opt4.UseVisualStyleBackColor = True
        '
        'opt5
        '
        Me.opt5.AutoSize = True
        Me.opt5.Checked = True
        Me.opt5.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt5.Location = New System.Drawing.Point(42, 21)
        Me.opt5.Name = "opt5"
        Me.opt5.Size = New System.Drawing.Size(45, 22)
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
        Me.GroupBox5.Location = New System.Drawing.Point(956, 100)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(119, 48)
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
        Me.Label17.Size = New System.Drawing.Size(110, 20)
        Me.Label17.TabIndex = 238
        Me.Label17.Text = "Tipo Sconto"
        '
        'opt3
        '
        Me.opt3.AutoSize = True
        Me.opt3.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt3.Location = New System.Drawing.Point(79, 20)
        Me.opt3.Name = "opt3"
        Me.opt3.Size = New System.Drawing.Size(45, 22)
        Me.opt3.TabIndex = 234
        Me.opt3.TabStop = True
        Me.opt3.Text = "G"
        Me.opt3.UseVisualStyleBackColor = True
        '
        'opt2
        '
        Me.opt2.AutoSize = True
        Me.opt2.Checked = True
        Me.opt2.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt2.Location = New System.Drawing.Point(43, 20)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(45, 22)
        Me.opt2.TabIndex = 233
        Me.opt2.TabStop = True
        Me.opt2.Text = "D"
        Me.opt2.UseVisualStyleBackColor = True
        '
        'opt1
        '
        Me.opt1.AutoSize = True
        Me.opt1.Font = New System.Drawing.Font("Verdana", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt1.Location = New System.Drawing.Point(4, 20)
        Me.opt1.Name = "opt1"
        Me.opt1.Size = New System.Drawing.Size(45, 22)
        Me.opt1.TabIndex = 232
        Me.opt1.TabStop = True
        Me.opt1.Text = "A"
        Me.opt1.UseVisualStyleBackColor = True
        '
        'txtNumOrd
        '
        Me.txtNumOrd.Enabled = False
        Me.txtNumOrd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumOrd.Location = New System.Drawing.Point(1150, 14)
        Me.txtNumOrd.MaxLength = 20
        Me.txtNumOrd.Name = "txtNumOrd"
        Me.txtNumOrd.ReadOnly = True
        Me.txtNumOrd.Size = New System.Drawing.Size(45, 28)
        Me.txtNumOrd.TabIndex = 160
        Me.txtNumOrd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumOrdMand
        '
        Me.txtNumOrdMand.Enabled = False
        Me.txtNumOrdMand.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumOrdMand.Location = New System.Drawing.Point(1082, 14)
        Me.txtNumOrdMand.MaxLength = 20
        Me.txtNumOrdMand.Name = "txtNumOrdMand"
        Me.txtNumOrdMand.ReadOnly = True
        Me.txtNumOrdMand.Size = New System.Drawing.Size(48, 31)
        Me.txtNumOrdMand.TabIndex = 237
        Me.txtNumOrdMand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox8.Controls.Add(Me.ButtonFast)
        Me.GroupBox8.Controls.Add(Me.ButtonPROMO)
        Me.GroupBox8.Controls.Add(Me.CmdPrezziParticolari)
        Me.GroupBox8.Controls.Add(Me.cmdVarianti)
        Me.GroupBox8.Controls.Add(Me.lblF9)
        Me.GroupBox8.Controls.Add(Me.cmdPrezziNettiDitta)
        Me.GroupBox8.Controls.Add(Me.CheckConfezione)
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.txtPrzNetto)
        Me.GroupBox8.Controls.Add(Me.CheckBox2)
        Me.GroupBox8.Controls.Add(Me.Button9)
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.txtMolt)
        Me.GroupBox8.Controls.Add(Me.cmdPrezziNetti)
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
        Me.GroupBox8.Controls.Add(Me.txtImposta)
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
        Me.GroupBox8.Controls.Add(Me.txtSc4)
        Me.GroupBox8.Controls.Add(Me.txtNoteR)
        Me.GroupBox8.Controls.Add(Me.txtSc5)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 154)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1191, 125)
        Me.GroupBox8.TabIndex = 100
        Me.GroupBox8.TabStop = False
        '
        'ButtonFast
        '
        Me.ButtonFast.BackColor = System.Drawing.Color.Lime
        Me.ButtonFast.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFast.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonFast.Location = New System.Drawing.Point(1102, 12)
        Me.ButtonFast.Name = "ButtonFast"
        Me.ButtonFast.Size = New System.Drawing.Size(49, 25)
        Me.ButtonFast.TabIndex = 261
        Me.ButtonFast.Text = "FAST"
        Me.ButtonFast.UseVisualStyleBackColor = False
        '
        'ButtonPROMO
        '
        Me.ButtonPROMO.BackColor = System.Drawing.Color.HotPink
        Me.ButtonPROMO.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPROMO.Image = CType(resources.GetObject("ButtonPROMO.Image"), System.Drawing.Image)
        Me.ButtonPROMO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPROMO.Location = New System.Drawing.Point(1102, 43)
        Me.ButtonPROMO.Name = "ButtonPROMO"
        Me.ButtonPROMO.Size = New System.Drawing.Size(84, 25)
        Me.ButtonPROMO.TabIndex = 249
        Me.ButtonPROMO.Text = "PROMO"
        Me.ButtonPROMO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonPROMO.UseVisualStyleBackColor = False
        '
        'CmdPrezziParticolari
        '
        Me.CmdPrezziParticolari.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPrezziParticolari.Image = CType(resources.GetObject("CmdPrezziParticolari.Image"), System.Drawing.Image)
        Me.CmdPrezziParticolari.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdPrezziParticolari.Location = New System.Drawing.Point(224, 97)
        Me.CmdPrezziParticolari.Name = "CmdPrezziParticolari"
        Me.CmdPrezziParticolari.Size = New System.Drawing.Size(105, 25)
        Me.CmdPrezziParticolari.TabIndex = 248
        Me.CmdPrezziParticolari.Text = "Prz. Particolari"
        Me.CmdPrezziParticolari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CmdPrezziParticolari.UseVisualStyleBackColor = True
        Me.CmdPrezziParticolari.Visible = False
        '
        'cmdVarianti
        '
        Me.cmdVarianti.BackColor = System.Drawing.Color.Lime
        Me.cmdVarianti.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVarianti.Image = CType(resources.GetObject("cmdVarianti.Image"), System.Drawing.Image)
        Me.cmdVarianti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdVarianti.Location = New System.Drawing.Point(1127, 71)
        Me.cmdVarianti.Name = "cmdVarianti"
        Me.cmdVarianti.Size = New System.Drawing.Size(84, 49)
        Me.cmdVarianti.TabIndex = 28
        Me.cmdVarianti.Text = "Varianti"
        Me.cmdVarianti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdVarianti.UseVisualStyleBackColor = False
        Me.cmdVarianti.Visible = False
        '
        'lblF9
        '
        Me.lblF9.AutoSize = True
        Me.lblF9.BackColor = System.Drawing.Color.GreenYellow
        Me.lblF9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblF9.Location = New System.Drawing.Point(70, 7)
        Me.lblF9.Name = "lblF9"
        Me.lblF9.Size = New System.Drawing.Size(160, 25)
        Me.lblF9.TabIndex = 242
        Me.lblF9.Text = "[F9] per lista"
        Me.lblF9.Visible = False
        '
        'cmdPrezziNettiDitta
        '
        Me.cmdPrezziNettiDitta.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrezziNettiDitta.Image = CType(resources.GetObject("cmdPrezziNettiDitta.Image"), System.Drawing.Image)
        Me.cmdPrezziNettiDitta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPrezziNettiDitta.Location = New System.Drawing.Point(116, 97)
        Me.cmdPrezziNettiDitta.Name = "cmdPrezziNettiDitta"
        Me.cmdPrezziNettiDitta.Size = New System.Drawing.Size(105, 25)
        Me.cmdPrezziNettiDitta.TabIndex = 247
        Me.cmdPrezziNettiDitta.Text = "Prz. NettiDitta"
        Me.cmdPrezziNettiDitta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPrezziNettiDitta.UseVisualStyleBackColor = True
        Me.cmdPrezziNettiDitta.Visible = False
        '
        'CheckConfezione
        '
        Me.CheckConfezione.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckConfezione.Location = New System.Drawing.Point(533, 10)
        Me.CheckConfezione.Name = "CheckConfezione"
        Me.CheckConfezione.Size = New System.Drawing.Size(183, 16)
        Me.CheckConfezione.TabIndex = 246
        Me.CheckConfezione.Text = "Non considerare la CF"
        Me.CheckConfezione.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(605, 54)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(111, 20)
        Me.Label29.TabIndex = 245
        Me.Label29.Text = "PRZ. NETTO"
        '
        'txtPrzNetto
        '
        Me.txtPrzNetto.Location = New System.Drawing.Point(601, 71)
        Me.txtPrzNetto.MaxLength = 10
        Me.txtPrzNetto.Name = "txtPrzNetto"
        Me.txtPrzNetto.ReadOnly = True
        Me.txtPrzNetto.Size = New System.Drawing.Size(86, 28)
        Me.txtPrzNetto.TabIndex = 22
        Me.txtPrzNetto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(416, 10)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(128, 16)
        Me.CheckBox2.TabIndex = 243
        Me.CheckBox2.Text = "Escludi ricerca"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(921, 50)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(84, 30)
        Me.Button9.TabIndex = 242
        Me.Button9.Text = "Azzera"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(18, 54)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(54, 20)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "MOLT"
        Me.Label48.Visible = False
        '
        'txtMolt
        '
        Me.txtMolt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMolt.Location = New System.Drawing.Point(8, 71)
        Me.txtMolt.MaxLength = 10
        Me.txtMolt.Name = "txtMolt"
        Me.txtMolt.Size = New System.Drawing.Size(56, 28)
        Me.txtMolt.TabIndex = 12
        Me.txtMolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMolt.Visible = False
        '
        'cmdPrezziNetti
        '
        Me.cmdPrezziNetti.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrezziNetti.Image = CType(resources.GetObject("cmdPrezziNetti.Image"), System.Drawing.Image)
        Me.cmdPrezziNetti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPrezziNetti.Location = New System.Drawing.Point(8, 97)
        Me.cmdPrezziNetti.Name = "cmdPrezziNetti"
        Me.cmdPrezziNetti.Size = New System.Drawing.Size(105, 25)
        Me.cmdPrezziNetti.TabIndex = 239
        Me.cmdPrezziNetti.Text = "Prezzi Netti"
        Me.cmdPrezziNetti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPrezziNetti.UseVisualStyleBackColor = True
        Me.cmdPrezziNetti.Visible = False
        '
        'cmdPortoFranco
        '
        Me.cmdPortoFranco.BackColor = System.Drawing.Color.Red
        Me.cmdPortoFranco.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPortoFranco.ForeColor = System.Drawing.Color.White
        Me.cmdPortoFranco.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPortoFranco.Location = New System.Drawing.Point(1153, 12)
        Me.cmdPortoFranco.Name = "cmdPortoFranco"
        Me.cmdPortoFranco.Size = New System.Drawing.Size(33, 25)
        Me.cmdPortoFranco.TabIndex = 238
        Me.cmdPortoFranco.Text = "P.F."
        Me.cmdPortoFranco.UseVisualStyleBackColor = False
        Me.cmdPortoFranco.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(873, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(98, 20)
        Me.Label19.TabIndex = 237
        Me.Label19.Text = "N°Listino"
        '
        'cbListino
        '
        Me.cbListino.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbListino.FormattingEnabled = True
        Me.cbListino.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.cbListino.Location = New System.Drawing.Point(893, 26)
        Me.cbListino.Name = "cbListino"
        Me.cbListino.Size = New System.Drawing.Size(40, 28)
        Me.cbListino.TabIndex = 10
        Me.cbListino.Text = "1"
        '
        'CheckMoltiplicatore
        '
        Me.CheckMoltiplicatore.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMoltiplicatore.Location = New System.Drawing.Point(308, 10)
        Me.CheckMoltiplicatore.Name = "CheckMoltiplicatore"
        Me.CheckMoltiplicatore.Size = New System.Drawing.Size(121, 16)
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
        'optOmaggio
        '
        Me.optOmaggio.AutoSize = True
        Me.optOmaggio.Location = New System.Drawing.Point(924, 102)
        Me.optOmaggio.Name = "optOmaggio"
        Me.optOmaggio.Size = New System.Drawing.Size(111, 24)
        Me.optOmaggio.TabIndex = 231
        Me.optOmaggio.TabStop = True
        Me.optOmaggio.Text = "Omaggio"
        Me.optOmaggio.UseVisualStyleBackColor = True
        '
        'optScontoM
        '
        Me.optScontoM.AutoSize = True
        Me.optScontoM.Location = New System.Drawing.Point(924, 85)
        Me.optScontoM.Name = "optScontoM"
        Me.optScontoM.Size = New System.Drawing.Size(119, 24)
        Me.optScontoM.TabIndex = 230
        Me.optScontoM.TabStop = True
        Me.optScontoM.Text = "Sconto M."
        Me.optScontoM.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(762, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 20)
        Me.Label4.TabIndex = 220
        Me.Label4.Text = "IDRIGA"
        Me.Label4.Visible = False
        '
        'txtIDRiga
        '
        Me.txtIDRiga.Enabled = False
        Me.txtIDRiga.Location = New System.Drawing.Point(817, 4)
        Me.txtIDRiga.MaxLength = 10
        Me.txtIDRiga.Name = "txtIDRiga"
        Me.txtIDRiga.ReadOnly = True
        Me.txtIDRiga.Size = New System.Drawing.Size(50, 28)
        Me.txtIDRiga.TabIndex = 219
        Me.txtIDRiga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIDRiga.Visible = False
        '
        'txtImposta
        '
        Me.txtImposta.Location = New System.Drawing.Point(870, 4)
        Me.txtImposta.Name = "txtImposta"
        Me.txtImposta.ReadOnly = True
        Me.txtImposta.Size = New System.Drawing.Size(50, 28)
        Me.txtImposta.TabIndex = 300
        Me.txtImposta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtImposta.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(81, 54)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(31, 20)
        Me.Label27.TabIndex = 203
        Me.Label27.Text = "CF"
        '
        'txtCF
        '
        Me.txtCF.Location = New System.Drawing.Point(66, 71)
        Me.txtCF.MaxLength = 10
        Me.txtCF.Name = "txtCF"
        Me.txtCF.Size = New System.Drawing.Size(50, 28)
        Me.txtCF.TabIndex = 13
        Me.txtCF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdIns
        '
        Me.cmdIns.BackColor = System.Drawing.Color.Lime
        Me.cmdIns.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIns.Image = CType(resources.GetObject("cmdIns.Image"), System.Drawing.Image)
        Me.cmdIns.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdIns.Location = New System.Drawing.Point(1102, 71)
        Me.cmdIns.Name = "cmdIns"
        Me.cmdIns.Size = New System.Drawing.Size(84, 49)
        Me.cmdIns.TabIndex = 28
        Me.cmdIns.Text = "Inserisci"
        Me.cmdIns.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdIns.UseVisualStyleBackColor = False
        '
        'txtPercAg1
        '
        Me.txtPercAg1.Location = New System.Drawing.Point(878, 71)
        Me.txtPercAg1.MaxLength = 10
        Me.txtPercAg1.Name = "txtPercAg1"
        Me.txtPercAg1.Size = New System.Drawing.Size(40, 28)
        Me.txtPercAg1.TabIndex = 26
        Me.txtPercAg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(128, 54)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(54, 20)
        Me.Label37.TabIndex = 189
        Me.Label37.Text = "Q.TA"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(179, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 20)
        Me.Label5.TabIndex = 229
        Me.Label5.Text = "Tot Q.TA"
        '
        'txtQnt
        '
        Me.txtQnt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQnt.Location = New System.Drawing.Point(118, 71)
        Me.txtQnt.MaxLength = 10
        Me.txtQnt.Name = "txtQnt"
        Me.txtQnt.Size = New System.Drawing.Size(56, 28)
        Me.txtQnt.TabIndex = 14
        Me.txtQnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNR
        '
        Me.txtNR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNR.Enabled = False
        Me.txtNR.Location = New System.Drawing.Point(176, 71)
        Me.txtNR.MaxLength = 10
        Me.txtNR.Name = "txtNR"
        Me.txtNR.Size = New System.Drawing.Size(67, 28)
        Me.txtNR.TabIndex = 100
        Me.txtNR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.BackColor = System.Drawing.SystemColors.Window
        Me.txtCodArticolo.Location = New System.Drawing.Point(8, 26)
        Me.txtCodArticolo.MaxLength = 250
        Me.txtCodArticolo.Multiline = True
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(167, 21)
        Me.txtCodArticolo.TabIndex = 8
        Me.txtCodArticolo.TabStop = False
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
        Me.txtPercAz.Size = New System.Drawing.Size(40, 28)
        Me.txtPercAz.TabIndex = 24
        Me.txtPercAz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(421, 102)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 20)
        Me.Label25.TabIndex = 208
        Me.Label25.Text = "Note"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(9, 9)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(78, 20)
        Me.Label40.TabIndex = 183
        Me.Label40.Text = "CODICE"
        '
        'txtPercAg
        '
        Me.txtPercAg.Location = New System.Drawing.Point(834, 71)
        Me.txtPercAg.MaxLength = 10
        Me.txtPercAg.Name = "txtPercAg"
        Me.txtPercAg.Size = New System.Drawing.Size(40, 28)
        Me.txtPercAg.TabIndex = 25
        Me.txtPercAg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDesArticolo
        '
        Me.txtDesArticolo.Location = New System.Drawing.Point(180, 26)
        Me.txtDesArticolo.Name = "txtDesArticolo"
        Me.txtDesArticolo.Size = New System.Drawing.Size(707, 28)
        Me.txtDesArticolo.TabIndex = 9
        Me.txtDesArticolo.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(708, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 20)
        Me.Label2.TabIndex = 215
        Me.Label2.Text = "IMPORTO"
        '
        'txtImporto
        '
        Me.txtImporto.Location = New System.Drawing.Point(690, 71)
        Me.txtImporto.MaxLength = 10
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.ReadOnly = True
        Me.txtImporto.Size = New System.Drawing.Size(98, 28)
        Me.txtImporto.TabIndex = 23
        Me.txtImporto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbUM
        '
        Me.cbUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbUM.FormattingEnabled = True
        Me.cbUM.ItemHeight = 20
        Me.cbUM.Location = New System.Drawing.Point(937, 26)
        Me.cbUM.Name = "cbUM"
        Me.cbUM.Size = New System.Drawing.Size(65, 28)
        Me.cbUM.TabIndex = 11
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(182, 9)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(134, 20)
        Me.Label39.TabIndex = 184
        Me.Label39.Text = "DESCRIZIONE"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(939, 9)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(83, 20)
        Me.Label38.TabIndex = 188
        Me.Label38.Text = "U.Misura"
        '
        'txtPercIva
        '
        Me.txtPercIva.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPercIva.Location = New System.Drawing.Point(344, 71)
        Me.txtPercIva.MaxLength = 10
        Me.txtPercIva.Name = "txtPercIva"
        Me.txtPercIva.Size = New System.Drawing.Size(40, 28)
        Me.txtPercIva.TabIndex = 16
        Me.txtPercIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrezzo
        '
        Me.txtPrezzo.Location = New System.Drawing.Point(244, 71)
        Me.txtPrezzo.MaxLength = 10
        Me.txtPrezzo.Name = "txtPrezzo"
        Me.txtPrezzo.Size = New System.Drawing.Size(97, 28)
        Me.txtPrezzo.TabIndex = 15
        Me.txtPrezzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(262, 54)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(79, 20)
        Me.Label36.TabIndex = 190
        Me.Label36.Text = "PREZZO"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(349, 54)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 20)
        Me.Label28.TabIndex = 201
        Me.Label28.Text = "IVA"
        '
        'txtSc1
        '
        Me.txtSc1.Location = New System.Drawing.Point(388, 71)
        Me.txtSc1.MaxLength = 10
        Me.txtSc1.Name = "txtSc1"
        Me.txtSc1.Size = New System.Drawing.Size(40, 28)
        Me.txtSc1.TabIndex = 17
        Me.txtSc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(389, 51)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(206, 18)
        Me.Label26.TabIndex = 205
        Me.Label26.Text = "SCONTISTICA"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSc2
        '
        Me.txtSc2.Location = New System.Drawing.Point(430, 71)
        Me.txtSc2.MaxLength = 10
        Me.txtSc2.Name = "txtSc2"
        Me.txtSc2.Size = New System.Drawing.Size(40, 28)
        Me.txtSc2.TabIndex = 18
        Me.txtSc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSc3
        '
        Me.txtSc3.Location = New System.Drawing.Point(472, 71)
        Me.txtSc3.MaxLength = 10
        Me.txtSc3.Name = "txtSc3"
        Me.txtSc3.Size = New System.Drawing.Size(40, 28)
        Me.txtSc3.TabIndex = 19
        Me.txtSc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSc4
        '
        Me.txtSc4.Location = New System.Drawing.Point(514, 71)
        Me.txtSc4.MaxLength = 10
        Me.txtSc4.Name = "txtSc4"
        Me.txtSc4.Size = New System.Drawing.Size(40, 28)
        Me.txtSc4.TabIndex = 20
        Me.txtSc4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNoteR
        '
        Me.txtNoteR.Location = New System.Drawing.Point(472, 99)
        Me.txtNoteR.MaxLength = 50
        Me.txtNoteR.Multiline = True
        Me.txtNoteR.Name = "txtNoteR"
        Me.txtNoteR.Size = New System.Drawing.Size(445, 21)
        Me.txtNoteR.TabIndex = 27
        '
        'txtSc5
        '
        Me.txtSc5.Location = New System.Drawing.Point(556, 71)
        Me.txtSc5.MaxLength = 10
        Me.txtSc5.Name = "txtSc5"
        Me.txtSc5.Size = New System.Drawing.Size(40, 28)
        Me.txtSc5.TabIndex = 21
        Me.txtSc5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGG
        '
        Me.lblGG.AutoSize = True
        Me.lblGG.BackColor = System.Drawing.Color.Yellow
        Me.lblGG.Location = New System.Drawing.Point(989, 46)
        Me.lblGG.Name = "lblGG"
        Me.lblGG.Size = New System.Drawing.Size(47, 20)
        Me.lblGG.TabIndex = 236
        Me.lblGG.Text = "GGC"
        Me.lblGG.Visible = False
        '
        'txtDataOrd
        '
        Me.txtDataOrd.CalendarMonthBackground = System.Drawing.Color.Yellow
        Me.txtDataOrd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDataOrd.Location = New System.Drawing.Point(1082, 42)
        Me.txtDataOrd.Name = "txtDataOrd"
        Me.txtDataOrd.Size = New System.Drawing.Size(114, 28)
        Me.txtDataOrd.TabIndex = 6
        '
        'txtDataEva
        '
        Me.txtDataEva.CalendarMonthBackground = System.Drawing.Color.Yellow
        Me.txtDataEva.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDataEva.Location = New System.Drawing.Point(1082, 70)
        Me.txtDataEva.Name = "txtDataEva"
        Me.txtDataEva.Size = New System.Drawing.Size(113, 28)
        Me.txtDataEva.TabIndex = 7
        '
        'CheckBlok
        '
        Me.CheckBlok.AutoSize = True
        Me.CheckBlok.Checked = True
        Me.CheckBlok.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBlok.Location = New System.Drawing.Point(67, 18)
        Me.CheckBlok.Name = "CheckBlok"
        Me.CheckBlok.Size = New System.Drawing.Size(22, 21)
        Me.CheckBlok.TabIndex = 248
        Me.CheckBlok.UseVisualStyleBackColor = True
        '
        'CheckBlok1
        '
        Me.CheckBlok1.AutoSize = True
        Me.CheckBlok1.Checked = True
        Me.CheckBlok1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBlok1.Location = New System.Drawing.Point(642, 130)
        Me.CheckBlok1.Name = "CheckBlok1"
        Me.CheckBlok1.Size = New System.Drawing.Size(22, 21)
        Me.CheckBlok1.TabIndex = 260
        Me.CheckBlok1.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(540, 129)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(138, 20)
        Me.Label56.TabIndex = 259
        Me.Label56.Text = "Stagione/Linea"
        '
        'cbStagione
        '
        Me.cbStagione.FormattingEnabled = True
        Me.cbStagione.Location = New System.Drawing.Point(662, 126)
        Me.cbStagione.MatchingMethod = SergeUtils.StringMatchingMethod.UseWildcards
        Me.cbStagione.Name = "cbStagione"
        Me.cbStagione.Size = New System.Drawing.Size(288, 28)
        Me.cbStagione.TabIndex = 5
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Gray
        Me.Label62.Location = New System.Drawing.Point(584, 74)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(57, 20)
        Me.Label62.TabIndex = 264
        Me.Label62.Text = "Email"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Gray
        Me.Label61.Location = New System.Drawing.Point(584, 46)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(57, 20)
        Me.Label61.TabIndex = 263
        Me.Label61.Text = "Email"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Gray
        Me.Label60.Location = New System.Drawing.Point(584, 18)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(57, 20)
        Me.Label60.TabIndex = 262
        Me.Label60.Text = "Email"
        '
        'chkDataEvasione
        '
        Me.chkDataEvasione.AutoSize = True
        Me.chkDataEvasione.Location = New System.Drawing.Point(1067, 74)
        Me.chkDataEvasione.Name = "chkDataEvasione"
        Me.chkDataEvasione.Size = New System.Drawing.Size(22, 21)
        Me.chkDataEvasione.TabIndex = 261
        Me.chkDataEvasione.UseVisualStyleBackColor = True
        '
        'txtIDAge
        '
        Me.txtIDAge.Location = New System.Drawing.Point(535, 70)
        Me.txtIDAge.MaxLength = 2
        Me.txtIDAge.Name = "txtIDAge"
        Me.txtIDAge.ReadOnly = True
        Me.txtIDAge.Size = New System.Drawing.Size(45, 28)
        Me.txtIDAge.TabIndex = 165
        Me.txtIDAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDCli
        '
        Me.txtIDCli.Location = New System.Drawing.Point(535, 42)
        Me.txtIDCli.MaxLength = 2
        Me.txtIDCli.Name = "txtIDCli"
        Me.txtIDCli.ReadOnly = True
        Me.txtIDCli.Size = New System.Drawing.Size(45, 28)
        Me.txtIDCli.TabIndex = 164
        Me.txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIDMan
        '
        Me.txtIDMan.Location = New System.Drawing.Point(535, 14)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.ReadOnly = True
        Me.txtIDMan.Size = New System.Drawing.Size(45, 28)
        Me.txtIDMan.TabIndex = 163
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(60, 44)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(22, 17)
        Me.PictureBox11.TabIndex = 266
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Visible = False
        '
        'EasycbCliente
        '
        Me.EasycbCliente.FormattingEnabled = True
        Me.EasycbCliente.Location = New System.Drawing.Point(85, 42)
        Me.EasycbCliente.MatchingMethod = SergeUtils.StringMatchingMethod.UseWildcards
        Me.EasycbCliente.Name = "EasycbCliente"
        Me.EasycbCliente.Size = New System.Drawing.Size(449, 28)
        Me.EasycbCliente.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsportoInCsvToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(194, 34)
        '
        'EsportoInCsvToolStripMenuItem
        '
        Me.EsportoInCsvToolStripMenuItem.Name = "EsportoInCsvToolStripMenuItem"
        Me.EsportoInCsvToolStripMenuItem.Size = New System.Drawing.Size(193, 30)
        Me.EsportoInCsvToolStripMenuItem.Text = "Esporta in csv"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(1221, 581)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(142, 28)
        Me.TextBox1.TabIndex = 212
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'NumOrd
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.NumOrd.DefaultCellStyle = DataGridViewCellStyle47
        Me.NumOrd.HeaderText = "Num."
        Me.NumOrd.Name = "NumOrd"
        Me.NumOrd.ReadOnly = True
        Me.NumOrd.Width = 52
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.Format = "d"
        DataGridViewCellStyle48.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn10.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Ordine"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Evasione"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn12.HeaderText = "Mandante"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.Width = 220
        '
        'Cliente
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Cliente.DefaultCellStyle = DataGridViewCellStyle51
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.ReadOnly = True
        Me.Cliente.Width = 307
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn13.HeaderText = "Imponibile"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn14.HeaderText = "Totale"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 90
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn16.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 300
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
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Stato.DefaultCellStyle = DataGridViewCellStyle55
        Me.Stato.HeaderText = "St."
        Me.Stato.Name = "Stato"
        Me.Stato.ReadOnly = True
        Me.Stato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Stato.Visible = False
        Me.Stato.Width = 35
        '
        'Evaso
        '
        Me.Evaso.HeaderText = "Ev."
        Me.Evaso.Name = "Evaso"
        Me.Evaso.ReadOnly = True
        Me.Evaso.Visible = False
        Me.Evaso.Width = 35
        '
        'AppId
        '
        Me.AppId.HeaderText = "App"
        Me.AppId.Name = "AppId"
        Me.AppId.ReadOnly = True
        Me.AppId.Visible = False
        Me.AppId.Width = 35
        '
        'appimg
        '
        Me.appimg.Description = "appimg"
        Me.appimg.HeaderText = ""
        Me.appimg.Name = "appimg"
        Me.appimg.ReadOnly = True
        Me.appimg.Width = 34
        '
        'statoimg
        '
        Me.statoimg.Description = "statoimg"
        Me.statoimg.HeaderText = ""
        Me.statoimg.Name = "statoimg"
        Me.statoimg.ReadOnly = True
        Me.statoimg.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.statoimg.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.statoimg.Width = 34
        '
        'evasoimg
        '
        Me.evasoimg.Description = "evasoimg"
        Me.evasoimg.HeaderText = ""
        Me.evasoimg.Name = "evasoimg"
        Me.evasoimg.ReadOnly = True
        Me.evasoimg.Width = 34
        '
        'frmOrdine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1924, 606)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Ordine)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrdine"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ordine"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.GridListaOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ordine.ResumeLayout(False)
        Me.Ordine.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBoxPezzature.ResumeLayout(False)
        CType(Me.DettStorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DettOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

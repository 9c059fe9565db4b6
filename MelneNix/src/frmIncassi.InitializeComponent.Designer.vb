' frmIncassi's InitializeComponent: no file of the tree held it. Written from the controls the form's
' files declare and the way its code uses them; laid out plainly.
Partial Class frmIncassi
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIncassi))
        Dim Destra As New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleRight}
        Dim Centro As New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleCenter}
        Dim Giallo As Color = Color.FromArgb(255, 255, 192)
        Me.SuspendLayout()

        ' Pulsanti (a sinistra)
        Me.GroupBox2 = New GroupBox With {.Name = "GroupBox2", .Location = New Point(5, 3), .Size = New Size(100, 588)}
        Me.cmdCerca = New Button With {.Name = "cmdCerca", .Text = "Cerca", .Location = New Point(8, 18), .Size = New Size(84, 30), .BackColor = Giallo}
        Me.cmdNuovo = New Button With {.Name = "cmdNuovo", .Text = "Nuovo", .Location = New Point(8, 54), .Size = New Size(84, 30), .BackColor = Giallo}
        Me.cmdSalvaIncasso = New Button With {.Name = "cmdSalvaIncasso", .Text = "Salva", .Location = New Point(8, 90), .Size = New Size(84, 30), .BackColor = Giallo, .Enabled = False}
        Me.cmdSalvaIncasso.Image = CType(resources.GetObject("cmdSalvaIncasso.Image"), System.Drawing.Image)
        Me.cmdModifica = New Button With {.Name = "cmdModifica", .Text = "Modifica", .Location = New Point(8, 126), .Size = New Size(84, 30), .BackColor = Giallo, .Enabled = False}
        Me.cmdModifica.Image = CType(resources.GetObject("cmdModifica.Image"), System.Drawing.Image)
        Me.cmdElimina = New Button With {.Name = "cmdElimina", .Text = "Elimina", .Location = New Point(8, 162), .Size = New Size(84, 30), .BackColor = Giallo, .Enabled = False}
        Me.cmdPartite = New Button With {.Name = "cmdPartite", .Text = "Partite", .Location = New Point(8, 210), .Size = New Size(84, 30), .BackColor = Giallo, .Enabled = False}
        Me.cmdStampa = New Button With {.Name = "cmdStampa", .Text = "Stampa", .Location = New Point(8, 246), .Size = New Size(84, 30), .BackColor = Giallo, .Enabled = False}
        Me.cmdStampaRimessa2 = New Button With {.Name = "cmdStampaRimessa2", .Text = "Excel", .Location = New Point(8, 282), .Size = New Size(84, 30), .BackColor = Giallo, .Enabled = False}
        Me.ButtonCalcolatrice = New Button With {.Name = "ButtonCalcolatrice", .Text = "Calcol.", .Location = New Point(8, 330), .Size = New Size(84, 30), .BackColor = Giallo}
        Me.cmdChiudi = New Button With {.Name = "cmdChiudi", .Text = "Chiudi", .Location = New Point(8, 548), .Size = New Size(84, 30), .BackColor = Giallo}
        Me.GroupBox2.Controls.AddRange(New Control() {Me.cmdCerca, Me.cmdNuovo, Me.cmdSalvaIncasso, Me.cmdModifica, Me.cmdElimina, Me.cmdPartite, Me.cmdStampa, Me.cmdStampaRimessa2, Me.ButtonCalcolatrice, Me.cmdChiudi})

        ' Elenco incassi: filtri, griglia, totali
        Me.GroupBox5 = New GroupBox With {.Name = "GroupBox5", .Text = "Elenco Incassi", .Location = New Point(110, 3), .Size = New Size(1095, 588)}
        Me.GroupBox6 = New GroupBox With {.Name = "GroupBox6", .Location = New Point(8, 16), .Size = New Size(1078, 80)}
        Me.Label26 = New Label With {.Name = "Label26", .Text = "Mandante", .Location = New Point(8, 20), .AutoSize = True}
        Me.cbMandanteR = New ComboBox With {.Name = "cbMandanteR", .Location = New Point(85, 16), .Size = New Size(330, 22)}
        Me.Label25 = New Label With {.Name = "Label25", .Text = "Cliente", .Location = New Point(8, 50), .AutoSize = True}
        Me.cbClienteR = New ComboBox With {.Name = "cbClienteR", .Location = New Point(85, 46), .Size = New Size(330, 22)}
        Me.Label24 = New Label With {.Name = "Label24", .Text = "Agente", .Location = New Point(425, 20), .AutoSize = True}
        Me.cbAgenteR = New ComboBox With {.Name = "cbAgenteR", .Location = New Point(485, 16), .Size = New Size(250, 22)}
        Me.Label18 = New Label With {.Name = "Label18", .Text = "Num Inc.", .Location = New Point(425, 50), .AutoSize = True}
        Me.txtNumIncR = New TextBox With {.Name = "txtNumIncR", .Location = New Point(485, 46), .Size = New Size(70, 22), .TextAlign = HorizontalAlignment.Center}
        Me.Label23 = New Label With {.Name = "Label23", .Text = "Data Inc.", .Location = New Point(565, 50), .AutoSize = True}
        Me.TextBox2 = New TextBox With {.Name = "TextBox2", .Location = New Point(630, 46), .Size = New Size(105, 22)}
        Me.Label19 = New Label With {.Name = "Label19", .Text = "Anno Inc.", .Location = New Point(745, 20), .AutoSize = True}
        Me.ComboBox1 = New ComboBox With {.Name = "ComboBox1", .Location = New Point(815, 16), .Size = New Size(70, 22)}
        Me.PictureBox1 = New PictureBox With {.Name = "PictureBox1", .Location = New Point(900, 16), .Size = New Size(22, 20)}
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.Label21 = New Label With {.Name = "Label21", .Text = "Con allegato", .Location = New Point(926, 19), .AutoSize = True}
        Me.PictureBox2 = New PictureBox With {.Name = "PictureBox2", .Location = New Point(900, 46), .Size = New Size(22, 20)}
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.Label31 = New Label With {.Name = "Label31", .Text = "Senza allegato", .Location = New Point(926, 49), .AutoSize = True}
        Me.GroupBox6.Controls.AddRange(New Control() {Me.Label26, Me.cbMandanteR, Me.Label25, Me.cbClienteR, Me.Label24, Me.cbAgenteR, Me.Label18, Me.txtNumIncR, Me.Label23, Me.TextBox2, Me.Label19, Me.ComboBox1, Me.PictureBox1, Me.Label21, Me.PictureBox2, Me.Label31})
        Me.GridIncassi = New DataGridView With {.Name = "GridIncassi", .Location = New Point(8, 102), .Size = New Size(1078, 440), .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .MultiSelect = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersWidth = 20}
        Me.ID = New DataGridViewTextBoxColumn With {.Name = "ID", .HeaderText = "ID", .Visible = False}
        Me.numinc = New DataGridViewTextBoxColumn With {.Name = "numinc", .HeaderText = "N° Inc.", .Width = 60, .DefaultCellStyle = Centro}
        Me.Anno = New DataGridViewTextBoxColumn With {.Name = "Anno", .HeaderText = "Anno", .Width = 50, .DefaultCellStyle = Centro}
        Me.NumListino = New DataGridViewTextBoxColumn With {.Name = "NumListino", .HeaderText = "Data Inc.", .Width = 80, .DefaultCellStyle = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleCenter, .Format = "d"}}
        Me.TotInc = New DataGridViewTextBoxColumn With {.Name = "TotInc", .HeaderText = "Tot. Incasso", .Width = 90, .DefaultCellStyle = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleRight, .Format = "N2"}}
        Me.Mandante = New DataGridViewTextBoxColumn With {.Name = "Mandante", .HeaderText = "Mandante", .Width = 190}
        Me.Cliente = New DataGridViewTextBoxColumn With {.Name = "Cliente", .HeaderText = "Cliente", .Width = 190}
        Me.Agente = New DataGridViewTextBoxColumn With {.Name = "Agente", .HeaderText = "Agente", .Width = 140}
        Me.NumRim = New DataGridViewTextBoxColumn With {.Name = "NumRim", .HeaderText = "N° Rim.", .Width = 60, .DefaultCellStyle = Centro}
        Me.DataRim = New DataGridViewTextBoxColumn With {.Name = "DataRim", .HeaderText = "Data Rim.", .Width = 80, .DefaultCellStyle = Centro}
        Me.TotRim = New DataGridViewTextBoxColumn With {.Name = "TotRim", .HeaderText = "Tot. Rimessa", .Width = 90, .DefaultCellStyle = New DataGridViewCellStyle With {.Alignment = DataGridViewContentAlignment.MiddleRight, .Format = "N2"}}
        Me.linkimg = New DataGridViewTextBoxColumn With {.Name = "linkimg", .HeaderText = "File", .Visible = False}
        Me.Img = New DataGridViewImageColumn With {.Name = "Img", .HeaderText = "All.", .Width = 40}
        Me.GridIncassi.Columns.AddRange(New DataGridViewColumn() {Me.ID, Me.numinc, Me.Anno, Me.NumListino, Me.TotInc, Me.Mandante, Me.Cliente, Me.Agente, Me.NumRim, Me.DataRim, Me.TotRim, Me.linkimg, Me.Img})
        Me.Label22 = New Label With {.Name = "Label22", .Text = "Totali:", .Location = New Point(8, 556), .AutoSize = True}
        Me.Label29 = New Label With {.Name = "Label29", .Text = "Incassato", .Location = New Point(80, 556), .AutoSize = True}
        Me.Label27 = New Label With {.Name = "Label27", .Text = "0", .Location = New Point(160, 556), .AutoSize = True, .ForeColor = Color.FromArgb(255, 128, 0)}
        Me.Label30 = New Label With {.Name = "Label30", .Text = "Rimesso", .Location = New Point(300, 556), .AutoSize = True}
        Me.Label28 = New Label With {.Name = "Label28", .Text = "0", .Location = New Point(380, 556), .AutoSize = True, .ForeColor = Color.FromArgb(255, 128, 0)}
        Me.GroupBox5.Controls.AddRange(New Control() {Me.GroupBox6, Me.GridIncassi, Me.Label22, Me.Label29, Me.Label27, Me.Label30, Me.Label28})

        ' Testata dell'incasso: numero, data, mandante, cliente, agente
        Me.MandanteCliente = New GroupBox With {.Name = "MandanteCliente", .Text = "Incasso", .Location = New Point(110, 3), .Size = New Size(1095, 105)}
        Me.Label40 = New Label With {.Name = "Label40", .Text = "Numero", .Location = New Point(8, 22), .AutoSize = True}
        Me.txtNumeroInc = New TextBox With {.Name = "txtNumeroInc", .Location = New Point(85, 18), .Size = New Size(70, 22), .TextAlign = HorizontalAlignment.Center, .TabIndex = 10}
        Me.Label6 = New Label With {.Name = "Label6", .Text = "Anno", .Location = New Point(165, 22), .AutoSize = True}
        Me.txtAnnoInc = New TextBox With {.Name = "txtAnnoInc", .Location = New Point(210, 18), .Size = New Size(50, 22), .TextAlign = HorizontalAlignment.Center, .TabIndex = 11}
        Me.Label1 = New Label With {.Name = "Label1", .Text = "Data", .Location = New Point(270, 22), .AutoSize = True}
        Me.txtDataInc = New TextBox With {.Name = "txtDataInc", .Location = New Point(315, 18), .Size = New Size(90, 22), .TextAlign = HorizontalAlignment.Center, .TabIndex = 12}
        Me.Label20 = New Label With {.Name = "Label20", .Text = "IDRiga", .Location = New Point(420, 22), .AutoSize = True, .Visible = False}
        Me.txtIDRiga = New TextBox With {.Name = "txtIDRiga", .Location = New Point(475, 18), .Size = New Size(50, 22), .Visible = False}
        Me.TextBox1 = New TextBox With {.Name = "TextBox1", .Location = New Point(530, 18), .Size = New Size(50, 22), .Visible = False}
        Me.Label47 = New Label With {.Name = "Label47", .Text = "Mandante", .Location = New Point(8, 50), .AutoSize = True}
        Me.cbMandante = New ComboBox With {.Name = "cbMandante", .Location = New Point(85, 46), .Size = New Size(380, 22), .TabIndex = 0}
        Me.txtIDMan = New TextBox With {.Name = "txtIDMan", .Location = New Point(470, 46), .Size = New Size(50, 22), .ReadOnly = True, .TabStop = False}
        Me.Label46 = New Label With {.Name = "Label46", .Text = "Cliente", .Location = New Point(8, 78), .AutoSize = True}
        Me.cbCliente = New ComboBox With {.Name = "cbCliente", .Location = New Point(85, 74), .Size = New Size(380, 22), .TabIndex = 1}
        Me.txtIDCli = New TextBox With {.Name = "txtIDCli", .Location = New Point(470, 74), .Size = New Size(50, 22), .ReadOnly = True, .TabStop = False}
        Me.Label44 = New Label With {.Name = "Label44", .Text = "Agente", .Location = New Point(540, 50), .AutoSize = True}
        Me.cbAgente = New ComboBox With {.Name = "cbAgente", .Location = New Point(600, 46), .Size = New Size(300, 22), .TabIndex = 2}
        Me.txtIDAge = New TextBox With {.Name = "txtIDAge", .Location = New Point(905, 46), .Size = New Size(50, 22), .ReadOnly = True, .TabStop = False}
        Me.CheckBox2 = New CheckBox With {.Name = "CheckBox2", .Text = "Tutti gli agenti", .Location = New Point(600, 75), .AutoSize = True, .TabIndex = 3}
        Me.Button1 = New Button With {.Name = "Button1", .Text = "Partite aperte", .Location = New Point(780, 72), .Size = New Size(120, 26), .BackColor = Giallo, .TabIndex = 4}
        Me.MandanteCliente.Controls.AddRange(New Control() {Me.Label40, Me.txtNumeroInc, Me.Label6, Me.txtAnnoInc, Me.Label1, Me.txtDataInc, Me.Label20, Me.txtIDRiga, Me.TextBox1, Me.Label47, Me.cbMandante, Me.txtIDMan, Me.Label46, Me.cbCliente, Me.txtIDCli, Me.Label44, Me.cbAgente, Me.txtIDAge, Me.CheckBox2, Me.Button1})

        ' Righe dell'incasso: tipo titolo, data, numero, descrizione, importo, allegato
        Me.GroupBox3 = New GroupBox With {.Name = "GroupBox3", .Text = "Titoli", .Location = New Point(110, 110), .Size = New Size(1095, 190)}
        Me.Label5 = New Label With {.Name = "Label5", .Text = "Tipo", .Location = New Point(8, 21), .AutoSize = True}
        Me.cbTipoT = New ComboBox With {.Name = "cbTipoT", .Location = New Point(50, 18), .Size = New Size(130, 22), .TabIndex = 0}
        Me.cbTipoT.Items.AddRange(New Object() {"A - Assegno", "C - Contanti", "T - Altro", "R - Altro"})
        Me.Label3 = New Label With {.Name = "Label3", .Text = "Data", .Location = New Point(190, 21), .AutoSize = True}
        Me.txtScadenzaT = New DateTimePicker With {.Name = "txtScadenzaT", .Format = DateTimePickerFormat.Short, .Location = New Point(230, 18), .Size = New Size(105, 22), .TabIndex = 1}
        Me.Label4 = New Label With {.Name = "Label4", .Text = "N°", .Location = New Point(345, 21), .AutoSize = True}
        Me.txtNumeroT = New TextBox With {.Name = "txtNumeroT", .Location = New Point(375, 18), .Size = New Size(110, 22), .TabIndex = 2}
        Me.Label7 = New Label With {.Name = "Label7", .Text = "Descrizione", .Location = New Point(495, 21), .AutoSize = True}
        Me.txtDescrizioneT = New TextBox With {.Name = "txtDescrizioneT", .Location = New Point(580, 18), .Size = New Size(405, 22), .TabIndex = 3}
        Me.Button3 = New Button With {.Name = "Button3", .Text = "Velinatura", .Location = New Point(995, 16), .Size = New Size(90, 26), .BackColor = Giallo, .Visible = False}
        Me.Label2 = New Label With {.Name = "Label2", .Text = "Importo", .Location = New Point(8, 49), .AutoSize = True}
        Me.txtImportoT = New TextBox With {.Name = "txtImportoT", .Location = New Point(70, 46), .Size = New Size(110, 22), .TextAlign = HorizontalAlignment.Right, .TabIndex = 4}
        Me.Label17 = New Label With {.Name = "Label17", .Text = "Allegato", .Location = New Point(190, 49), .AutoSize = True}
        Me.txtFile = New TextBox With {.Name = "txtFile", .Location = New Point(255, 46), .Size = New Size(500, 22), .TabIndex = 5}
        Me.Button2 = New Button With {.Name = "Button2", .Text = "...", .Location = New Point(760, 45), .Size = New Size(30, 24), .TabIndex = 6}
        Me.cmdIns = New Button With {.Name = "cmdIns", .Text = "Inserisci", .Location = New Point(800, 44), .Size = New Size(90, 26), .BackColor = Giallo, .TabIndex = 7}
        Me.cmdModificaRiga = New Button With {.Name = "cmdModificaRiga", .Text = "Modifica", .Location = New Point(895, 44), .Size = New Size(90, 26), .BackColor = Giallo, .Visible = False}
        Me.cmdEliminaRiga = New Button With {.Name = "cmdEliminaRiga", .Text = "Elimina", .Location = New Point(995, 44), .Size = New Size(90, 26), .BackColor = Giallo, .Visible = False}
        Me.DettIncasso = New DataGridView With {.Name = "DettIncasso", .Location = New Point(8, 76), .Size = New Size(1078, 90), .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .MultiSelect = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersWidth = 20}
        Me.DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn1", .HeaderText = "ID", .Visible = False}
        Me.DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn2", .HeaderText = "Tipo", .Width = 45, .DefaultCellStyle = Centro}
        Me.DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn3", .HeaderText = "Descrizione Incasso", .Width = 400}
        Me.Importo = New DataGridViewTextBoxColumn With {.Name = "Importo", .HeaderText = "Importo", .Width = 100, .DefaultCellStyle = Destra}
        Me.DataScadenza = New DataGridViewTextBoxColumn With {.Name = "DataScadenza", .HeaderText = "Data", .Width = 90, .DefaultCellStyle = Centro}
        Me.NumAssegno = New DataGridViewTextBoxColumn With {.Name = "NumAssegno", .HeaderText = "Numero", .Width = 140}
        Me.Allegato = New DataGridViewLinkColumn With {.Name = "Allegato", .HeaderText = "Allegato", .Width = 250}
        Me.DettIncasso.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.Importo, Me.DataScadenza, Me.NumAssegno, Me.Allegato})
        Me.Label8 = New Label With {.Name = "Label8", .Text = "Righe incasso", .Location = New Point(8, 170), .AutoSize = True}
        Me.Label9 = New Label With {.Name = "Label9", .Text = "#", .Location = New Point(120, 170), .AutoSize = True}
        Me.GroupBox3.Controls.AddRange(New Control() {Me.Label5, Me.cbTipoT, Me.Label3, Me.txtScadenzaT, Me.Label4, Me.txtNumeroT, Me.Label7, Me.txtDescrizioneT, Me.Button3, Me.Label2, Me.txtImportoT, Me.Label17, Me.txtFile, Me.Button2, Me.cmdIns, Me.cmdModificaRiga, Me.cmdEliminaRiga, Me.DettIncasso, Me.Label8, Me.Label9})

        ' Partite aperte da saldare (colonna 12 "Sel")
        Me.GroupBox1 = New GroupBox With {.Name = "GroupBox1", .Text = "Partite aperte", .Location = New Point(110, 302), .Size = New Size(700, 290)}
        Me.GridPartite = New DataGridView With {.Name = "GridPartite", .Location = New Point(8, 20), .Size = New Size(684, 230), .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .MultiSelect = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersWidth = 20}
        Me.DataGridViewTextBoxColumn15 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn15", .HeaderText = "ID", .Visible = False}
        Me.Tipo = New DataGridViewTextBoxColumn With {.Name = "Tipo", .HeaderText = "T", .Width = 30, .DefaultCellStyle = Centro}
        Me.numdoc = New DataGridViewTextBoxColumn With {.Name = "numdoc", .HeaderText = "N° Doc", .Width = 90}
        Me.DataDoc = New DataGridViewTextBoxColumn With {.Name = "DataDoc", .HeaderText = "Data Doc", .Width = 75, .DefaultCellStyle = Centro}
        Me.Column1 = New DataGridViewTextBoxColumn With {.Name = "Column1", .HeaderText = "Scadenza", .Width = 75, .DefaultCellStyle = Centro}
        Me.ImportoDoc = New DataGridViewTextBoxColumn With {.Name = "ImportoDoc", .HeaderText = "Importo", .Width = 80, .DefaultCellStyle = Destra}
        Me.Acconto = New DataGridViewTextBoxColumn With {.Name = "Acconto", .HeaderText = "Acconto", .Width = 80, .DefaultCellStyle = Destra}
        Me.Desc = New DataGridViewTextBoxColumn With {.Name = "Desc", .HeaderText = "A/S", .Width = 35, .DefaultCellStyle = Centro}
        Me.Residuo = New DataGridViewTextBoxColumn With {.Name = "Residuo", .HeaderText = "Residuo", .Width = 80, .DefaultCellStyle = Destra}
        Me.Column2 = New DataGridViewTextBoxColumn With {.Name = "Column2", .HeaderText = "Prov. Az.", .Width = 65, .DefaultCellStyle = Destra}
        Me.Column3 = New DataGridViewTextBoxColumn With {.Name = "Column3", .HeaderText = "Prov. Ag.", .Width = 65, .DefaultCellStyle = Destra}
        Me.Column4 = New DataGridViewTextBoxColumn With {.Name = "Column4", .HeaderText = "Prov. Su.", .Width = 65, .DefaultCellStyle = Destra}
        Me.Sel = New DataGridViewCheckBoxColumn With {.Name = "Sel", .HeaderText = "Sel", .Width = 35}
        Me.IDRigaPartite = New DataGridViewTextBoxColumn With {.Name = "IDRigaPartite", .HeaderText = "IDRigaPartite", .Visible = False}
        Me.GridPartite.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.Tipo, Me.numdoc, Me.DataDoc, Me.Column1, Me.ImportoDoc, Me.Acconto, Me.Desc, Me.Residuo, Me.Column2, Me.Column3, Me.Column4, Me.Sel, Me.IDRigaPartite})
        ' Griglia di appoggio (righe di partite lette da CaricaListaPartiteAperte, allegati aggiunti)
        Me.DataGridView1 = New DataGridView With {.Name = "DataGridView1", .Location = New Point(8, 20), .Size = New Size(684, 230), .AllowUserToAddRows = False, .Visible = False}
        Me.DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn4", .HeaderText = "ID"}
        Me.DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn5", .HeaderText = "Tipo"}
        Me.DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn6", .HeaderText = "N° Doc"}
        Me.DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn7", .HeaderText = "Data Doc"}
        Me.DataGridViewTextBoxColumn9 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn9", .HeaderText = "Importo"}
        Me.DataGridViewTextBoxColumn10 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn10", .HeaderText = "Spese"}
        Me.DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn11", .HeaderText = "Acconti"}
        Me.DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn With {.Name = "DataGridViewTextBoxColumn12", .HeaderText = "Attivo"}
        Me.DataGridView1.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        Me.NB = New Label With {.Name = "NB", .Text = "#", .Location = New Point(8, 260), .AutoSize = True}
        Me.lblCaric = New Label With {.Name = "lblCaric", .Text = "Caricamento in corso...", .Location = New Point(110, 260), .AutoSize = True, .ForeColor = Color.Red, .Visible = False}
        Me.CheckBox1 = New CheckBox With {.Name = "CheckBox1", .Text = "Seleziona tutte", .Location = New Point(330, 258), .AutoSize = True}
        Me.cmdRielabora = New Button With {.Name = "cmdRielabora", .Text = "Rielabora", .Location = New Point(590, 254), .Size = New Size(100, 28), .BackColor = Giallo}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.GridPartite, Me.DataGridView1, Me.NB, Me.lblCaric, Me.CheckBox1, Me.cmdRielabora})

        ' Totali dell'incasso e conferma della ripartizione
        Me.Panel1 = New Panel With {.Name = "Panel1", .Location = New Point(815, 302), .Size = New Size(390, 134), .BorderStyle = BorderStyle.FixedSingle, .Visible = False}
        Me.Panel2 = New Panel With {.Name = "Panel2", .Location = New Point(3, 3), .Size = New Size(382, 24)}
        Me.Label12 = New Label With {.Name = "Label12", .Text = "Totale Incasso", .Location = New Point(3, 5), .AutoSize = True}
        Me.lblTotaleIncasso = New TextBox With {.Name = "lblTotaleIncasso", .Text = "0", .Location = New Point(250, 1), .Size = New Size(125, 22), .ReadOnly = True, .TabStop = False, .TextAlign = HorizontalAlignment.Right}
        Me.Panel2.Controls.AddRange(New Control() {Me.Label12, Me.lblTotaleIncasso})
        Me.Panel3 = New Panel With {.Name = "Panel3", .Location = New Point(3, 29), .Size = New Size(382, 24)}
        Me.Label15 = New Label With {.Name = "Label15", .Text = "Totale Partite", .Location = New Point(3, 5), .AutoSize = True}
        Me.lblTotalePartite = New TextBox With {.Name = "lblTotalePartite", .Text = "0", .Location = New Point(250, 1), .Size = New Size(125, 22), .ReadOnly = True, .TabStop = False, .TextAlign = HorizontalAlignment.Right}
        Me.Panel3.Controls.AddRange(New Control() {Me.Label15, Me.lblTotalePartite})
        Me.Panel4 = New Panel With {.Name = "Panel4", .Location = New Point(3, 55), .Size = New Size(382, 24)}
        Me.Label16 = New Label With {.Name = "Label16", .Text = "Residuo Partite", .Location = New Point(3, 5), .AutoSize = True}
        Me.lblResiduoPartite = New TextBox With {.Name = "lblResiduoPartite", .Text = "0", .Location = New Point(250, 1), .Size = New Size(125, 22), .ReadOnly = True, .TabStop = False, .TextAlign = HorizontalAlignment.Right}
        Me.Panel4.Controls.AddRange(New Control() {Me.Label16, Me.lblResiduoPartite})
        Me.Label10 = New Label With {.Name = "Label10", .Text = "Da assegnare", .Location = New Point(6, 86), .AutoSize = True}
        Me.lblImportoAggiornato = New TextBox With {.Name = "lblImportoAggiornato", .Text = "0", .Location = New Point(253, 82), .Size = New Size(125, 22), .ReadOnly = True, .TabStop = False, .TextAlign = HorizontalAlignment.Right}
        Me.cmdOK = New Button With {.Name = "cmdOK", .Text = "OK", .Location = New Point(253, 106), .Size = New Size(125, 24), .BackColor = Color.GreenYellow}
        Me.Panel1.Controls.AddRange(New Control() {Me.Panel2, Me.Panel3, Me.Panel4, Me.Label10, Me.lblImportoAggiornato, Me.cmdOK})

        ' Provvigioni del documento selezionato
        Me.GroupBox7 = New GroupBox With {.Name = "GroupBox7", .Text = "Provvigioni documento", .Location = New Point(815, 438), .Size = New Size(390, 154), .Visible = False}
        Me.Label13 = New Label With {.Name = "Label13", .Text = "Imp.Doc.", .Location = New Point(6, 21), .AutoSize = True}
        Me.txtImportoDoc = New TextBox With {.Name = "txtImportoDoc", .Location = New Point(58, 18), .Size = New Size(68, 22), .TextAlign = HorizontalAlignment.Right}
        Me.Label14 = New Label With {.Name = "Label14", .Text = "Incasso", .Location = New Point(131, 21), .AutoSize = True}
        Me.txtImportoIncasso = New TextBox With {.Name = "txtImportoIncasso", .Location = New Point(183, 18), .Size = New Size(68, 22), .TextAlign = HorizontalAlignment.Right}
        Me.Label11 = New Label With {.Name = "Label11", .Text = "Impon.", .Location = New Point(256, 21), .AutoSize = True}
        Me.txtImponibilePDoc = New TextBox With {.Name = "txtImponibilePDoc", .Location = New Point(308, 18), .Size = New Size(68, 22), .TextAlign = HorizontalAlignment.Right}
        Me.Label36 = New Label With {.Name = "Label36", .Text = "% Az.", .Location = New Point(6, 47), .AutoSize = True}
        Me.TextBox3 = New TextBox With {.Name = "TextBox3", .Location = New Point(58, 44), .Size = New Size(68, 22), .TextAlign = HorizontalAlignment.Right}
        Me.Label37 = New Label With {.Name = "Label37", .Text = "% Ag.", .Location = New Point(131, 47), .AutoSize = True}
        Me.TextBox4 = New TextBox With {.Name = "TextBox4", .Location = New Point(183, 44), .Size = New Size(68, 22), .TextAlign = HorizontalAlignment.Right}
        Me.Label38 = New Label With {.Name = "Label38", .Text = "% Su.", .Location = New Point(256, 47), .AutoSize = True}
        Me.TextBox5 = New TextBox With {.Name = "TextBox5", .Location = New Point(308, 44), .Size = New Size(68, 22), .TextAlign = HorizontalAlignment.Right}
        Me.Label39 = New Label With {.Name = "Label39", .Text = "Imp.Az.", .Location = New Point(6, 73), .AutoSize = True}
        Me.txtImpAz = New TextBox With {.Name = "txtImpAz", .Location = New Point(58, 70), .Size = New Size(68, 22), .TextAlign = HorizontalAlignment.Right}
        Me.Label41 = New Label With {.Name = "Label41", .Text = "Imp.Ag.", .Location = New Point(131, 73), .AutoSize = True}
        Me.txtImpAg = New TextBox With {.Name = "txtImpAg", .Location = New Point(183, 70), .Size = New Size(68, 22), .TextAlign = HorizontalAlignment.Right}
        Me.Label42 = New Label With {.Name = "Label42", .Text = "Imp.Su.", .Location = New Point(256, 73), .AutoSize = True}
        Me.txtImpSu = New TextBox With {.Name = "txtImpSu", .Location = New Point(308, 70), .Size = New Size(68, 22), .TextAlign = HorizontalAlignment.Right}
        Me.GroupBox4 = New GroupBox With {.Name = "GroupBox4", .Text = "Importi sulla partita (Az. / Ag. / Su.)", .Location = New Point(6, 96), .Size = New Size(378, 52)}
        Me.txtImpAzG = New TextBox With {.Name = "txtImpAzG", .Location = New Point(6, 20), .Size = New Size(72, 22), .TextAlign = HorizontalAlignment.Right}
        Me.txtImpAgG = New TextBox With {.Name = "txtImpAgG", .Location = New Point(84, 20), .Size = New Size(72, 22), .TextAlign = HorizontalAlignment.Right}
        Me.txtImpSuG = New TextBox With {.Name = "txtImpSuG", .Location = New Point(162, 20), .Size = New Size(72, 22), .TextAlign = HorizontalAlignment.Right}
        Me.cmdConferma = New Button With {.Name = "cmdConferma", .Text = "Conferma", .Location = New Point(245, 18), .Size = New Size(125, 26), .BackColor = Giallo}
        Me.GroupBox4.Controls.AddRange(New Control() {Me.txtImpAzG, Me.txtImpAgG, Me.txtImpSuG, Me.cmdConferma})
        Me.GroupBox7.Controls.AddRange(New Control() {Me.Label13, Me.txtImportoDoc, Me.Label14, Me.txtImportoIncasso, Me.Label11, Me.txtImponibilePDoc, Me.Label36, Me.TextBox3, Me.Label37, Me.TextBox4, Me.Label38, Me.TextBox5, Me.Label39, Me.txtImpAz, Me.Label41, Me.txtImpAg, Me.Label42, Me.txtImpSu, Me.GroupBox4})

        Me.OpenFileDialog1 = New OpenFileDialog With {.FileName = ""}

        ' frmIncassi: the list (GroupBox5) lies over the entry groups and hides them while shown
        Me.AutoScaleMode = AutoScaleMode.None
        Me.ClientSize = New Size(1210, 596)
        Me.Controls.AddRange(New Control() {Me.GroupBox5, Me.GroupBox2, Me.MandanteCliente, Me.GroupBox3, Me.GroupBox1, Me.Panel1, Me.GroupBox7})
        Me.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.Name = "frmIncassi"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Gestione Incassi"
        Me.ResumeLayout(False)
    End Sub

End Class

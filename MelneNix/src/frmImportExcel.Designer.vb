<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportExcel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportExcel))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbMandante = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtIDMan = New System.Windows.Forms.TextBox()
        Me.BtnChiudi = New System.Windows.Forms.Button()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.lblCaric = New System.Windows.Forms.Label()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ListBoxTabelle = New System.Windows.Forms.ListBox()
        Me.ComboCodice = New System.Windows.Forms.ComboBox()
        Me.ComboDes = New System.Windows.Forms.ComboBox()
        Me.ComboCart = New System.Windows.Forms.ComboBox()
        Me.ComboPrezzo = New System.Windows.Forms.ComboBox()
        Me.ComboFam = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboUnità = New System.Windows.Forms.ComboBox()
        Me.lblColonne = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPercIva = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboPrezzo1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Ch1 = New System.Windows.Forms.RadioButton()
        Me.Ch2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbCliente = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtIDCli = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbMandante)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.txtIDMan)
        Me.GroupBox1.Location = New System.Drawing.Point(118, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(665, 45)
        Me.GroupBox1.TabIndex = 265
        Me.GroupBox1.TabStop = False
        '
        'cbMandante
        '
        Me.cbMandante.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbMandante.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbMandante.BackColor = System.Drawing.SystemColors.Window
        Me.cbMandante.FormattingEnabled = True
        Me.cbMandante.ItemHeight = 17
        Me.cbMandante.Location = New System.Drawing.Point(95, 16)
        Me.cbMandante.Name = "cbMandante"
        Me.cbMandante.Size = New System.Drawing.Size(511, 25)
        Me.cbMandante.TabIndex = 0
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(16, 19)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(90, 17)
        Me.Label47.TabIndex = 173
        Me.Label47.Text = "Mandante *"
        '
        'txtIDMan
        '
        Me.txtIDMan.Enabled = False
        Me.txtIDMan.Location = New System.Drawing.Point(607, 16)
        Me.txtIDMan.MaxLength = 2
        Me.txtIDMan.Name = "txtIDMan"
        Me.txtIDMan.Size = New System.Drawing.Size(45, 24)
        Me.txtIDMan.TabIndex = 172
        Me.txtIDMan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnChiudi
        '
        Me.BtnChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnChiudi.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChiudi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnChiudi.Image = CType(resources.GetObject("BtnChiudi.Image"), System.Drawing.Image)
        Me.BtnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnChiudi.Location = New System.Drawing.Point(6, 359)
        Me.BtnChiudi.Name = "BtnChiudi"
        Me.BtnChiudi.Size = New System.Drawing.Size(84, 45)
        Me.BtnChiudi.TabIndex = 264
        Me.BtnChiudi.Text = "Chiudi"
        Me.BtnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnChiudi.UseVisualStyleBackColor = False
        '
        'txtFile
        '
        Me.txtFile.Enabled = False
        Me.txtFile.Location = New System.Drawing.Point(226, 175)
        Me.txtFile.MaxLength = 2
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(561, 24)
        Me.txtFile.TabIndex = 262
        Me.txtFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(118, 171)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(102, 30)
        Me.Button2.TabIndex = 256
        Me.Button2.Text = "Scelta file"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(248, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 17)
        Me.Label2.TabIndex = 260
        Me.Label2.Text = "0"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(194, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 17)
        Me.Label1.TabIndex = 259
        Me.Label1.Text = "0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB1
        '
        Me.PB1.Location = New System.Drawing.Point(8, 20)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(269, 26)
        Me.PB1.TabIndex = 258
        '
        'lblCaric
        '
        Me.lblCaric.AutoSize = True
        Me.lblCaric.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric.Location = New System.Drawing.Point(3, -2)
        Me.lblCaric.Name = "lblCaric"
        Me.lblCaric.Size = New System.Drawing.Size(207, 17)
        Me.lblCaric.TabIndex = 257
        Me.lblCaric.Text = "Caricamento dati in corso ..."
        Me.lblCaric.Visible = False
        '
        'BtnOK
        '
        Me.BtnOK.Image = CType(resources.GetObject("BtnOK.Image"), System.Drawing.Image)
        Me.BtnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOK.Location = New System.Drawing.Point(5, 307)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(84, 45)
        Me.BtnOK.TabIndex = 255
        Me.BtnOK.Text = "Avvia"
        Me.BtnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ListBoxTabelle
        '
        Me.ListBoxTabelle.FormattingEnabled = True
        Me.ListBoxTabelle.ItemHeight = 17
        Me.ListBoxTabelle.Location = New System.Drawing.Point(129, 238)
        Me.ListBoxTabelle.Name = "ListBoxTabelle"
        Me.ListBoxTabelle.Size = New System.Drawing.Size(271, 106)
        Me.ListBoxTabelle.TabIndex = 266
        '
        'ComboCodice
        '
        Me.ComboCodice.FormattingEnabled = True
        Me.ComboCodice.Location = New System.Drawing.Point(558, 227)
        Me.ComboCodice.Name = "ComboCodice"
        Me.ComboCodice.Size = New System.Drawing.Size(231, 25)
        Me.ComboCodice.TabIndex = 267
        '
        'ComboDes
        '
        Me.ComboDes.FormattingEnabled = True
        Me.ComboDes.Location = New System.Drawing.Point(558, 253)
        Me.ComboDes.Name = "ComboDes"
        Me.ComboDes.Size = New System.Drawing.Size(231, 25)
        Me.ComboDes.TabIndex = 268
        '
        'ComboCart
        '
        Me.ComboCart.FormattingEnabled = True
        Me.ComboCart.Location = New System.Drawing.Point(558, 305)
        Me.ComboCart.Name = "ComboCart"
        Me.ComboCart.Size = New System.Drawing.Size(231, 25)
        Me.ComboCart.TabIndex = 269
        '
        'ComboPrezzo
        '
        Me.ComboPrezzo.FormattingEnabled = True
        Me.ComboPrezzo.Location = New System.Drawing.Point(558, 331)
        Me.ComboPrezzo.Name = "ComboPrezzo"
        Me.ComboPrezzo.Size = New System.Drawing.Size(231, 25)
        Me.ComboPrezzo.TabIndex = 270
        '
        'ComboFam
        '
        Me.ComboFam.FormattingEnabled = True
        Me.ComboFam.Location = New System.Drawing.Point(558, 383)
        Me.ComboFam.Name = "ComboFam"
        Me.ComboFam.Size = New System.Drawing.Size(231, 25)
        Me.ComboFam.TabIndex = 271
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(416, 227)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 21)
        Me.Label4.TabIndex = 272
        Me.Label4.Text = "Codice *"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(416, 253)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 21)
        Me.Label5.TabIndex = 273
        Me.Label5.Text = "Descrizione *"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(416, 305)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 21)
        Me.Label6.TabIndex = 274
        Me.Label6.Text = "Confezione"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(416, 331)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 21)
        Me.Label7.TabIndex = 275
        Me.Label7.Text = "Prezzo Listino 1*"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(416, 383)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 21)
        Me.Label8.TabIndex = 276
        Me.Label8.Text = "Famiglia"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(416, 279)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 21)
        Me.Label9.TabIndex = 278
        Me.Label9.Text = "Unità"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboUnità
        '
        Me.ComboUnità.FormattingEnabled = True
        Me.ComboUnità.Location = New System.Drawing.Point(558, 279)
        Me.ComboUnità.Name = "ComboUnità"
        Me.ComboUnità.Size = New System.Drawing.Size(231, 25)
        Me.ComboUnità.TabIndex = 277
        '
        'lblColonne
        '
        Me.lblColonne.BackColor = System.Drawing.SystemColors.Control
        Me.lblColonne.Location = New System.Drawing.Point(123, 345)
        Me.lblColonne.Name = "lblColonne"
        Me.lblColonne.Size = New System.Drawing.Size(277, 23)
        Me.lblColonne.TabIndex = 279
        Me.lblColonne.Text = "Colonne: 0"
        Me.lblColonne.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Location = New System.Drawing.Point(122, 210)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(274, 21)
        Me.Label10.TabIndex = 280
        Me.Label10.Text = "Tabelle "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(416, 409)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(125, 21)
        Me.Label11.TabIndex = 282
        Me.Label11.Text = "% IVA *"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPercIva
        '
        Me.txtPercIva.Location = New System.Drawing.Point(558, 409)
        Me.txtPercIva.Name = "txtPercIva"
        Me.txtPercIva.Size = New System.Drawing.Size(34, 24)
        Me.txtPercIva.TabIndex = 283
        Me.txtPercIva.Text = "22"
        Me.txtPercIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(416, 357)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(125, 21)
        Me.Label12.TabIndex = 284
        Me.Label12.Text = "Prezzo Listino 2"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboPrezzo1
        '
        Me.ComboPrezzo1.FormattingEnabled = True
        Me.ComboPrezzo1.Location = New System.Drawing.Point(558, 357)
        Me.ComboPrezzo1.Name = "ComboPrezzo1"
        Me.ComboPrezzo1.Size = New System.Drawing.Size(231, 25)
        Me.ComboPrezzo1.TabIndex = 285
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(593, 131)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(249, 21)
        Me.CheckBox2.TabIndex = 286
        Me.CheckBox2.Text = "Non considerare la CF in ordine"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Ch1
        '
        Me.Ch1.AutoSize = True
        Me.Ch1.Location = New System.Drawing.Point(387, 130)
        Me.Ch1.Name = "Ch1"
        Me.Ch1.Size = New System.Drawing.Size(217, 21)
        Me.Ch1.TabIndex = 288
        Me.Ch1.Text = "Elimina il listino precedente"
        Me.Ch1.UseVisualStyleBackColor = True
        '
        'Ch2
        '
        Me.Ch2.AutoSize = True
        Me.Ch2.Checked = True
        Me.Ch2.Location = New System.Drawing.Point(137, 130)
        Me.Ch2.Name = "Ch2"
        Me.Ch2.Size = New System.Drawing.Size(268, 21)
        Me.Ch2.TabIndex = 289
        Me.Ch2.TabStop = True
        Me.Ch2.Text = "Aggiorna prezzi listino precedente"
        Me.Ch2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblCaric)
        Me.GroupBox3.Controls.Add(Me.PB1)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(118, 373)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(292, 60)
        Me.GroupBox3.TabIndex = 290
        Me.GroupBox3.TabStop = False
        '
        'btnAnnulla
        '
        Me.btnAnnulla.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAnnulla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAnnulla.Image = CType(resources.GetObject("btnAnnulla.Image"), System.Drawing.Image)
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(5, 311)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(84, 45)
        Me.btnAnnulla.TabIndex = 291
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        Me.btnAnnulla.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbCliente)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtIDCli)
        Me.GroupBox2.Location = New System.Drawing.Point(118, 63)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(665, 49)
        Me.GroupBox2.TabIndex = 292
        Me.GroupBox2.TabStop = False
        '
        'cbCliente
        '
        Me.cbCliente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbCliente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCliente.BackColor = System.Drawing.SystemColors.Window
        Me.cbCliente.FormattingEnabled = True
        Me.cbCliente.ItemHeight = 17
        Me.cbCliente.Location = New System.Drawing.Point(95, 16)
        Me.cbCliente.Name = "cbCliente"
        Me.cbCliente.Size = New System.Drawing.Size(511, 25)
        Me.cbCliente.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 17)
        Me.Label13.TabIndex = 173
        Me.Label13.Text = "Cliente"
        '
        'txtIDCli
        '
        Me.txtIDCli.Enabled = False
        Me.txtIDCli.Location = New System.Drawing.Point(607, 16)
        Me.txtIDCli.MaxLength = 2
        Me.txtIDCli.Name = "txtIDCli"
        Me.txtIDCli.Size = New System.Drawing.Size(45, 24)
        Me.txtIDCli.TabIndex = 172
        Me.txtIDCli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.BtnChiudi)
        Me.GroupBox9.Controls.Add(Me.BtnOK)
        Me.GroupBox9.Controls.Add(Me.btnAnnulla)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(100, 421)
        Me.GroupBox9.TabIndex = 293
        Me.GroupBox9.TabStop = False
        '
        'frmImportExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 452)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Ch2)
        Me.Controls.Add(Me.Ch1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.ComboPrezzo1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtPercIva)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblColonne)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ComboUnità)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboFam)
        Me.Controls.Add(Me.ComboPrezzo)
        Me.Controls.Add(Me.ComboCart)
        Me.Controls.Add(Me.ComboDes)
        Me.Controls.Add(Me.ComboCodice)
        Me.Controls.Add(Me.ListBoxTabelle)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.Button2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportExcel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importazione Listini Excel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    Friend WithEvents BtnChiudi As System.Windows.Forms.Button
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblCaric As System.Windows.Forms.Label
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ListBoxTabelle As System.Windows.Forms.ListBox
    Friend WithEvents ComboCodice As System.Windows.Forms.ComboBox
    Friend WithEvents ComboDes As System.Windows.Forms.ComboBox
    Friend WithEvents ComboCart As System.Windows.Forms.ComboBox
    Friend WithEvents ComboPrezzo As System.Windows.Forms.ComboBox
    Friend WithEvents ComboFam As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboUnità As System.Windows.Forms.ComboBox
    Friend WithEvents lblColonne As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPercIva As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboPrezzo1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Ch1 As System.Windows.Forms.RadioButton
    Friend WithEvents Ch2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
End Class

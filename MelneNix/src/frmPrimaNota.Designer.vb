<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrimaNota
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.cmdNuovo = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.MandanteCliente = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtData = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbVoce = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbFornitore = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbProprieta = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEntrate = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtUscite = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DateDal = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DateAl = New System.Windows.Forms.DateTimePicker()
        Me.GridPrimaNota = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Voce = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proprieta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Entrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Uscite = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblTotali = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.MandanteCliente.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridPrimaNota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.cmdElimina)
        Me.GroupBox2.Controls.Add(Me.cmdModifica)
        Me.GroupBox2.Controls.Add(Me.cmdNuovo)
        Me.GroupBox2.Controls.Add(Me.cmdSalva)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 500)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        '
        'cmdCerca
        '
        Me.cmdCerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCerca.Location = New System.Drawing.Point(12, 22)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(84, 30)
        Me.cmdCerca.TabIndex = 21
        Me.cmdCerca.Text = "Trova"
        Me.cmdCerca.UseVisualStyleBackColor = False
        '
        'cmdElimina
        '
        Me.cmdElimina.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdElimina.Enabled = False
        Me.cmdElimina.Location = New System.Drawing.Point(12, 58)
        Me.cmdElimina.Name = "cmdElimina"
        Me.cmdElimina.Size = New System.Drawing.Size(84, 30)
        Me.cmdElimina.TabIndex = 22
        Me.cmdElimina.Text = "Elimina"
        Me.cmdElimina.UseVisualStyleBackColor = False
        '
        'cmdModifica
        '
        Me.cmdModifica.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdModifica.Enabled = False
        Me.cmdModifica.Location = New System.Drawing.Point(12, 94)
        Me.cmdModifica.Name = "cmdModifica"
        Me.cmdModifica.Size = New System.Drawing.Size(84, 30)
        Me.cmdModifica.TabIndex = 23
        Me.cmdModifica.Text = "Modifica"
        Me.cmdModifica.UseVisualStyleBackColor = False
        '
        'cmdNuovo
        '
        Me.cmdNuovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuovo.Location = New System.Drawing.Point(12, 346)
        Me.cmdNuovo.Name = "cmdNuovo"
        Me.cmdNuovo.Size = New System.Drawing.Size(84, 30)
        Me.cmdNuovo.TabIndex = 24
        Me.cmdNuovo.Text = "Nuovo"
        Me.cmdNuovo.UseVisualStyleBackColor = False
        '
        'cmdSalva
        '
        Me.cmdSalva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSalva.Enabled = False
        Me.cmdSalva.Location = New System.Drawing.Point(12, 382)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(84, 30)
        Me.cmdSalva.TabIndex = 9
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.Location = New System.Drawing.Point(12, 460)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 25
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'MandanteCliente
        '
        Me.MandanteCliente.Controls.Add(Me.Label1)
        Me.MandanteCliente.Controls.Add(Me.txtData)
        Me.MandanteCliente.Controls.Add(Me.Label2)
        Me.MandanteCliente.Controls.Add(Me.txtDescrizione)
        Me.MandanteCliente.Controls.Add(Me.txtID)
        Me.MandanteCliente.Controls.Add(Me.Label3)
        Me.MandanteCliente.Controls.Add(Me.cbVoce)
        Me.MandanteCliente.Controls.Add(Me.Label4)
        Me.MandanteCliente.Controls.Add(Me.cbFornitore)
        Me.MandanteCliente.Controls.Add(Me.Label5)
        Me.MandanteCliente.Controls.Add(Me.cbProprieta)
        Me.MandanteCliente.Controls.Add(Me.Label6)
        Me.MandanteCliente.Controls.Add(Me.txtEntrate)
        Me.MandanteCliente.Controls.Add(Me.Label7)
        Me.MandanteCliente.Controls.Add(Me.txtUscite)
        Me.MandanteCliente.Location = New System.Drawing.Point(113, 3)
        Me.MandanteCliente.Name = "MandanteCliente"
        Me.MandanteCliente.Size = New System.Drawing.Size(760, 110)
        Me.MandanteCliente.TabIndex = 0
        Me.MandanteCliente.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Data"
        '
        'txtData
        '
        Me.txtData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtData.Location = New System.Drawing.Point(6, 30)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(100, 21)
        Me.txtData.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(112, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Descrizione"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Location = New System.Drawing.Point(112, 30)
        Me.txtDescrizione.MaxLength = 200
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(580, 21)
        Me.txtDescrizione.TabIndex = 2
        '
        'txtID
        '
        Me.txtID.Enabled = False
        Me.txtID.Location = New System.Drawing.Point(698, 30)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(52, 21)
        Me.txtID.TabIndex = 190
        Me.txtID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Voce di bilancio"
        '
        'cbVoce
        '
        Me.cbVoce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVoce.Location = New System.Drawing.Point(6, 74)
        Me.cbVoce.Name = "cbVoce"
        Me.cbVoce.Size = New System.Drawing.Size(200, 21)
        Me.cbVoce.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(212, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Fornitore"
        '
        'cbFornitore
        '
        Me.cbFornitore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFornitore.Location = New System.Drawing.Point(212, 74)
        Me.cbFornitore.Name = "cbFornitore"
        Me.cbFornitore.Size = New System.Drawing.Size(200, 21)
        Me.cbFornitore.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(418, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Proprietà"
        '
        'cbProprieta
        '
        Me.cbProprieta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProprieta.Location = New System.Drawing.Point(418, 74)
        Me.cbProprieta.Name = "cbProprieta"
        Me.cbProprieta.Size = New System.Drawing.Size(150, 21)
        Me.cbProprieta.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(574, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Entrate"
        '
        'txtEntrate
        '
        Me.txtEntrate.Location = New System.Drawing.Point(574, 74)
        Me.txtEntrate.Name = "txtEntrate"
        Me.txtEntrate.Size = New System.Drawing.Size(85, 21)
        Me.txtEntrate.TabIndex = 6
        Me.txtEntrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(665, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Uscite"
        '
        'txtUscite
        '
        Me.txtUscite.Location = New System.Drawing.Point(665, 74)
        Me.txtUscite.Name = "txtUscite"
        Me.txtUscite.Size = New System.Drawing.Size(85, 21)
        Me.txtUscite.TabIndex = 7
        Me.txtUscite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.DateDal)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.DateAl)
        Me.GroupBox1.Controls.Add(Me.GridPrimaNota)
        Me.GroupBox1.Controls.Add(Me.lblTotali)
        Me.GroupBox1.Location = New System.Drawing.Point(113, 116)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 387)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Dal"
        '
        'DateDal
        '
        Me.DateDal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateDal.Location = New System.Drawing.Point(40, 16)
        Me.DateDal.Name = "DateDal"
        Me.DateDal.Size = New System.Drawing.Size(100, 21)
        Me.DateDal.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(150, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Al"
        '
        'DateAl
        '
        Me.DateAl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateAl.Location = New System.Drawing.Point(175, 16)
        Me.DateAl.Name = "DateAl"
        Me.DateAl.Size = New System.Drawing.Size(100, 21)
        Me.DateAl.TabIndex = 12
        '
        'GridPrimaNota
        '
        Me.GridPrimaNota.AllowUserToAddRows = False
        Me.GridPrimaNota.AllowUserToDeleteRows = False
        Me.GridPrimaNota.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridPrimaNota.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Data, Me.Descrizione, Me.Voce, Me.Fornitore, Me.Proprieta, Me.Entrate, Me.Uscite})
        Me.GridPrimaNota.Location = New System.Drawing.Point(6, 44)
        Me.GridPrimaNota.Name = "GridPrimaNota"
        Me.GridPrimaNota.ReadOnly = True
        Me.GridPrimaNota.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridPrimaNota.Size = New System.Drawing.Size(748, 312)
        Me.GridPrimaNota.TabIndex = 13
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 40
        '
        'Data
        '
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        Me.Data.Width = 75
        '
        'Descrizione
        '
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 200
        '
        'Voce
        '
        Me.Voce.HeaderText = "Voce di bilancio"
        Me.Voce.Name = "Voce"
        Me.Voce.ReadOnly = True
        '
        'Fornitore
        '
        Me.Fornitore.HeaderText = "Fornitore"
        Me.Fornitore.Name = "Fornitore"
        Me.Fornitore.ReadOnly = True
        '
        'Proprieta
        '
        Me.Proprieta.HeaderText = "Proprietà"
        Me.Proprieta.Name = "Proprieta"
        Me.Proprieta.ReadOnly = True
        Me.Proprieta.Width = 80
        '
        'Entrate
        '
        Me.Entrate.HeaderText = "Entrate"
        Me.Entrate.Name = "Entrate"
        Me.Entrate.ReadOnly = True
        Me.Entrate.Width = 70
        '
        'Uscite
        '
        Me.Uscite.HeaderText = "Uscite"
        Me.Uscite.Name = "Uscite"
        Me.Uscite.ReadOnly = True
        Me.Uscite.Width = 70
        '
        'lblTotali
        '
        Me.lblTotali.AutoSize = True
        Me.lblTotali.BackColor = System.Drawing.Color.Yellow
        Me.lblTotali.Location = New System.Drawing.Point(6, 362)
        Me.lblTotali.Name = "lblTotali"
        Me.lblTotali.Text = "#"
        '
        'frmPrimaNota
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 510)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MandanteCliente)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmPrimaNota"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prima Nota"
        Me.GroupBox2.ResumeLayout(False)
        Me.MandanteCliente.ResumeLayout(False)
        Me.MandanteCliente.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridPrimaNota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdModifica As System.Windows.Forms.Button
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents MandanteCliente As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtData As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbVoce As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbFornitore As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbProprieta As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEntrate As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtUscite As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateDal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DateAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents GridPrimaNota As System.Windows.Forms.DataGridView
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Voce As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Proprieta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Entrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Uscite As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblTotali As System.Windows.Forms.Label
End Class

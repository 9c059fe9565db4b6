<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBilancio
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
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DateDal = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DateAl = New System.Windows.Forms.DateTimePicker()
        Me.GridBilancio = New System.Windows.Forms.DataGridView()
        Me.Voce = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Entrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Uscite = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblTotale = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridBilancio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 400)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        '
        'cmdCerca
        '
        Me.cmdCerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCerca.Location = New System.Drawing.Point(12, 22)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(84, 30)
        Me.cmdCerca.TabIndex = 3
        Me.cmdCerca.Text = "Calcola"
        Me.cmdCerca.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.Location = New System.Drawing.Point(12, 360)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 4
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.DateDal)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.DateAl)
        Me.GroupBox1.Controls.Add(Me.GridBilancio)
        Me.GroupBox1.Controls.Add(Me.lblTotale)
        Me.GroupBox1.Location = New System.Drawing.Point(113, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 400)
        Me.GroupBox1.TabIndex = 0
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
        Me.DateDal.TabIndex = 1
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
        Me.DateAl.TabIndex = 2
        '
        'GridBilancio
        '
        Me.GridBilancio.AllowUserToAddRows = False
        Me.GridBilancio.AllowUserToDeleteRows = False
        Me.GridBilancio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridBilancio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Voce, Me.Entrate, Me.Uscite, Me.Saldo})
        Me.GridBilancio.Location = New System.Drawing.Point(6, 44)
        Me.GridBilancio.Name = "GridBilancio"
        Me.GridBilancio.ReadOnly = True
        Me.GridBilancio.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridBilancio.Size = New System.Drawing.Size(488, 324)
        Me.GridBilancio.TabIndex = 5
        '
        'Voce
        '
        Me.Voce.HeaderText = "Voce di bilancio"
        Me.Voce.Name = "Voce"
        Me.Voce.ReadOnly = True
        Me.Voce.Width = 180
        '
        'Entrate
        '
        Me.Entrate.HeaderText = "Entrate"
        Me.Entrate.Name = "Entrate"
        Me.Entrate.ReadOnly = True
        Me.Entrate.Width = 85
        '
        'Uscite
        '
        Me.Uscite.HeaderText = "Uscite"
        Me.Uscite.Name = "Uscite"
        Me.Uscite.ReadOnly = True
        Me.Uscite.Width = 85
        '
        'Saldo
        '
        Me.Saldo.HeaderText = "Saldo"
        Me.Saldo.Name = "Saldo"
        Me.Saldo.ReadOnly = True
        Me.Saldo.Width = 85
        '
        'lblTotale
        '
        Me.lblTotale.AutoSize = True
        Me.lblTotale.BackColor = System.Drawing.Color.Yellow
        Me.lblTotale.Location = New System.Drawing.Point(6, 376)
        Me.lblTotale.Name = "lblTotale"
        Me.lblTotale.Text = "#"
        '
        'FrmBilancio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 410)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmBilancio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bilancio"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridBilancio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateDal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DateAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents GridBilancio As System.Windows.Forms.DataGridView
    Friend WithEvents Voce As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Entrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Uscite As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblTotale As System.Windows.Forms.Label
End Class

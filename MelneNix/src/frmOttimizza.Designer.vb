<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOttimizza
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
        Me.cmdOttimizza = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.GridEsito = New System.Windows.Forms.DataGridView()
        Me.Tabella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Esito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblCaric = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridEsito, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdOttimizza)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 400)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        '
        'cmdOttimizza
        '
        Me.cmdOttimizza.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdOttimizza.Location = New System.Drawing.Point(12, 22)
        Me.cmdOttimizza.Name = "cmdOttimizza"
        Me.cmdOttimizza.Size = New System.Drawing.Size(84, 30)
        Me.cmdOttimizza.TabIndex = 2
        Me.cmdOttimizza.Text = "Ottimizza"
        Me.cmdOttimizza.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.Location = New System.Drawing.Point(12, 360)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 3
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Controls.Add(Me.GridEsito)
        Me.GroupBox1.Controls.Add(Me.lblCaric)
        Me.GroupBox1.Location = New System.Drawing.Point(113, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 400)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Tabelle (nessuna scelta = tutte)"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(6, 32)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox1.Size = New System.Drawing.Size(200, 355)
        Me.ListBox1.TabIndex = 1
        '
        'GridEsito
        '
        Me.GridEsito.AllowUserToAddRows = False
        Me.GridEsito.AllowUserToDeleteRows = False
        Me.GridEsito.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridEsito.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tabella, Me.Esito})
        Me.GridEsito.Location = New System.Drawing.Point(212, 32)
        Me.GridEsito.Name = "GridEsito"
        Me.GridEsito.ReadOnly = True
        Me.GridEsito.Size = New System.Drawing.Size(342, 355)
        Me.GridEsito.TabIndex = 4
        '
        'Tabella
        '
        Me.Tabella.HeaderText = "Tabella"
        Me.Tabella.Name = "Tabella"
        Me.Tabella.ReadOnly = True
        Me.Tabella.Width = 120
        '
        'Esito
        '
        Me.Esito.HeaderText = "Esito"
        Me.Esito.Name = "Esito"
        Me.Esito.ReadOnly = True
        Me.Esito.Width = 170
        '
        'lblCaric
        '
        Me.lblCaric.AutoSize = True
        Me.lblCaric.BackColor = System.Drawing.Color.Yellow
        Me.lblCaric.Location = New System.Drawing.Point(212, 14)
        Me.lblCaric.Name = "lblCaric"
        Me.lblCaric.Text = "Ottimizzazione in corso ..."
        Me.lblCaric.Visible = False
        '
        'frmOttimizza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 410)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmOttimizza"
        Me.Text = "Ottimizzazione tabelle"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridEsito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOttimizza As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GridEsito As System.Windows.Forms.DataGridView
    Friend WithEvents Tabella As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Esito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCaric As System.Windows.Forms.Label
End Class

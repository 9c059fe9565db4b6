<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZone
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZone))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.NB = New System.Windows.Forms.Label()
        Me.txtIDSped = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtDescrizioneSped = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtIDPag = New System.Windows.Forms.TextBox()
        Me.GridSpedizioni = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdElimina = New System.Windows.Forms.Button()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdNuovo = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChiudi = New System.Windows.Forms.Button()
        Me.Elenco = New System.Windows.Forms.GroupBox()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridSpedizioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Elenco.SuspendLayout()
        Me.SuspendLayout()
        '
        'NB
        '
        Me.NB.AutoSize = True
        Me.NB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB.Location = New System.Drawing.Point(7, 496)
        Me.NB.Name = "NB"
        Me.NB.Size = New System.Drawing.Size(69, 17)
        Me.NB.TabIndex = 45
        Me.NB.Text = "Numero"
        '
        'txtIDSped
        '
        Me.txtIDSped.BackColor = System.Drawing.SystemColors.Control
        Me.txtIDSped.Enabled = False
        Me.txtIDSped.Location = New System.Drawing.Point(436, 32)
        Me.txtIDSped.Name = "txtIDSped"
        Me.txtIDSped.Size = New System.Drawing.Size(49, 24)
        Me.txtIDSped.TabIndex = 211
        Me.txtIDSped.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtIDSped)
        Me.GroupBox3.Controls.Add(Me.txtDescrizioneSped)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(114, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(495, 64)
        Me.GroupBox3.TabIndex = 212
        Me.GroupBox3.TabStop = False
        '
        'txtDescrizioneSped
        '
        Me.txtDescrizioneSped.Location = New System.Drawing.Point(9, 32)
        Me.txtDescrizioneSped.MaxLength = 30
        Me.txtDescrizioneSped.Name = "txtDescrizioneSped"
        Me.txtDescrizioneSped.Size = New System.Drawing.Size(427, 24)
        Me.txtDescrizioneSped.TabIndex = 6
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 15)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 17)
        Me.Label31.TabIndex = 164
        Me.Label31.Text = "Descrizione"
        '
        'txtIDPag
        '
        Me.txtIDPag.Enabled = False
        Me.txtIDPag.Location = New System.Drawing.Point(907, 296)
        Me.txtIDPag.MaxLength = 2
        Me.txtIDPag.Name = "txtIDPag"
        Me.txtIDPag.ReadOnly = True
        Me.txtIDPag.Size = New System.Drawing.Size(45, 24)
        Me.txtIDPag.TabIndex = 211
        Me.txtIDPag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GridSpedizioni
        '
        Me.GridSpedizioni.AllowUserToAddRows = False
        Me.GridSpedizioni.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridSpedizioni.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Turquoise
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSpedizioni.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridSpedizioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridSpedizioni.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.Codice, Me.Descrizione})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridSpedizioni.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridSpedizioni.Location = New System.Drawing.Point(7, 20)
        Me.GridSpedizioni.MultiSelect = False
        Me.GridSpedizioni.Name = "GridSpedizioni"
        Me.GridSpedizioni.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSpedizioni.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridSpedizioni.RowHeadersVisible = False
        Me.GridSpedizioni.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSpedizioni.Size = New System.Drawing.Size(478, 364)
        Me.GridSpedizioni.TabIndex = 44
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(9, 428)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 30)
        Me.Button1.TabIndex = 247
        Me.Button1.Text = "Chiudi"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.cmdElimina)
        Me.GroupBox2.Controls.Add(Me.cmdModifica)
        Me.GroupBox2.Controls.Add(Me.cmdSalva)
        Me.GroupBox2.Controls.Add(Me.cmdNuovo)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.cmdChiudi)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 469)
        Me.GroupBox2.TabIndex = 213
        Me.GroupBox2.TabStop = False
        '
        'cmdElimina
        '
        Me.cmdElimina.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdElimina.Enabled = False
        Me.cmdElimina.Image = CType(resources.GetObject("cmdElimina.Image"), System.Drawing.Image)
        Me.cmdElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdElimina.Location = New System.Drawing.Point(9, 51)
        Me.cmdElimina.Name = "cmdElimina"
        Me.cmdElimina.Size = New System.Drawing.Size(84, 30)
        Me.cmdElimina.TabIndex = 246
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
        Me.cmdModifica.Location = New System.Drawing.Point(9, 87)
        Me.cmdModifica.Name = "cmdModifica"
        Me.cmdModifica.Size = New System.Drawing.Size(84, 30)
        Me.cmdModifica.TabIndex = 245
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
        Me.cmdSalva.Location = New System.Drawing.Point(9, 392)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(84, 30)
        Me.cmdSalva.TabIndex = 242
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'cmdNuovo
        '
        Me.cmdNuovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuovo.Image = CType(resources.GetObject("cmdNuovo.Image"), System.Drawing.Image)
        Me.cmdNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNuovo.Location = New System.Drawing.Point(9, 356)
        Me.cmdNuovo.Name = "cmdNuovo"
        Me.cmdNuovo.Size = New System.Drawing.Size(84, 30)
        Me.cmdNuovo.TabIndex = 243
        Me.cmdNuovo.Text = "Nuovo"
        Me.cmdNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNuovo.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Enabled = False
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(9, 510)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(84, 30)
        Me.Button3.TabIndex = 238
        Me.Button3.Text = "Stampa"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'cmdCerca
        '
        Me.cmdCerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCerca.Image = CType(resources.GetObject("cmdCerca.Image"), System.Drawing.Image)
        Me.cmdCerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCerca.Location = New System.Drawing.Point(10, 15)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(84, 30)
        Me.cmdCerca.TabIndex = 2
        Me.cmdCerca.Text = "Trova"
        Me.cmdCerca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCerca.UseVisualStyleBackColor = False
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdChiudi.Image = CType(resources.GetObject("cmdChiudi.Image"), System.Drawing.Image)
        Me.cmdChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdChiudi.Location = New System.Drawing.Point(9, 548)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(84, 30)
        Me.cmdChiudi.TabIndex = 233
        Me.cmdChiudi.Text = "Chiudi"
        Me.cmdChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdChiudi.UseVisualStyleBackColor = False
        '
        'Elenco
        '
        Me.Elenco.Controls.Add(Me.NB)
        Me.Elenco.Controls.Add(Me.GridSpedizioni)
        Me.Elenco.Location = New System.Drawing.Point(114, 77)
        Me.Elenco.Name = "Elenco"
        Me.Elenco.Size = New System.Drawing.Size(495, 400)
        Me.Elenco.TabIndex = 214
        Me.Elenco.TabStop = False
        Me.Elenco.Text = "Elenco"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'Codice
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Codice.DefaultCellStyle = DataGridViewCellStyle5
        Me.Codice.HeaderText = "Cod."
        Me.Codice.Name = "Codice"
        Me.Codice.ReadOnly = True
        Me.Codice.Width = 50
        '
        'Descrizione
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Descrizione.DefaultCellStyle = DataGridViewCellStyle6
        Me.Descrizione.HeaderText = "Descizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 400
        '
        'frmZone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(617, 482)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.txtIDPag)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Elenco)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZone"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tabella Zone"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.GridSpedizioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.Elenco.ResumeLayout(False)
        Me.Elenco.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents NB As Label
    Friend WithEvents txtIDSped As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents txtDescrizioneSped As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents txtIDPag As TextBox
    Friend WithEvents GridSpedizioni As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmdElimina As Button
    Friend WithEvents cmdModifica As Button
    Friend WithEvents cmdSalva As Button
    Friend WithEvents cmdNuovo As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents cmdCerca As Button
    Friend WithEvents cmdChiudi As Button
    Friend WithEvents Elenco As GroupBox
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents Codice As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
End Class

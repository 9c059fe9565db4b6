<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFamiglie
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.cmdNuovo = New System.Windows.Forms.Button() : Me.cmdNuovo.Name = "cmdNuovo" : Me.cmdNuovo.TabIndex = 100 : Me.cmdNuovo.Text = "Nuovo" : Me.cmdNuovo.Bounds = New System.Drawing.Rectangle(10, 20, 84, 30)
        Me.cmdSalva = New System.Windows.Forms.Button() : Me.cmdSalva.Name = "cmdSalva" : Me.cmdSalva.Enabled = False : Me.cmdSalva.TabIndex = 101 : Me.cmdSalva.Text = "Salva" : Me.cmdSalva.Bounds = New System.Drawing.Rectangle(10, 56, 84, 30)
        Me.cmdElimina = New System.Windows.Forms.Button() : Me.cmdElimina.Name = "cmdElimina" : Me.cmdElimina.Enabled = False : Me.cmdElimina.TabIndex = 102 : Me.cmdElimina.Text = "Elimina" : Me.cmdElimina.Bounds = New System.Drawing.Rectangle(10, 92, 84, 30)
        Me.cmdChiudi = New System.Windows.Forms.Button() : Me.cmdChiudi.Name = "cmdChiudi" : Me.cmdChiudi.TabIndex = 103 : Me.cmdChiudi.Text = "Chiudi" : Me.cmdChiudi.Bounds = New System.Drawing.Rectangle(10, 128, 84, 30)
        Me.Label1 = New System.Windows.Forms.Label() : Me.Label1.Name = "Label1" : Me.Label1.AutoSize = True : Me.Label1.Location = New System.Drawing.Point(8, 14) : Me.Label1.Text = "Mandante"
        Me.cbMandante = New System.Windows.Forms.ComboBox() : Me.cbMandante.Name = "cbMandante" : Me.cbMandante.TabIndex = 1 : Me.cbMandante.Bounds = New System.Drawing.Rectangle(8, 30, 250, 21)
        Me.Label2 = New System.Windows.Forms.Label() : Me.Label2.Name = "Label2" : Me.Label2.AutoSize = True : Me.Label2.Location = New System.Drawing.Point(266, 14) : Me.Label2.Text = "ID"
        Me.txtIDMan = New System.Windows.Forms.TextBox() : Me.txtIDMan.Name = "txtIDMan" : Me.txtIDMan.Enabled = False : Me.txtIDMan.TabIndex = 2 : Me.txtIDMan.Bounds = New System.Drawing.Rectangle(266, 30, 50, 21)
        Me.Label3 = New System.Windows.Forms.Label() : Me.Label3.Name = "Label3" : Me.Label3.AutoSize = True : Me.Label3.Location = New System.Drawing.Point(324, 14) : Me.Label3.Text = "Cliente"
        Me.cbCliente = New System.Windows.Forms.ComboBox() : Me.cbCliente.Name = "cbCliente" : Me.cbCliente.TabIndex = 3 : Me.cbCliente.Bounds = New System.Drawing.Rectangle(324, 30, 250, 21)
        Me.Label4 = New System.Windows.Forms.Label() : Me.Label4.Name = "Label4" : Me.Label4.AutoSize = True : Me.Label4.Location = New System.Drawing.Point(582, 14) : Me.Label4.Text = "ID"
        Me.txtIDCli = New System.Windows.Forms.TextBox() : Me.txtIDCli.Name = "txtIDCli" : Me.txtIDCli.Enabled = False : Me.txtIDCli.TabIndex = 4 : Me.txtIDCli.Bounds = New System.Drawing.Rectangle(582, 30, 50, 21)
        Me.Label5 = New System.Windows.Forms.Label() : Me.Label5.Name = "Label5" : Me.Label5.AutoSize = True : Me.Label5.Location = New System.Drawing.Point(8, 56) : Me.Label5.Text = "ID"
        Me.txtIDFam = New System.Windows.Forms.TextBox() : Me.txtIDFam.Name = "txtIDFam" : Me.txtIDFam.Enabled = False : Me.txtIDFam.TabIndex = 5 : Me.txtIDFam.Bounds = New System.Drawing.Rectangle(8, 72, 50, 21)
        Me.Label6 = New System.Windows.Forms.Label() : Me.Label6.Name = "Label6" : Me.Label6.AutoSize = True : Me.Label6.Location = New System.Drawing.Point(66, 56) : Me.Label6.Text = "Famiglia"
        Me.txtDescrizione = New System.Windows.Forms.TextBox() : Me.txtDescrizione.Name = "txtDescrizione" : Me.txtDescrizione.TabIndex = 6 : Me.txtDescrizione.Bounds = New System.Drawing.Rectangle(66, 72, 250, 21)
        Me.Label7 = New System.Windows.Forms.Label() : Me.Label7.Name = "Label7" : Me.Label7.AutoSize = True : Me.Label7.Location = New System.Drawing.Point(324, 56) : Me.Label7.Text = "Sc.1"
        Me.txtSc1 = New System.Windows.Forms.TextBox() : Me.txtSc1.Name = "txtSc1" : Me.txtSc1.TabIndex = 7 : Me.txtSc1.Bounds = New System.Drawing.Rectangle(324, 72, 50, 21)
        Me.Label8 = New System.Windows.Forms.Label() : Me.Label8.Name = "Label8" : Me.Label8.AutoSize = True : Me.Label8.Location = New System.Drawing.Point(382, 56) : Me.Label8.Text = "Sc.2"
        Me.txtSc2 = New System.Windows.Forms.TextBox() : Me.txtSc2.Name = "txtSc2" : Me.txtSc2.TabIndex = 8 : Me.txtSc2.Bounds = New System.Drawing.Rectangle(382, 72, 50, 21)
        Me.Label9 = New System.Windows.Forms.Label() : Me.Label9.Name = "Label9" : Me.Label9.AutoSize = True : Me.Label9.Location = New System.Drawing.Point(440, 56) : Me.Label9.Text = "Sc.3"
        Me.txtSc3 = New System.Windows.Forms.TextBox() : Me.txtSc3.Name = "txtSc3" : Me.txtSc3.TabIndex = 9 : Me.txtSc3.Bounds = New System.Drawing.Rectangle(440, 72, 50, 21)
        Me.Label10 = New System.Windows.Forms.Label() : Me.Label10.Name = "Label10" : Me.Label10.AutoSize = True : Me.Label10.Location = New System.Drawing.Point(498, 56) : Me.Label10.Text = "Sc.4"
        Me.txtSc4 = New System.Windows.Forms.TextBox() : Me.txtSc4.Name = "txtSc4" : Me.txtSc4.TabIndex = 10 : Me.txtSc4.Bounds = New System.Drawing.Rectangle(498, 72, 50, 21)
        Me.Label11 = New System.Windows.Forms.Label() : Me.Label11.Name = "Label11" : Me.Label11.AutoSize = True : Me.Label11.Location = New System.Drawing.Point(556, 56) : Me.Label11.Text = "Sc.5"
        Me.txtSc5 = New System.Windows.Forms.TextBox() : Me.txtSc5.Name = "txtSc5" : Me.txtSc5.TabIndex = 11 : Me.txtSc5.Bounds = New System.Drawing.Rectangle(556, 72, 50, 21)
        Me.Label12 = New System.Windows.Forms.Label() : Me.Label12.Name = "Label12" : Me.Label12.AutoSize = True : Me.Label12.Location = New System.Drawing.Point(8, 98) : Me.Label12.Text = "% Az."
        Me.txtProvvAz = New System.Windows.Forms.TextBox() : Me.txtProvvAz.Name = "txtProvvAz" : Me.txtProvvAz.TabIndex = 12 : Me.txtProvvAz.Bounds = New System.Drawing.Rectangle(8, 114, 50, 21)
        Me.Label13 = New System.Windows.Forms.Label() : Me.Label13.Name = "Label13" : Me.Label13.AutoSize = True : Me.Label13.Location = New System.Drawing.Point(66, 98) : Me.Label13.Text = "% Ag."
        Me.txtProvvAg = New System.Windows.Forms.TextBox() : Me.txtProvvAg.Name = "txtProvvAg" : Me.txtProvvAg.TabIndex = 13 : Me.txtProvvAg.Bounds = New System.Drawing.Rectangle(66, 114, 50, 21)
        Me.Label14 = New System.Windows.Forms.Label() : Me.Label14.Name = "Label14" : Me.Label14.AutoSize = True : Me.Label14.Location = New System.Drawing.Point(124, 98) : Me.Label14.Text = "% Ag.1"
        Me.txtProvvAg1 = New System.Windows.Forms.TextBox() : Me.txtProvvAg1.Name = "txtProvvAg1" : Me.txtProvvAg1.TabIndex = 14 : Me.txtProvvAg1.Bounds = New System.Drawing.Rectangle(124, 114, 50, 21)
        Dim colID As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colID", .HeaderText = "ID", .ReadOnly = True, .Width = 40}
        Dim colMandante As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colMandante", .HeaderText = "Mandante", .ReadOnly = True, .Width = 130}
        Dim colCliente As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colCliente", .HeaderText = "Cliente", .ReadOnly = True, .Width = 130}
        Dim colFamiglia As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colFamiglia", .HeaderText = "Famiglia", .ReadOnly = True, .Width = 130}
        Dim colSc1 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc1", .HeaderText = "Sc.1", .ReadOnly = True, .Width = 40}
        Dim colSc2 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc2", .HeaderText = "Sc.2", .ReadOnly = True, .Width = 40}
        Dim colSc3 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc3", .HeaderText = "Sc.3", .ReadOnly = True, .Width = 40}
        Dim colSc4 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc4", .HeaderText = "Sc.4", .ReadOnly = True, .Width = 40}
        Dim colSc5 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc5", .HeaderText = "Sc.5", .ReadOnly = True, .Width = 40}
        Dim colAz As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colAz", .HeaderText = "% Az.", .ReadOnly = True, .Width = 45}
        Dim colAg As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colAg", .HeaderText = "% Ag.", .ReadOnly = True, .Width = 45}
        Dim colAg1 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colAg1", .HeaderText = "% Ag.1", .ReadOnly = True, .Width = 45}
        Me.GridFamiglie = New System.Windows.Forms.DataGridView() : Me.GridFamiglie.Name = "GridFamiglie" : Me.GridFamiglie.AllowUserToAddRows = False : Me.GridFamiglie.AllowUserToDeleteRows = False : Me.GridFamiglie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize : Me.GridFamiglie.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colID, colMandante, colCliente, colFamiglia, colSc1, colSc2, colSc3, colSc4, colSc5, colAz, colAg, colAg1}) : Me.GridFamiglie.ReadOnly = True : Me.GridFamiglie.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect : Me.GridFamiglie.TabIndex = 50 : Me.GridFamiglie.Bounds = New System.Drawing.Rectangle(8, 18, 684, 360)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox() : Me.GroupBox2.Name = "GroupBox2" : Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdNuovo, Me.cmdSalva, Me.cmdElimina, Me.cmdChiudi}) : Me.GroupBox2.TabStop = False : Me.GroupBox2.Bounds = New System.Drawing.Rectangle(3, 3, 104, 170)
        Me.MandanteCliente = New System.Windows.Forms.GroupBox() : Me.MandanteCliente.Name = "MandanteCliente" : Me.MandanteCliente.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.cbMandante, Me.Label2, Me.txtIDMan, Me.Label3, Me.cbCliente, Me.Label4, Me.txtIDCli, Me.Label5, Me.txtIDFam, Me.Label6, Me.txtDescrizione, Me.Label7, Me.txtSc1, Me.Label8, Me.txtSc2, Me.Label9, Me.txtSc3, Me.Label10, Me.txtSc4, Me.Label11, Me.txtSc5, Me.Label12, Me.txtProvvAz, Me.Label13, Me.txtProvvAg, Me.Label14, Me.txtProvvAg1}) : Me.MandanteCliente.TabStop = False : Me.MandanteCliente.Bounds = New System.Drawing.Rectangle(113, 3, 700, 145)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox() : Me.GroupBox1.Name = "GroupBox1" : Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridFamiglie}) : Me.GroupBox1.TabStop = False : Me.GroupBox1.Bounds = New System.Drawing.Rectangle(113, 151, 700, 386)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 545)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MandanteCliente)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmFamiglie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Famiglie Scontistiche"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIDFam As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSc2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSc3 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSc4 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSc5 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtProvvAz As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtProvvAg As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtProvvAg1 As System.Windows.Forms.TextBox
    Friend WithEvents GridFamiglie As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MandanteCliente As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

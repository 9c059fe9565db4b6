<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAgenti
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
        Me.Label1 = New System.Windows.Forms.Label() : Me.Label1.Name = "Label1" : Me.Label1.AutoSize = True : Me.Label1.Location = New System.Drawing.Point(8, 14) : Me.Label1.Text = "ID"
        Me.txtIDAge = New System.Windows.Forms.TextBox() : Me.txtIDAge.Name = "txtIDAge" : Me.txtIDAge.Enabled = False : Me.txtIDAge.TabIndex = 1 : Me.txtIDAge.Bounds = New System.Drawing.Rectangle(8, 30, 50, 21)
        Me.Label2 = New System.Windows.Forms.Label() : Me.Label2.Name = "Label2" : Me.Label2.AutoSize = True : Me.Label2.Location = New System.Drawing.Point(66, 14) : Me.Label2.Text = "Ragione sociale"
        Me.txtRagSoc = New System.Windows.Forms.TextBox() : Me.txtRagSoc.Name = "txtRagSoc" : Me.txtRagSoc.TabIndex = 2 : Me.txtRagSoc.Bounds = New System.Drawing.Rectangle(66, 30, 330, 21)
        Me.Label3 = New System.Windows.Forms.Label() : Me.Label3.Name = "Label3" : Me.Label3.AutoSize = True : Me.Label3.Location = New System.Drawing.Point(404, 14) : Me.Label3.Text = "E-mail"
        Me.txtEmail = New System.Windows.Forms.TextBox() : Me.txtEmail.Name = "txtEmail" : Me.txtEmail.TabIndex = 3 : Me.txtEmail.Bounds = New System.Drawing.Rectangle(404, 30, 280, 21)
        Dim colID As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colID", .HeaderText = "ID", .ReadOnly = True, .Width = 50}
        Dim colRagSoc As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colRagSoc", .HeaderText = "Ragione sociale", .ReadOnly = True, .Width = 330}
        Dim colEmail As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colEmail", .HeaderText = "E-mail", .ReadOnly = True, .Width = 260}
        Me.GridAgenti = New System.Windows.Forms.DataGridView() : Me.GridAgenti.Name = "GridAgenti" : Me.GridAgenti.AllowUserToAddRows = False : Me.GridAgenti.AllowUserToDeleteRows = False : Me.GridAgenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize : Me.GridAgenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colID, colRagSoc, colEmail}) : Me.GridAgenti.ReadOnly = True : Me.GridAgenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect : Me.GridAgenti.TabIndex = 50 : Me.GridAgenti.Bounds = New System.Drawing.Rectangle(8, 18, 684, 360)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox() : Me.GroupBox2.Name = "GroupBox2" : Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdNuovo, Me.cmdSalva, Me.cmdElimina, Me.cmdChiudi}) : Me.GroupBox2.TabStop = False : Me.GroupBox2.Bounds = New System.Drawing.Rectangle(3, 3, 104, 170)
        Me.MandanteCliente = New System.Windows.Forms.GroupBox() : Me.MandanteCliente.Name = "MandanteCliente" : Me.MandanteCliente.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtIDAge, Me.Label2, Me.txtRagSoc, Me.Label3, Me.txtEmail}) : Me.MandanteCliente.TabStop = False : Me.MandanteCliente.Bounds = New System.Drawing.Rectangle(113, 3, 700, 61)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox() : Me.GroupBox1.Name = "GroupBox1" : Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridAgenti}) : Me.GroupBox1.TabStop = False : Me.GroupBox1.Bounds = New System.Drawing.Rectangle(113, 67, 700, 386)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 461)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MandanteCliente)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FrmAgenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agenti"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIDAge As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRagSoc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents GridAgenti As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MandanteCliente As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

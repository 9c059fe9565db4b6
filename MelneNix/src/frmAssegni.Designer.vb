<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssegni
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
        Me.txtIDAss = New System.Windows.Forms.TextBox() : Me.txtIDAss.Name = "txtIDAss" : Me.txtIDAss.Enabled = False : Me.txtIDAss.TabIndex = 1 : Me.txtIDAss.Bounds = New System.Drawing.Rectangle(8, 30, 50, 21)
        Me.Label2 = New System.Windows.Forms.Label() : Me.Label2.Name = "Label2" : Me.Label2.AutoSize = True : Me.Label2.Location = New System.Drawing.Point(66, 14) : Me.Label2.Text = "N. incasso"
        Me.txtNumIncasso = New System.Windows.Forms.TextBox() : Me.txtNumIncasso.Name = "txtNumIncasso" : Me.txtNumIncasso.TabIndex = 2 : Me.txtNumIncasso.Bounds = New System.Drawing.Rectangle(66, 30, 80, 21)
        Me.Label3 = New System.Windows.Forms.Label() : Me.Label3.Name = "Label3" : Me.Label3.AutoSize = True : Me.Label3.Location = New System.Drawing.Point(154, 14) : Me.Label3.Text = "N. assegno"
        Me.txtNumAssegno = New System.Windows.Forms.TextBox() : Me.txtNumAssegno.Name = "txtNumAssegno" : Me.txtNumAssegno.TabIndex = 3 : Me.txtNumAssegno.Bounds = New System.Drawing.Rectangle(154, 30, 150, 21)
        Me.Label4 = New System.Windows.Forms.Label() : Me.Label4.Name = "Label4" : Me.Label4.AutoSize = True : Me.Label4.Location = New System.Drawing.Point(312, 14) : Me.Label4.Text = "Banca"
        Me.txtBanca = New System.Windows.Forms.TextBox() : Me.txtBanca.Name = "txtBanca" : Me.txtBanca.TabIndex = 4 : Me.txtBanca.Bounds = New System.Drawing.Rectangle(312, 30, 250, 21)
        Me.Label5 = New System.Windows.Forms.Label() : Me.Label5.Name = "Label5" : Me.Label5.AutoSize = True : Me.Label5.Location = New System.Drawing.Point(8, 56) : Me.Label5.Text = "Importo"
        Me.txtImporto = New System.Windows.Forms.TextBox() : Me.txtImporto.Name = "txtImporto" : Me.txtImporto.TabIndex = 5 : Me.txtImporto.Bounds = New System.Drawing.Rectangle(8, 72, 100, 21)
        Me.Label6 = New System.Windows.Forms.Label() : Me.Label6.Name = "Label6" : Me.Label6.AutoSize = True : Me.Label6.Location = New System.Drawing.Point(116, 56) : Me.Label6.Text = "Data"
        Me.txtData = New System.Windows.Forms.TextBox() : Me.txtData.Name = "txtData" : Me.txtData.TabIndex = 6 : Me.txtData.Bounds = New System.Drawing.Rectangle(116, 72, 90, 21)
        Dim colID As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colID", .HeaderText = "ID", .ReadOnly = True, .Width = 40}
        Dim colNumIncasso As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colNumIncasso", .HeaderText = "N. incasso", .ReadOnly = True, .Width = 70}
        Dim colNumAssegno As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colNumAssegno", .HeaderText = "N. assegno", .ReadOnly = True, .Width = 120}
        Dim colBanca As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colBanca", .HeaderText = "Banca", .ReadOnly = True, .Width = 200}
        Dim colImporto As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colImporto", .HeaderText = "Importo", .ReadOnly = True, .Width = 90}
        Dim colData As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colData", .HeaderText = "Data", .ReadOnly = True, .Width = 80}
        Me.GridAssegni = New System.Windows.Forms.DataGridView() : Me.GridAssegni.Name = "GridAssegni" : Me.GridAssegni.AllowUserToAddRows = False : Me.GridAssegni.AllowUserToDeleteRows = False : Me.GridAssegni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize : Me.GridAssegni.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colID, colNumIncasso, colNumAssegno, colBanca, colImporto, colData}) : Me.GridAssegni.ReadOnly = True : Me.GridAssegni.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect : Me.GridAssegni.TabIndex = 50 : Me.GridAssegni.Bounds = New System.Drawing.Rectangle(8, 18, 684, 360)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox() : Me.GroupBox2.Name = "GroupBox2" : Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdNuovo, Me.cmdSalva, Me.cmdElimina, Me.cmdChiudi}) : Me.GroupBox2.TabStop = False : Me.GroupBox2.Bounds = New System.Drawing.Rectangle(3, 3, 104, 170)
        Me.MandanteCliente = New System.Windows.Forms.GroupBox() : Me.MandanteCliente.Name = "MandanteCliente" : Me.MandanteCliente.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtIDAss, Me.Label2, Me.txtNumIncasso, Me.Label3, Me.txtNumAssegno, Me.Label4, Me.txtBanca, Me.Label5, Me.txtImporto, Me.Label6, Me.txtData}) : Me.MandanteCliente.TabStop = False : Me.MandanteCliente.Bounds = New System.Drawing.Rectangle(113, 3, 700, 103)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox() : Me.GroupBox1.Name = "GroupBox1" : Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridAssegni}) : Me.GroupBox1.TabStop = False : Me.GroupBox1.Bounds = New System.Drawing.Rectangle(113, 109, 700, 386)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 503)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MandanteCliente)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmAssegni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assegni"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIDAss As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNumIncasso As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNumAssegno As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBanca As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtImporto As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtData As System.Windows.Forms.TextBox
    Friend WithEvents GridAssegni As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MandanteCliente As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUtenti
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
        Me.txtIDOpe = New System.Windows.Forms.TextBox() : Me.txtIDOpe.Name = "txtIDOpe" : Me.txtIDOpe.Enabled = False : Me.txtIDOpe.TabIndex = 1 : Me.txtIDOpe.Bounds = New System.Drawing.Rectangle(8, 30, 50, 21)
        Me.Label2 = New System.Windows.Forms.Label() : Me.Label2.Name = "Label2" : Me.Label2.AutoSize = True : Me.Label2.Location = New System.Drawing.Point(66, 14) : Me.Label2.Text = "Utente"
        Me.txtUsername = New System.Windows.Forms.TextBox() : Me.txtUsername.Name = "txtUsername" : Me.txtUsername.TabIndex = 2 : Me.txtUsername.Bounds = New System.Drawing.Rectangle(66, 30, 150, 21)
        Me.Label3 = New System.Windows.Forms.Label() : Me.Label3.Name = "Label3" : Me.Label3.AutoSize = True : Me.Label3.Location = New System.Drawing.Point(224, 14) : Me.Label3.Text = "Password"
        Me.txtPassword = New System.Windows.Forms.TextBox() : Me.txtPassword.Name = "txtPassword" : Me.txtPassword.TabIndex = 3 : Me.txtPassword.Bounds = New System.Drawing.Rectangle(224, 30, 150, 21)
        Me.Label4 = New System.Windows.Forms.Label() : Me.Label4.Name = "Label4" : Me.Label4.AutoSize = True : Me.Label4.Location = New System.Drawing.Point(382, 14) : Me.Label4.Text = "Tipo"
        Me.cbTipo = New System.Windows.Forms.ComboBox() : Me.cbTipo.Name = "cbTipo" : Me.cbTipo.TabIndex = 4 : Me.cbTipo.Items.AddRange(New Object() {"A", "O", "Ag"}) : Me.cbTipo.Bounds = New System.Drawing.Rectangle(382, 30, 60, 21)
        Me.Label5 = New System.Windows.Forms.Label() : Me.Label5.Name = "Label5" : Me.Label5.AutoSize = True : Me.Label5.Location = New System.Drawing.Point(8, 56) : Me.Label5.Text = "Agente"
        Me.cbAgente = New System.Windows.Forms.ComboBox() : Me.cbAgente.Name = "cbAgente" : Me.cbAgente.TabIndex = 5 : Me.cbAgente.Bounds = New System.Drawing.Rectangle(8, 72, 250, 21)
        Me.Label6 = New System.Windows.Forms.Label() : Me.Label6.Name = "Label6" : Me.Label6.AutoSize = True : Me.Label6.Location = New System.Drawing.Point(266, 56) : Me.Label6.Text = "ID"
        Me.txtIDAge = New System.Windows.Forms.TextBox() : Me.txtIDAge.Name = "txtIDAge" : Me.txtIDAge.Enabled = False : Me.txtIDAge.TabIndex = 6 : Me.txtIDAge.Bounds = New System.Drawing.Rectangle(266, 72, 50, 21)
        Me.Label7 = New System.Windows.Forms.Label() : Me.Label7.Name = "Label7" : Me.Label7.AutoSize = True : Me.Label7.Location = New System.Drawing.Point(324, 56) : Me.Label7.Text = "Nome"
        Me.txtNome = New System.Windows.Forms.TextBox() : Me.txtNome.Name = "txtNome" : Me.txtNome.TabIndex = 7 : Me.txtNome.Bounds = New System.Drawing.Rectangle(324, 72, 150, 21)
        Me.Label8 = New System.Windows.Forms.Label() : Me.Label8.Name = "Label8" : Me.Label8.AutoSize = True : Me.Label8.Location = New System.Drawing.Point(482, 56) : Me.Label8.Text = "Cognome"
        Me.txtCognome = New System.Windows.Forms.TextBox() : Me.txtCognome.Name = "txtCognome" : Me.txtCognome.TabIndex = 8 : Me.txtCognome.Bounds = New System.Drawing.Rectangle(482, 72, 150, 21)
        Me.Label9 = New System.Windows.Forms.Label() : Me.Label9.Name = "Label9" : Me.Label9.AutoSize = True : Me.Label9.Location = New System.Drawing.Point(8, 98) : Me.Label9.Text = "Titolare"
        Me.txtTitolare = New System.Windows.Forms.TextBox() : Me.txtTitolare.Name = "txtTitolare" : Me.txtTitolare.TabIndex = 9 : Me.txtTitolare.Bounds = New System.Drawing.Rectangle(8, 114, 300, 21)
        Dim colID As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colID", .HeaderText = "ID", .ReadOnly = True, .Width = 40}
        Dim colUsername As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colUsername", .HeaderText = "Utente", .ReadOnly = True, .Width = 110}
        Dim colTipo As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colTipo", .HeaderText = "Tipo", .ReadOnly = True, .Width = 40}
        Dim colAgente As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colAgente", .HeaderText = "Agente", .ReadOnly = True, .Width = 50}
        Dim colNome As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colNome", .HeaderText = "Nome", .ReadOnly = True, .Width = 110}
        Dim colCognome As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colCognome", .HeaderText = "Cognome", .ReadOnly = True, .Width = 110}
        Dim colTitolare As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colTitolare", .HeaderText = "Titolare", .ReadOnly = True, .Width = 160}
        Me.GridOperatori = New System.Windows.Forms.DataGridView() : Me.GridOperatori.Name = "GridOperatori" : Me.GridOperatori.AllowUserToAddRows = False : Me.GridOperatori.AllowUserToDeleteRows = False : Me.GridOperatori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize : Me.GridOperatori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colID, colUsername, colTipo, colAgente, colNome, colCognome, colTitolare}) : Me.GridOperatori.ReadOnly = True : Me.GridOperatori.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect : Me.GridOperatori.TabIndex = 50 : Me.GridOperatori.Bounds = New System.Drawing.Rectangle(8, 18, 684, 360)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox() : Me.GroupBox2.Name = "GroupBox2" : Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdNuovo, Me.cmdSalva, Me.cmdElimina, Me.cmdChiudi}) : Me.GroupBox2.TabStop = False : Me.GroupBox2.Bounds = New System.Drawing.Rectangle(3, 3, 104, 170)
        Me.MandanteCliente = New System.Windows.Forms.GroupBox() : Me.MandanteCliente.Name = "MandanteCliente" : Me.MandanteCliente.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtIDOpe, Me.Label2, Me.txtUsername, Me.Label3, Me.txtPassword, Me.Label4, Me.cbTipo, Me.Label5, Me.cbAgente, Me.Label6, Me.txtIDAge, Me.Label7, Me.txtNome, Me.Label8, Me.txtCognome, Me.Label9, Me.txtTitolare}) : Me.MandanteCliente.TabStop = False : Me.MandanteCliente.Bounds = New System.Drawing.Rectangle(113, 3, 700, 145)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox() : Me.GroupBox1.Name = "GroupBox1" : Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridOperatori}) : Me.GroupBox1.TabStop = False : Me.GroupBox1.Bounds = New System.Drawing.Rectangle(113, 151, 700, 386)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 545)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MandanteCliente)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmUtenti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utenti / Operatori"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIDOpe As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbAgente As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtIDAge As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCognome As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTitolare As System.Windows.Forms.TextBox
    Friend WithEvents GridOperatori As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MandanteCliente As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

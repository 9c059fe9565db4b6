<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrezzi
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
        Me.cmdCerca = New System.Windows.Forms.Button() : Me.cmdCerca.Name = "cmdCerca" : Me.cmdCerca.TabIndex = 100 : Me.cmdCerca.Text = "Trova" : Me.cmdCerca.Bounds = New System.Drawing.Rectangle(10, 20, 84, 30)
        Me.cmdNuovo = New System.Windows.Forms.Button() : Me.cmdNuovo.Name = "cmdNuovo" : Me.cmdNuovo.TabIndex = 101 : Me.cmdNuovo.Text = "Nuovo" : Me.cmdNuovo.Bounds = New System.Drawing.Rectangle(10, 56, 84, 30)
        Me.cmdSalva = New System.Windows.Forms.Button() : Me.cmdSalva.Name = "cmdSalva" : Me.cmdSalva.Enabled = False : Me.cmdSalva.TabIndex = 102 : Me.cmdSalva.Text = "Salva" : Me.cmdSalva.Bounds = New System.Drawing.Rectangle(10, 92, 84, 30)
        Me.cmdElimina = New System.Windows.Forms.Button() : Me.cmdElimina.Name = "cmdElimina" : Me.cmdElimina.Enabled = False : Me.cmdElimina.TabIndex = 103 : Me.cmdElimina.Text = "Elimina" : Me.cmdElimina.Bounds = New System.Drawing.Rectangle(10, 128, 84, 30)
        Me.cmdChiudi = New System.Windows.Forms.Button() : Me.cmdChiudi.Name = "cmdChiudi" : Me.cmdChiudi.TabIndex = 104 : Me.cmdChiudi.Text = "Chiudi" : Me.cmdChiudi.Bounds = New System.Drawing.Rectangle(10, 164, 84, 30)
        Me.Label1 = New System.Windows.Forms.Label() : Me.Label1.Name = "Label1" : Me.Label1.AutoSize = True : Me.Label1.Location = New System.Drawing.Point(8, 14) : Me.Label1.Text = "Mandante"
        Me.cbMandante = New System.Windows.Forms.ComboBox() : Me.cbMandante.Name = "cbMandante" : Me.cbMandante.TabIndex = 1 : Me.cbMandante.Bounds = New System.Drawing.Rectangle(8, 30, 250, 21)
        Me.Label2 = New System.Windows.Forms.Label() : Me.Label2.Name = "Label2" : Me.Label2.AutoSize = True : Me.Label2.Location = New System.Drawing.Point(266, 14) : Me.Label2.Text = "ID"
        Me.txtIDMan = New System.Windows.Forms.TextBox() : Me.txtIDMan.Name = "txtIDMan" : Me.txtIDMan.Enabled = False : Me.txtIDMan.TabIndex = 2 : Me.txtIDMan.Bounds = New System.Drawing.Rectangle(266, 30, 50, 21)
        Me.Label3 = New System.Windows.Forms.Label() : Me.Label3.Name = "Label3" : Me.Label3.AutoSize = True : Me.Label3.Location = New System.Drawing.Point(324, 14) : Me.Label3.Text = "ID"
        Me.txtIDPez = New System.Windows.Forms.TextBox() : Me.txtIDPez.Name = "txtIDPez" : Me.txtIDPez.Enabled = False : Me.txtIDPez.TabIndex = 3 : Me.txtIDPez.Bounds = New System.Drawing.Rectangle(324, 30, 50, 21)
        Me.Label4 = New System.Windows.Forms.Label() : Me.Label4.Name = "Label4" : Me.Label4.AutoSize = True : Me.Label4.Location = New System.Drawing.Point(382, 14) : Me.Label4.Text = "Codice articolo"
        Me.txtCodArt = New System.Windows.Forms.TextBox() : Me.txtCodArt.Name = "txtCodArt" : Me.txtCodArt.TabIndex = 4 : Me.txtCodArt.Bounds = New System.Drawing.Rectangle(382, 30, 120, 21)
        Me.Label5 = New System.Windows.Forms.Label() : Me.Label5.Name = "Label5" : Me.Label5.AutoSize = True : Me.Label5.Location = New System.Drawing.Point(8, 56) : Me.Label5.Text = "Listino"
        Me.txtNumLis = New System.Windows.Forms.TextBox() : Me.txtNumLis.Name = "txtNumLis" : Me.txtNumLis.TabIndex = 5 : Me.txtNumLis.Bounds = New System.Drawing.Rectangle(8, 72, 50, 21)
        Me.Label6 = New System.Windows.Forms.Label() : Me.Label6.Name = "Label6" : Me.Label6.AutoSize = True : Me.Label6.Location = New System.Drawing.Point(66, 56) : Me.Label6.Text = "Quantità"
        Me.txtQnt = New System.Windows.Forms.TextBox() : Me.txtQnt.Name = "txtQnt" : Me.txtQnt.TabIndex = 6 : Me.txtQnt.Bounds = New System.Drawing.Rectangle(66, 72, 70, 21)
        Me.Label7 = New System.Windows.Forms.Label() : Me.Label7.Name = "Label7" : Me.Label7.AutoSize = True : Me.Label7.Location = New System.Drawing.Point(144, 56) : Me.Label7.Text = "Prezzo"
        Me.txtPrezzo = New System.Windows.Forms.TextBox() : Me.txtPrezzo.Name = "txtPrezzo" : Me.txtPrezzo.TabIndex = 7 : Me.txtPrezzo.Bounds = New System.Drawing.Rectangle(144, 72, 90, 21)
        Me.Label8 = New System.Windows.Forms.Label() : Me.Label8.Name = "Label8" : Me.Label8.AutoSize = True : Me.Label8.Location = New System.Drawing.Point(242, 56) : Me.Label8.Text = "Sc.1"
        Me.txtSc1 = New System.Windows.Forms.TextBox() : Me.txtSc1.Name = "txtSc1" : Me.txtSc1.TabIndex = 8 : Me.txtSc1.Bounds = New System.Drawing.Rectangle(242, 72, 50, 21)
        Me.Label9 = New System.Windows.Forms.Label() : Me.Label9.Name = "Label9" : Me.Label9.AutoSize = True : Me.Label9.Location = New System.Drawing.Point(300, 56) : Me.Label9.Text = "Sc.2"
        Me.txtSc2 = New System.Windows.Forms.TextBox() : Me.txtSc2.Name = "txtSc2" : Me.txtSc2.TabIndex = 9 : Me.txtSc2.Bounds = New System.Drawing.Rectangle(300, 72, 50, 21)
        Me.Label10 = New System.Windows.Forms.Label() : Me.Label10.Name = "Label10" : Me.Label10.AutoSize = True : Me.Label10.Location = New System.Drawing.Point(358, 56) : Me.Label10.Text = "Sc.3"
        Me.txtSc3 = New System.Windows.Forms.TextBox() : Me.txtSc3.Name = "txtSc3" : Me.txtSc3.TabIndex = 10 : Me.txtSc3.Bounds = New System.Drawing.Rectangle(358, 72, 50, 21)
        Me.Label11 = New System.Windows.Forms.Label() : Me.Label11.Name = "Label11" : Me.Label11.AutoSize = True : Me.Label11.Location = New System.Drawing.Point(416, 56) : Me.Label11.Text = "Sc.4"
        Me.txtSc4 = New System.Windows.Forms.TextBox() : Me.txtSc4.Name = "txtSc4" : Me.txtSc4.TabIndex = 11 : Me.txtSc4.Bounds = New System.Drawing.Rectangle(416, 72, 50, 21)
        Me.Label12 = New System.Windows.Forms.Label() : Me.Label12.Name = "Label12" : Me.Label12.AutoSize = True : Me.Label12.Location = New System.Drawing.Point(474, 56) : Me.Label12.Text = "Sc.5"
        Me.txtSc5 = New System.Windows.Forms.TextBox() : Me.txtSc5.Name = "txtSc5" : Me.txtSc5.TabIndex = 12 : Me.txtSc5.Bounds = New System.Drawing.Rectangle(474, 72, 50, 21)
        Dim colID As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colID", .HeaderText = "ID", .ReadOnly = True, .Width = 40}
        Dim colIDMan As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colIDMan", .HeaderText = "IDMan", .ReadOnly = True, .Width = 40, .Visible = False}
        Dim colMandante As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colMandante", .HeaderText = "Mandante", .ReadOnly = True, .Width = 130}
        Dim colCodArt As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colCodArt", .HeaderText = "Codice", .ReadOnly = True, .Width = 90}
        Dim colNumLis As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colNumLis", .HeaderText = "Listino", .ReadOnly = True, .Width = 50}
        Dim colQnt As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colQnt", .HeaderText = "Quantità", .ReadOnly = True, .Width = 60}
        Dim colPrezzo As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colPrezzo", .HeaderText = "Prezzo", .ReadOnly = True, .Width = 70}
        Dim colSc1 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc1", .HeaderText = "Sc.1", .ReadOnly = True, .Width = 40}
        Dim colSc2 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc2", .HeaderText = "Sc.2", .ReadOnly = True, .Width = 40}
        Dim colSc3 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc3", .HeaderText = "Sc.3", .ReadOnly = True, .Width = 40}
        Dim colSc4 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc4", .HeaderText = "Sc.4", .ReadOnly = True, .Width = 40}
        Dim colSc5 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc5", .HeaderText = "Sc.5", .ReadOnly = True, .Width = 40}
        Dim colDescrizione As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colDescrizione", .HeaderText = "Descrizione", .ReadOnly = True, .Width = 100, .Visible = False}
        Me.DettStorico = New System.Windows.Forms.DataGridView() : Me.DettStorico.Name = "DettStorico" : Me.DettStorico.AllowUserToAddRows = False : Me.DettStorico.AllowUserToDeleteRows = False : Me.DettStorico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize : Me.DettStorico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colID, colIDMan, colMandante, colCodArt, colNumLis, colQnt, colPrezzo, colSc1, colSc2, colSc3, colSc4, colSc5, colDescrizione}) : Me.DettStorico.ReadOnly = True : Me.DettStorico.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect : Me.DettStorico.TabIndex = 50 : Me.DettStorico.Bounds = New System.Drawing.Rectangle(8, 18, 684, 360)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox() : Me.GroupBox2.Name = "GroupBox2" : Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdCerca, Me.cmdNuovo, Me.cmdSalva, Me.cmdElimina, Me.cmdChiudi}) : Me.GroupBox2.TabStop = False : Me.GroupBox2.Bounds = New System.Drawing.Rectangle(3, 3, 104, 206)
        Me.MandanteCliente = New System.Windows.Forms.GroupBox() : Me.MandanteCliente.Name = "MandanteCliente" : Me.MandanteCliente.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.cbMandante, Me.Label2, Me.txtIDMan, Me.Label3, Me.txtIDPez, Me.Label4, Me.txtCodArt, Me.Label5, Me.txtNumLis, Me.Label6, Me.txtQnt, Me.Label7, Me.txtPrezzo, Me.Label8, Me.txtSc1, Me.Label9, Me.txtSc2, Me.Label10, Me.txtSc3, Me.Label11, Me.txtSc4, Me.Label12, Me.txtSc5}) : Me.MandanteCliente.TabStop = False : Me.MandanteCliente.Bounds = New System.Drawing.Rectangle(113, 3, 700, 103)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox() : Me.GroupBox1.Name = "GroupBox1" : Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.DettStorico}) : Me.GroupBox1.TabStop = False : Me.GroupBox1.Bounds = New System.Drawing.Rectangle(113, 109, 700, 386)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 503)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MandanteCliente)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmPrezzi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listino Prezzi per Quantità"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIDPez As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCodArt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNumLis As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtQnt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPrezzo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSc2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSc3 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSc4 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSc5 As System.Windows.Forms.TextBox
    Friend WithEvents DettStorico As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MandanteCliente As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

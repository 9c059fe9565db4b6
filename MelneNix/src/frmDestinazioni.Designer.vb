<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDestinazioni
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
        Me.cmdApplica = New System.Windows.Forms.Button() : Me.cmdApplica.Name = "cmdApplica" : Me.cmdApplica.Enabled = False : Me.cmdApplica.TabIndex = 104 : Me.cmdApplica.Text = "Applica" : Me.cmdApplica.Bounds = New System.Drawing.Rectangle(10, 164, 84, 30)
        Me.cmdChiudi = New System.Windows.Forms.Button() : Me.cmdChiudi.Name = "cmdChiudi" : Me.cmdChiudi.TabIndex = 105 : Me.cmdChiudi.Text = "Chiudi" : Me.cmdChiudi.Bounds = New System.Drawing.Rectangle(10, 200, 84, 30)
        Me.Label1 = New System.Windows.Forms.Label() : Me.Label1.Name = "Label1" : Me.Label1.AutoSize = True : Me.Label1.Location = New System.Drawing.Point(8, 14) : Me.Label1.Text = "Mandante"
        Me.cbMandante = New System.Windows.Forms.ComboBox() : Me.cbMandante.Name = "cbMandante" : Me.cbMandante.TabIndex = 1 : Me.cbMandante.Bounds = New System.Drawing.Rectangle(8, 30, 250, 21)
        Me.Label2 = New System.Windows.Forms.Label() : Me.Label2.Name = "Label2" : Me.Label2.AutoSize = True : Me.Label2.Location = New System.Drawing.Point(266, 14) : Me.Label2.Text = "ID"
        Me.txtIDMan = New System.Windows.Forms.TextBox() : Me.txtIDMan.Name = "txtIDMan" : Me.txtIDMan.Enabled = False : Me.txtIDMan.TabIndex = 2 : Me.txtIDMan.Bounds = New System.Drawing.Rectangle(266, 30, 50, 21)
        Me.Label3 = New System.Windows.Forms.Label() : Me.Label3.Name = "Label3" : Me.Label3.AutoSize = True : Me.Label3.Location = New System.Drawing.Point(324, 14) : Me.Label3.Text = "Cliente"
        Me.cbCliente = New System.Windows.Forms.ComboBox() : Me.cbCliente.Name = "cbCliente" : Me.cbCliente.TabIndex = 3 : Me.cbCliente.Bounds = New System.Drawing.Rectangle(324, 30, 250, 21)
        Me.Label4 = New System.Windows.Forms.Label() : Me.Label4.Name = "Label4" : Me.Label4.AutoSize = True : Me.Label4.Location = New System.Drawing.Point(582, 14) : Me.Label4.Text = "ID"
        Me.txtIDCliente = New System.Windows.Forms.TextBox() : Me.txtIDCliente.Name = "txtIDCliente" : Me.txtIDCliente.Enabled = False : Me.txtIDCliente.TabIndex = 4 : Me.txtIDCliente.Bounds = New System.Drawing.Rectangle(582, 30, 50, 21)
        Me.Label5 = New System.Windows.Forms.Label() : Me.Label5.Name = "Label5" : Me.Label5.AutoSize = True : Me.Label5.Location = New System.Drawing.Point(8, 56) : Me.Label5.Text = "ID"
        Me.txtIDDest = New System.Windows.Forms.TextBox() : Me.txtIDDest.Name = "txtIDDest" : Me.txtIDDest.Enabled = False : Me.txtIDDest.TabIndex = 5 : Me.txtIDDest.Bounds = New System.Drawing.Rectangle(8, 72, 50, 21)
        Me.Label6 = New System.Windows.Forms.Label() : Me.Label6.Name = "Label6" : Me.Label6.AutoSize = True : Me.Label6.Location = New System.Drawing.Point(66, 56) : Me.Label6.Text = "Nominativo"
        Me.txtNominativo = New System.Windows.Forms.TextBox() : Me.txtNominativo.Name = "txtNominativo" : Me.txtNominativo.TabIndex = 6 : Me.txtNominativo.Bounds = New System.Drawing.Rectangle(66, 72, 300, 21)
        Me.Label7 = New System.Windows.Forms.Label() : Me.Label7.Name = "Label7" : Me.Label7.AutoSize = True : Me.Label7.Location = New System.Drawing.Point(374, 56) : Me.Label7.Text = "Indirizzo"
        Me.txtIndirizzo = New System.Windows.Forms.TextBox() : Me.txtIndirizzo.Name = "txtIndirizzo" : Me.txtIndirizzo.TabIndex = 7 : Me.txtIndirizzo.Bounds = New System.Drawing.Rectangle(374, 72, 300, 21)
        Me.Label8 = New System.Windows.Forms.Label() : Me.Label8.Name = "Label8" : Me.Label8.AutoSize = True : Me.Label8.Location = New System.Drawing.Point(8, 98) : Me.Label8.Text = "CAP"
        Me.txtCap = New System.Windows.Forms.TextBox() : Me.txtCap.Name = "txtCap" : Me.txtCap.TabIndex = 8 : Me.txtCap.Bounds = New System.Drawing.Rectangle(8, 114, 60, 21)
        Me.Label9 = New System.Windows.Forms.Label() : Me.Label9.Name = "Label9" : Me.Label9.AutoSize = True : Me.Label9.Location = New System.Drawing.Point(76, 98) : Me.Label9.Text = "Città"
        Me.txtCitta = New System.Windows.Forms.TextBox() : Me.txtCitta.Name = "txtCitta" : Me.txtCitta.TabIndex = 9 : Me.txtCitta.Bounds = New System.Drawing.Rectangle(76, 114, 200, 21)
        Me.Label10 = New System.Windows.Forms.Label() : Me.Label10.Name = "Label10" : Me.Label10.AutoSize = True : Me.Label10.Location = New System.Drawing.Point(284, 98) : Me.Label10.Text = "Prov."
        Me.txtProvincia = New System.Windows.Forms.TextBox() : Me.txtProvincia.Name = "txtProvincia" : Me.txtProvincia.TabIndex = 10 : Me.txtProvincia.Bounds = New System.Drawing.Rectangle(284, 114, 40, 21)
        Me.Label11 = New System.Windows.Forms.Label() : Me.Label11.Name = "Label11" : Me.Label11.AutoSize = True : Me.Label11.Location = New System.Drawing.Point(332, 98) : Me.Label11.Text = "Telefono"
        Me.txtTelefono = New System.Windows.Forms.TextBox() : Me.txtTelefono.Name = "txtTelefono" : Me.txtTelefono.TabIndex = 11 : Me.txtTelefono.Bounds = New System.Drawing.Rectangle(332, 114, 120, 21)
        Me.txtIDCli = New System.Windows.Forms.TextBox() : Me.txtIDCli.Name = "txtIDCli" : Me.txtIDCli.Visible = False : Me.txtIDCli.Bounds = New System.Drawing.Rectangle(0, 0, 10, 21)
        Me.txtRagSocC = New System.Windows.Forms.TextBox() : Me.txtRagSocC.Name = "txtRagSocC" : Me.txtRagSocC.Visible = False : Me.txtRagSocC.Bounds = New System.Drawing.Rectangle(0, 0, 10, 21)
        Me.cbCompetenzaV = New System.Windows.Forms.ComboBox() : Me.cbCompetenzaV.Name = "cbCompetenzaV" : Me.cbCompetenzaV.Visible = False : Me.cbCompetenzaV.Bounds = New System.Drawing.Rectangle(0, 0, 10, 21)
        Me.txtNumeroV = New System.Windows.Forms.TextBox() : Me.txtNumeroV.Name = "txtNumeroV" : Me.txtNumeroV.Visible = False : Me.txtNumeroV.Bounds = New System.Drawing.Rectangle(0, 0, 10, 21)
        Dim colID As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colID", .HeaderText = "ID", .ReadOnly = True, .Width = 40}
        Dim colNominativo As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colNominativo", .HeaderText = "Nominativo", .ReadOnly = True, .Width = 170}
        Dim colIndirizzo As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colIndirizzo", .HeaderText = "Indirizzo", .ReadOnly = True, .Width = 170}
        Dim colCap As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colCap", .HeaderText = "CAP", .ReadOnly = True, .Width = 50}
        Dim colCitta As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colCitta", .HeaderText = "Città", .ReadOnly = True, .Width = 110}
        Dim colProvincia As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colProvincia", .HeaderText = "Prov.", .ReadOnly = True, .Width = 40}
        Dim colTelefono As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colTelefono", .HeaderText = "Telefono", .ReadOnly = True, .Width = 90}
        Me.GridDestinazioni = New System.Windows.Forms.DataGridView() : Me.GridDestinazioni.Name = "GridDestinazioni" : Me.GridDestinazioni.AllowUserToAddRows = False : Me.GridDestinazioni.AllowUserToDeleteRows = False : Me.GridDestinazioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize : Me.GridDestinazioni.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colID, colNominativo, colIndirizzo, colCap, colCitta, colProvincia, colTelefono}) : Me.GridDestinazioni.ReadOnly = True : Me.GridDestinazioni.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect : Me.GridDestinazioni.TabIndex = 50 : Me.GridDestinazioni.Bounds = New System.Drawing.Rectangle(8, 18, 684, 360)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox() : Me.GroupBox2.Name = "GroupBox2" : Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdCerca, Me.cmdNuovo, Me.cmdSalva, Me.cmdElimina, Me.cmdApplica, Me.cmdChiudi}) : Me.GroupBox2.TabStop = False : Me.GroupBox2.Bounds = New System.Drawing.Rectangle(3, 3, 104, 242)
        Me.MandanteCliente = New System.Windows.Forms.GroupBox() : Me.MandanteCliente.Name = "MandanteCliente" : Me.MandanteCliente.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.cbMandante, Me.Label2, Me.txtIDMan, Me.Label3, Me.cbCliente, Me.Label4, Me.txtIDCliente, Me.Label5, Me.txtIDDest, Me.Label6, Me.txtNominativo, Me.Label7, Me.txtIndirizzo, Me.Label8, Me.txtCap, Me.Label9, Me.txtCitta, Me.Label10, Me.txtProvincia, Me.Label11, Me.txtTelefono, Me.txtIDCli, Me.txtRagSocC, Me.cbCompetenzaV, Me.txtNumeroV}) : Me.MandanteCliente.TabStop = False : Me.MandanteCliente.Bounds = New System.Drawing.Rectangle(113, 3, 700, 145)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox() : Me.GroupBox1.Name = "GroupBox1" : Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridDestinazioni}) : Me.GroupBox1.TabStop = False : Me.GroupBox1.Bounds = New System.Drawing.Rectangle(113, 151, 700, 386)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 545)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MandanteCliente)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmDestinazioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Destinazioni Merce"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdApplica As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIDCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIDDest As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNominativo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCap As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCitta As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents txtRagSocC As System.Windows.Forms.TextBox
    Friend WithEvents cbCompetenzaV As System.Windows.Forms.ComboBox
    Friend WithEvents txtNumeroV As System.Windows.Forms.TextBox
    Friend WithEvents GridDestinazioni As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MandanteCliente As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

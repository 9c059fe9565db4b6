<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgenzia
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
        Me.txtIDAgenzia = New System.Windows.Forms.TextBox() : Me.txtIDAgenzia.Name = "txtIDAgenzia" : Me.txtIDAgenzia.Enabled = False : Me.txtIDAgenzia.TabIndex = 1 : Me.txtIDAgenzia.Bounds = New System.Drawing.Rectangle(8, 30, 50, 21)
        Me.Label2 = New System.Windows.Forms.Label() : Me.Label2.Name = "Label2" : Me.Label2.AutoSize = True : Me.Label2.Location = New System.Drawing.Point(66, 14) : Me.Label2.Text = "Ragione sociale"
        Me.txtRagSoc = New System.Windows.Forms.TextBox() : Me.txtRagSoc.Name = "txtRagSoc" : Me.txtRagSoc.TabIndex = 2 : Me.txtRagSoc.Bounds = New System.Drawing.Rectangle(66, 30, 300, 21)
        Me.Label3 = New System.Windows.Forms.Label() : Me.Label3.Name = "Label3" : Me.Label3.AutoSize = True : Me.Label3.Location = New System.Drawing.Point(374, 14) : Me.Label3.Text = "Descrizione"
        Me.txtDescrizione = New System.Windows.Forms.TextBox() : Me.txtDescrizione.Name = "txtDescrizione" : Me.txtDescrizione.TabIndex = 3 : Me.txtDescrizione.Bounds = New System.Drawing.Rectangle(374, 30, 300, 21)
        Me.Label4 = New System.Windows.Forms.Label() : Me.Label4.Name = "Label4" : Me.Label4.AutoSize = True : Me.Label4.Location = New System.Drawing.Point(8, 56) : Me.Label4.Text = "Partita IVA"
        Me.txtPartIva = New System.Windows.Forms.TextBox() : Me.txtPartIva.Name = "txtPartIva" : Me.txtPartIva.TabIndex = 4 : Me.txtPartIva.Bounds = New System.Drawing.Rectangle(8, 72, 120, 21)
        Me.Label5 = New System.Windows.Forms.Label() : Me.Label5.Name = "Label5" : Me.Label5.AutoSize = True : Me.Label5.Location = New System.Drawing.Point(136, 56) : Me.Label5.Text = "Codice fiscale"
        Me.txtCodFis = New System.Windows.Forms.TextBox() : Me.txtCodFis.Name = "txtCodFis" : Me.txtCodFis.TabIndex = 5 : Me.txtCodFis.Bounds = New System.Drawing.Rectangle(136, 72, 150, 21)
        Me.Label6 = New System.Windows.Forms.Label() : Me.Label6.Name = "Label6" : Me.Label6.AutoSize = True : Me.Label6.Location = New System.Drawing.Point(294, 56) : Me.Label6.Text = "REA"
        Me.txtRea = New System.Windows.Forms.TextBox() : Me.txtRea.Name = "txtRea" : Me.txtRea.TabIndex = 6 : Me.txtRea.Bounds = New System.Drawing.Rectangle(294, 72, 120, 21)
        Me.Label7 = New System.Windows.Forms.Label() : Me.Label7.Name = "Label7" : Me.Label7.AutoSize = True : Me.Label7.Location = New System.Drawing.Point(8, 98) : Me.Label7.Text = "Indirizzo"
        Me.txtIndirizzo = New System.Windows.Forms.TextBox() : Me.txtIndirizzo.Name = "txtIndirizzo" : Me.txtIndirizzo.TabIndex = 7 : Me.txtIndirizzo.Bounds = New System.Drawing.Rectangle(8, 114, 300, 21)
        Me.Label8 = New System.Windows.Forms.Label() : Me.Label8.Name = "Label8" : Me.Label8.AutoSize = True : Me.Label8.Location = New System.Drawing.Point(316, 98) : Me.Label8.Text = "CAP"
        Me.txtCap = New System.Windows.Forms.TextBox() : Me.txtCap.Name = "txtCap" : Me.txtCap.TabIndex = 8 : Me.txtCap.Bounds = New System.Drawing.Rectangle(316, 114, 60, 21)
        Me.Label9 = New System.Windows.Forms.Label() : Me.Label9.Name = "Label9" : Me.Label9.AutoSize = True : Me.Label9.Location = New System.Drawing.Point(384, 98) : Me.Label9.Text = "Città"
        Me.txtCitta = New System.Windows.Forms.TextBox() : Me.txtCitta.Name = "txtCitta" : Me.txtCitta.TabIndex = 9 : Me.txtCitta.Bounds = New System.Drawing.Rectangle(384, 114, 200, 21)
        Me.Label10 = New System.Windows.Forms.Label() : Me.Label10.Name = "Label10" : Me.Label10.AutoSize = True : Me.Label10.Location = New System.Drawing.Point(592, 98) : Me.Label10.Text = "Prov."
        Me.txtProvincia = New System.Windows.Forms.TextBox() : Me.txtProvincia.Name = "txtProvincia" : Me.txtProvincia.TabIndex = 10 : Me.txtProvincia.Bounds = New System.Drawing.Rectangle(592, 114, 40, 21)
        Me.Label11 = New System.Windows.Forms.Label() : Me.Label11.Name = "Label11" : Me.Label11.AutoSize = True : Me.Label11.Location = New System.Drawing.Point(8, 140) : Me.Label11.Text = "Telefono"
        Me.txtTelefono = New System.Windows.Forms.TextBox() : Me.txtTelefono.Name = "txtTelefono" : Me.txtTelefono.TabIndex = 11 : Me.txtTelefono.Bounds = New System.Drawing.Rectangle(8, 156, 120, 21)
        Me.Label12 = New System.Windows.Forms.Label() : Me.Label12.Name = "Label12" : Me.Label12.AutoSize = True : Me.Label12.Location = New System.Drawing.Point(136, 140) : Me.Label12.Text = "Fax"
        Me.txtFax = New System.Windows.Forms.TextBox() : Me.txtFax.Name = "txtFax" : Me.txtFax.TabIndex = 12 : Me.txtFax.Bounds = New System.Drawing.Rectangle(136, 156, 120, 21)
        Me.Label13 = New System.Windows.Forms.Label() : Me.Label13.Name = "Label13" : Me.Label13.AutoSize = True : Me.Label13.Location = New System.Drawing.Point(264, 140) : Me.Label13.Text = "Cellulare"
        Me.txtCellulare = New System.Windows.Forms.TextBox() : Me.txtCellulare.Name = "txtCellulare" : Me.txtCellulare.TabIndex = 13 : Me.txtCellulare.Bounds = New System.Drawing.Rectangle(264, 156, 120, 21)
        Dim colID As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colID", .HeaderText = "ID", .ReadOnly = True, .Width = 40}
        Dim colRagSoc As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colRagSoc", .HeaderText = "Ragione sociale", .ReadOnly = True, .Width = 220}
        Dim colDescrizione As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colDescrizione", .HeaderText = "Descrizione", .ReadOnly = True, .Width = 200}
        Dim colCitta As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colCitta", .HeaderText = "Città", .ReadOnly = True, .Width = 120}
        Dim colTelefono As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colTelefono", .HeaderText = "Telefono", .ReadOnly = True, .Width = 90}
        Me.GridAgenzia = New System.Windows.Forms.DataGridView() : Me.GridAgenzia.Name = "GridAgenzia" : Me.GridAgenzia.AllowUserToAddRows = False : Me.GridAgenzia.AllowUserToDeleteRows = False : Me.GridAgenzia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize : Me.GridAgenzia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colID, colRagSoc, colDescrizione, colCitta, colTelefono}) : Me.GridAgenzia.ReadOnly = True : Me.GridAgenzia.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect : Me.GridAgenzia.TabIndex = 50 : Me.GridAgenzia.Bounds = New System.Drawing.Rectangle(8, 18, 684, 360)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox() : Me.GroupBox2.Name = "GroupBox2" : Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdNuovo, Me.cmdSalva, Me.cmdElimina, Me.cmdChiudi}) : Me.GroupBox2.TabStop = False : Me.GroupBox2.Bounds = New System.Drawing.Rectangle(3, 3, 104, 170)
        Me.MandanteCliente = New System.Windows.Forms.GroupBox() : Me.MandanteCliente.Name = "MandanteCliente" : Me.MandanteCliente.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtIDAgenzia, Me.Label2, Me.txtRagSoc, Me.Label3, Me.txtDescrizione, Me.Label4, Me.txtPartIva, Me.Label5, Me.txtCodFis, Me.Label6, Me.txtRea, Me.Label7, Me.txtIndirizzo, Me.Label8, Me.txtCap, Me.Label9, Me.txtCitta, Me.Label10, Me.txtProvincia, Me.Label11, Me.txtTelefono, Me.Label12, Me.txtFax, Me.Label13, Me.txtCellulare}) : Me.MandanteCliente.TabStop = False : Me.MandanteCliente.Bounds = New System.Drawing.Rectangle(113, 3, 700, 187)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox() : Me.GroupBox1.Name = "GroupBox1" : Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridAgenzia}) : Me.GroupBox1.TabStop = False : Me.GroupBox1.Bounds = New System.Drawing.Rectangle(113, 193, 700, 386)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 587)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MandanteCliente)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmAgenzia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agenzia"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIDAgenzia As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRagSoc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPartIva As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCodFis As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRea As System.Windows.Forms.TextBox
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
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCellulare As System.Windows.Forms.TextBox
    Friend WithEvents GridAgenzia As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MandanteCliente As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

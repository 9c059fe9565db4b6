<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrezziN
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
        Me.Label3 = New System.Windows.Forms.Label() : Me.Label3.Name = "Label3" : Me.Label3.AutoSize = True : Me.Label3.Location = New System.Drawing.Point(324, 14) : Me.Label3.Text = "Cliente"
        Me.cbCliente = New System.Windows.Forms.ComboBox() : Me.cbCliente.Name = "cbCliente" : Me.cbCliente.TabIndex = 3 : Me.cbCliente.Bounds = New System.Drawing.Rectangle(324, 30, 250, 21)
        Me.Label4 = New System.Windows.Forms.Label() : Me.Label4.Name = "Label4" : Me.Label4.AutoSize = True : Me.Label4.Location = New System.Drawing.Point(582, 14) : Me.Label4.Text = "ID"
        Me.txtIDCli = New System.Windows.Forms.TextBox() : Me.txtIDCli.Name = "txtIDCli" : Me.txtIDCli.Enabled = False : Me.txtIDCli.TabIndex = 4 : Me.txtIDCli.Bounds = New System.Drawing.Rectangle(582, 30, 50, 21)
        Me.Label5 = New System.Windows.Forms.Label() : Me.Label5.Name = "Label5" : Me.Label5.AutoSize = True : Me.Label5.Location = New System.Drawing.Point(8, 56) : Me.Label5.Text = "ID"
        Me.txtIDRiga = New System.Windows.Forms.TextBox() : Me.txtIDRiga.Name = "txtIDRiga" : Me.txtIDRiga.Enabled = False : Me.txtIDRiga.TabIndex = 5 : Me.txtIDRiga.Bounds = New System.Drawing.Rectangle(8, 72, 50, 21)
        Me.Label6 = New System.Windows.Forms.Label() : Me.Label6.Name = "Label6" : Me.Label6.AutoSize = True : Me.Label6.Location = New System.Drawing.Point(66, 56) : Me.Label6.Text = "Codice articolo"
        Me.txtCodArt = New System.Windows.Forms.TextBox() : Me.txtCodArt.Name = "txtCodArt" : Me.txtCodArt.TabIndex = 6 : Me.txtCodArt.Bounds = New System.Drawing.Rectangle(66, 72, 120, 21)
        Me.Label7 = New System.Windows.Forms.Label() : Me.Label7.Name = "Label7" : Me.Label7.AutoSize = True : Me.Label7.Location = New System.Drawing.Point(194, 56) : Me.Label7.Text = "Descrizione"
        Me.txtDescrizione = New System.Windows.Forms.TextBox() : Me.txtDescrizione.Name = "txtDescrizione" : Me.txtDescrizione.TabIndex = 7 : Me.txtDescrizione.Bounds = New System.Drawing.Rectangle(194, 72, 300, 21)
        Me.Label8 = New System.Windows.Forms.Label() : Me.Label8.Name = "Label8" : Me.Label8.AutoSize = True : Me.Label8.Location = New System.Drawing.Point(502, 56) : Me.Label8.Text = "U.M."
        Me.txtUM = New System.Windows.Forms.TextBox() : Me.txtUM.Name = "txtUM" : Me.txtUM.TabIndex = 8 : Me.txtUM.Bounds = New System.Drawing.Rectangle(502, 72, 50, 21)
        Me.Label9 = New System.Windows.Forms.Label() : Me.Label9.Name = "Label9" : Me.Label9.AutoSize = True : Me.Label9.Location = New System.Drawing.Point(560, 56) : Me.Label9.Text = "Conf."
        Me.txtConfezione = New System.Windows.Forms.TextBox() : Me.txtConfezione.Name = "txtConfezione" : Me.txtConfezione.TabIndex = 9 : Me.txtConfezione.Bounds = New System.Drawing.Rectangle(560, 72, 60, 21)
        Me.Label11 = New System.Windows.Forms.Label() : Me.Label11.Name = "Label11" : Me.Label11.AutoSize = True : Me.Label11.Location = New System.Drawing.Point(628, 56) : Me.Label11.Text = "Quantità"
        Me.txtQuantita = New System.Windows.Forms.TextBox() : Me.txtQuantita.Name = "txtQuantita" : Me.txtQuantita.TabIndex = 10 : Me.txtQuantita.Bounds = New System.Drawing.Rectangle(628, 72, 70, 21)
        Me.Label12 = New System.Windows.Forms.Label() : Me.Label12.Name = "Label12" : Me.Label12.AutoSize = True : Me.Label12.Location = New System.Drawing.Point(8, 98) : Me.Label12.Text = "Prezzo"
        Me.txtPrezzo = New System.Windows.Forms.TextBox() : Me.txtPrezzo.Name = "txtPrezzo" : Me.txtPrezzo.TabIndex = 11 : Me.txtPrezzo.Bounds = New System.Drawing.Rectangle(8, 114, 90, 21)
        Me.Label13 = New System.Windows.Forms.Label() : Me.Label13.Name = "Label13" : Me.Label13.AutoSize = True : Me.Label13.Location = New System.Drawing.Point(106, 98) : Me.Label13.Text = "% IVA"
        Me.txtPercIva = New System.Windows.Forms.TextBox() : Me.txtPercIva.Name = "txtPercIva" : Me.txtPercIva.TabIndex = 12 : Me.txtPercIva.Bounds = New System.Drawing.Rectangle(106, 114, 50, 21)
        Me.Label14 = New System.Windows.Forms.Label() : Me.Label14.Name = "Label14" : Me.Label14.AutoSize = True : Me.Label14.Location = New System.Drawing.Point(164, 98) : Me.Label14.Text = "% Az."
        Me.txtPercAz = New System.Windows.Forms.TextBox() : Me.txtPercAz.Name = "txtPercAz" : Me.txtPercAz.TabIndex = 13 : Me.txtPercAz.Bounds = New System.Drawing.Rectangle(164, 114, 50, 21)
        Me.Label10 = New System.Windows.Forms.Label() : Me.Label10.Name = "Label10" : Me.Label10.AutoSize = True : Me.Label10.Location = New System.Drawing.Point(222, 98) : Me.Label10.Text = "Sc.1" : Me.Label10.Visible = False
        Me.txtSc1 = New System.Windows.Forms.TextBox() : Me.txtSc1.Name = "txtSc1" : Me.txtSc1.TabIndex = 14 : Me.txtSc1.Visible = False : Me.txtSc1.Bounds = New System.Drawing.Rectangle(222, 114, 50, 21)
        Me.Label15 = New System.Windows.Forms.Label() : Me.Label15.Name = "Label15" : Me.Label15.AutoSize = True : Me.Label15.Location = New System.Drawing.Point(280, 98) : Me.Label15.Text = "Sc.2" : Me.Label15.Visible = False
        Me.txtSc2 = New System.Windows.Forms.TextBox() : Me.txtSc2.Name = "txtSc2" : Me.txtSc2.TabIndex = 15 : Me.txtSc2.Visible = False : Me.txtSc2.Bounds = New System.Drawing.Rectangle(280, 114, 50, 21)
        Me.Label32 = New System.Windows.Forms.Label() : Me.Label32.Name = "Label32" : Me.Label32.AutoSize = True : Me.Label32.Location = New System.Drawing.Point(338, 98) : Me.Label32.Text = "Sc.3" : Me.Label32.Visible = False
        Me.txtSc3 = New System.Windows.Forms.TextBox() : Me.txtSc3.Name = "txtSc3" : Me.txtSc3.TabIndex = 16 : Me.txtSc3.Visible = False : Me.txtSc3.Bounds = New System.Drawing.Rectangle(338, 114, 50, 21)
        Me.Label34 = New System.Windows.Forms.Label() : Me.Label34.Name = "Label34" : Me.Label34.AutoSize = True : Me.Label34.Location = New System.Drawing.Point(396, 98) : Me.Label34.Text = "Sc.4" : Me.Label34.Visible = False
        Me.txtSc4 = New System.Windows.Forms.TextBox() : Me.txtSc4.Name = "txtSc4" : Me.txtSc4.TabIndex = 17 : Me.txtSc4.Visible = False : Me.txtSc4.Bounds = New System.Drawing.Rectangle(396, 114, 50, 21)
        Me.Label35 = New System.Windows.Forms.Label() : Me.Label35.Name = "Label35" : Me.Label35.AutoSize = True : Me.Label35.Location = New System.Drawing.Point(454, 98) : Me.Label35.Text = "Sc.5" : Me.Label35.Visible = False
        Me.txtSc5 = New System.Windows.Forms.TextBox() : Me.txtSc5.Name = "txtSc5" : Me.txtSc5.TabIndex = 18 : Me.txtSc5.Visible = False : Me.txtSc5.Bounds = New System.Drawing.Rectangle(454, 114, 50, 21)
        Dim colID As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colID", .HeaderText = "ID", .ReadOnly = True, .Width = 40}
        Dim colMandante As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colMandante", .HeaderText = "Mandante", .ReadOnly = True, .Width = 110}
        Dim colCliente As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colCliente", .HeaderText = "Cliente", .ReadOnly = True, .Width = 110}
        Dim colCodArt As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colCodArt", .HeaderText = "Codice", .ReadOnly = True, .Width = 80}
        Dim colDescrizione As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colDescrizione", .HeaderText = "Descrizione", .ReadOnly = True, .Width = 160}
        Dim colUM As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colUM", .HeaderText = "U.M.", .ReadOnly = True, .Width = 40}
        Dim colConfezione As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colConfezione", .HeaderText = "Conf.", .ReadOnly = True, .Width = 45}
        Dim colQuantita As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colQuantita", .HeaderText = "Quantità", .ReadOnly = True, .Width = 55}
        Dim colPrezzo As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colPrezzo", .HeaderText = "Prezzo", .ReadOnly = True, .Width = 70}
        Dim colPercIva As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colPercIva", .HeaderText = "% IVA", .ReadOnly = True, .Width = 45}
        Dim colPercAz As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colPercAz", .HeaderText = "% Az.", .ReadOnly = True, .Width = 45, .Visible = False}
        Dim colSc1 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc1", .HeaderText = "Sc.1", .ReadOnly = True, .Width = 40, .Visible = False}
        Dim colSc2 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc2", .HeaderText = "Sc.2", .ReadOnly = True, .Width = 40, .Visible = False}
        Dim colSc3 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc3", .HeaderText = "Sc.3", .ReadOnly = True, .Width = 40, .Visible = False}
        Dim colSc4 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc4", .HeaderText = "Sc.4", .ReadOnly = True, .Width = 40, .Visible = False}
        Dim colSc5 As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSc5", .HeaderText = "Sc.5", .ReadOnly = True, .Width = 40, .Visible = False}
        Me.DettStorico = New System.Windows.Forms.DataGridView() : Me.DettStorico.Name = "DettStorico" : Me.DettStorico.AllowUserToAddRows = False : Me.DettStorico.AllowUserToDeleteRows = False : Me.DettStorico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize : Me.DettStorico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colID, colMandante, colCliente, colCodArt, colDescrizione, colUM, colConfezione, colQuantita, colPrezzo, colPercIva, colPercAz, colSc1, colSc2, colSc3, colSc4, colSc5}) : Me.DettStorico.ReadOnly = True : Me.DettStorico.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect : Me.DettStorico.TabIndex = 50 : Me.DettStorico.Bounds = New System.Drawing.Rectangle(8, 18, 744, 360)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox() : Me.GroupBox2.Name = "GroupBox2" : Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdCerca, Me.cmdNuovo, Me.cmdSalva, Me.cmdElimina, Me.cmdChiudi}) : Me.GroupBox2.TabStop = False : Me.GroupBox2.Bounds = New System.Drawing.Rectangle(3, 3, 104, 206)
        Me.MandanteCliente = New System.Windows.Forms.GroupBox() : Me.MandanteCliente.Name = "MandanteCliente" : Me.MandanteCliente.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.cbMandante, Me.Label2, Me.txtIDMan, Me.Label3, Me.cbCliente, Me.Label4, Me.txtIDCli, Me.Label5, Me.txtIDRiga, Me.Label6, Me.txtCodArt, Me.Label7, Me.txtDescrizione, Me.Label8, Me.txtUM, Me.Label9, Me.txtConfezione, Me.Label11, Me.txtQuantita, Me.Label12, Me.txtPrezzo, Me.Label13, Me.txtPercIva, Me.Label14, Me.txtPercAz, Me.Label10, Me.txtSc1, Me.Label15, Me.txtSc2, Me.Label32, Me.txtSc3, Me.Label34, Me.txtSc4, Me.Label35, Me.txtSc5}) : Me.MandanteCliente.TabStop = False : Me.MandanteCliente.Bounds = New System.Drawing.Rectangle(113, 3, 760, 145)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox() : Me.GroupBox1.Name = "GroupBox1" : Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.DettStorico}) : Me.GroupBox1.TabStop = False : Me.GroupBox1.Bounds = New System.Drawing.Rectangle(113, 151, 760, 386)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 545)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MandanteCliente)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmPrezziN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listino Prezzi Netti"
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
    Friend WithEvents cbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIDRiga As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCodArt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtUM As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtConfezione As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtQuantita As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPrezzo As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtPercIva As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtPercAz As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSc2 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtSc3 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtSc4 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtSc5 As System.Windows.Forms.TextBox
    Friend WithEvents DettStorico As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MandanteCliente As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

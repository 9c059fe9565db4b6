<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMandCli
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.cmdNuovo = New System.Windows.Forms.Button() : Me.cmdNuovo.Name = "cmdNuovo" : Me.cmdNuovo.TabIndex = 100 : Me.cmdNuovo.Text = "Nuovo" : Me.cmdNuovo.Bounds = New System.Drawing.Rectangle(10, 20, 84, 30)
        Me.cmdModifica = New System.Windows.Forms.Button() : Me.cmdModifica.Name = "cmdModifica" : Me.cmdModifica.Enabled = False : Me.cmdModifica.TabIndex = 101 : Me.cmdModifica.Text = "Modifica" : Me.cmdModifica.Bounds = New System.Drawing.Rectangle(10, 56, 84, 30)
        Me.cmdSalva = New System.Windows.Forms.Button() : Me.cmdSalva.Name = "cmdSalva" : Me.cmdSalva.Enabled = False : Me.cmdSalva.TabIndex = 102 : Me.cmdSalva.Text = "Salva" : Me.cmdSalva.Bounds = New System.Drawing.Rectangle(10, 92, 84, 30)
        Me.cmdElimina = New System.Windows.Forms.Button() : Me.cmdElimina.Name = "cmdElimina" : Me.cmdElimina.Enabled = False : Me.cmdElimina.TabIndex = 103 : Me.cmdElimina.Text = "Elimina" : Me.cmdElimina.Bounds = New System.Drawing.Rectangle(10, 128, 84, 30)
        Me.cmdChiudi = New System.Windows.Forms.Button() : Me.cmdChiudi.Name = "cmdChiudi" : Me.cmdChiudi.TabIndex = 104 : Me.cmdChiudi.Text = "Chiudi" : Me.cmdChiudi.Bounds = New System.Drawing.Rectangle(10, 164, 84, 30)
        Me.Label1 = New System.Windows.Forms.Label() : Me.Label1.Name = "Label1" : Me.Label1.AutoSize = True : Me.Label1.Location = New System.Drawing.Point(8, 14) : Me.Label1.Text = "Cliente"
        Me.txtRagSocC = New System.Windows.Forms.TextBox() : Me.txtRagSocC.Name = "txtRagSocC" : Me.txtRagSocC.Enabled = False : Me.txtRagSocC.TabIndex = 1 : Me.txtRagSocC.Bounds = New System.Drawing.Rectangle(8, 30, 300, 21)
        Me.Label2 = New System.Windows.Forms.Label() : Me.Label2.Name = "Label2" : Me.Label2.AutoSize = True : Me.Label2.Location = New System.Drawing.Point(316, 14) : Me.Label2.Text = "ID"
        Me.txtIDCli = New System.Windows.Forms.TextBox() : Me.txtIDCli.Name = "txtIDCli" : Me.txtIDCli.Enabled = False : Me.txtIDCli.TabIndex = 2 : Me.txtIDCli.Bounds = New System.Drawing.Rectangle(316, 30, 50, 21)
        Me.Label3 = New System.Windows.Forms.Label() : Me.Label3.Name = "Label3" : Me.Label3.AutoSize = True : Me.Label3.Location = New System.Drawing.Point(374, 14) : Me.Label3.Text = "Scheda"
        Me.txtIDCliente = New System.Windows.Forms.TextBox() : Me.txtIDCliente.Name = "txtIDCliente" : Me.txtIDCliente.Enabled = False : Me.txtIDCliente.TabIndex = 3 : Me.txtIDCliente.Bounds = New System.Drawing.Rectangle(374, 30, 50, 21)
        Me.Label4 = New System.Windows.Forms.Label() : Me.Label4.Name = "Label4" : Me.Label4.AutoSize = True : Me.Label4.Location = New System.Drawing.Point(8, 56) : Me.Label4.Text = "Mandante"
        Me.cbMandante = New System.Windows.Forms.ComboBox() : Me.cbMandante.Name = "cbMandante" : Me.cbMandante.TabIndex = 4 : Me.cbMandante.Bounds = New System.Drawing.Rectangle(8, 72, 300, 21)
        Me.Label5 = New System.Windows.Forms.Label() : Me.Label5.Name = "Label5" : Me.Label5.AutoSize = True : Me.Label5.Location = New System.Drawing.Point(316, 56) : Me.Label5.Text = "ID"
        Me.txtIDMan = New System.Windows.Forms.TextBox() : Me.txtIDMan.Name = "txtIDMan" : Me.txtIDMan.Enabled = False : Me.txtIDMan.TabIndex = 5 : Me.txtIDMan.Bounds = New System.Drawing.Rectangle(316, 72, 50, 21)
        Me.Label6 = New System.Windows.Forms.Label() : Me.Label6.Name = "Label6" : Me.Label6.AutoSize = True : Me.Label6.Location = New System.Drawing.Point(374, 56) : Me.Label6.Text = "Agente"
        Me.cbAgente = New System.Windows.Forms.ComboBox() : Me.cbAgente.Name = "cbAgente" : Me.cbAgente.TabIndex = 6 : Me.cbAgente.Bounds = New System.Drawing.Rectangle(374, 72, 250, 21)
        Me.Label7 = New System.Windows.Forms.Label() : Me.Label7.Name = "Label7" : Me.Label7.AutoSize = True : Me.Label7.Location = New System.Drawing.Point(632, 56) : Me.Label7.Text = "ID"
        Me.txtIDAge = New System.Windows.Forms.TextBox() : Me.txtIDAge.Name = "txtIDAge" : Me.txtIDAge.Enabled = False : Me.txtIDAge.TabIndex = 7 : Me.txtIDAge.Bounds = New System.Drawing.Rectangle(632, 72, 50, 21)
        Me.Label8 = New System.Windows.Forms.Label() : Me.Label8.Name = "Label8" : Me.Label8.AutoSize = True : Me.Label8.Location = New System.Drawing.Point(8, 98) : Me.Label8.Text = "Pagamento"
        Me.cbTipoPagamento = New System.Windows.Forms.ComboBox() : Me.cbTipoPagamento.Name = "cbTipoPagamento" : Me.cbTipoPagamento.TabIndex = 8 : Me.cbTipoPagamento.Bounds = New System.Drawing.Rectangle(8, 114, 300, 21)
        Me.Label9 = New System.Windows.Forms.Label() : Me.Label9.Name = "Label9" : Me.Label9.AutoSize = True : Me.Label9.Location = New System.Drawing.Point(316, 98) : Me.Label9.Text = "ID"
        Me.txtIDPag = New System.Windows.Forms.TextBox() : Me.txtIDPag.Name = "txtIDPag" : Me.txtIDPag.Enabled = False : Me.txtIDPag.TabIndex = 9 : Me.txtIDPag.Bounds = New System.Drawing.Rectangle(316, 114, 50, 21)
        Me.Label10 = New System.Windows.Forms.Label() : Me.Label10.Name = "Label10" : Me.Label10.AutoSize = True : Me.Label10.Location = New System.Drawing.Point(374, 98) : Me.Label10.Text = "Listino"
        Me.txtListino = New System.Windows.Forms.TextBox() : Me.txtListino.Name = "txtListino" : Me.txtListino.TabIndex = 10 : Me.txtListino.Bounds = New System.Drawing.Rectangle(374, 114, 50, 21)
        Me.Label11 = New System.Windows.Forms.Label() : Me.Label11.Name = "Label11" : Me.Label11.AutoSize = True : Me.Label11.Location = New System.Drawing.Point(432, 98) : Me.Label11.Text = "Cod. Ditta"
        Me.txtDitCod = New System.Windows.Forms.TextBox() : Me.txtDitCod.Name = "txtDitCod" : Me.txtDitCod.TabIndex = 11 : Me.txtDitCod.Bounds = New System.Drawing.Rectangle(432, 114, 120, 21)
        Me.Label12 = New System.Windows.Forms.Label() : Me.Label12.Name = "Label12" : Me.Label12.AutoSize = True : Me.Label12.Location = New System.Drawing.Point(8, 140) : Me.Label12.Text = "Sc.1"
        Me.txtSc1 = New System.Windows.Forms.TextBox() : Me.txtSc1.Name = "txtSc1" : Me.txtSc1.TabIndex = 12 : Me.txtSc1.Bounds = New System.Drawing.Rectangle(8, 156, 50, 21)
        Me.Label13 = New System.Windows.Forms.Label() : Me.Label13.Name = "Label13" : Me.Label13.AutoSize = True : Me.Label13.Location = New System.Drawing.Point(66, 140) : Me.Label13.Text = "Sc.2"
        Me.txtSc2 = New System.Windows.Forms.TextBox() : Me.txtSc2.Name = "txtSc2" : Me.txtSc2.TabIndex = 13 : Me.txtSc2.Bounds = New System.Drawing.Rectangle(66, 156, 50, 21)
        Me.Label14 = New System.Windows.Forms.Label() : Me.Label14.Name = "Label14" : Me.Label14.AutoSize = True : Me.Label14.Location = New System.Drawing.Point(124, 140) : Me.Label14.Text = "Sc.3"
        Me.txtSc3 = New System.Windows.Forms.TextBox() : Me.txtSc3.Name = "txtSc3" : Me.txtSc3.TabIndex = 14 : Me.txtSc3.Bounds = New System.Drawing.Rectangle(124, 156, 50, 21)
        Me.Label15 = New System.Windows.Forms.Label() : Me.Label15.Name = "Label15" : Me.Label15.AutoSize = True : Me.Label15.Location = New System.Drawing.Point(182, 140) : Me.Label15.Text = "Sc.4"
        Me.txtSc4 = New System.Windows.Forms.TextBox() : Me.txtSc4.Name = "txtSc4" : Me.txtSc4.TabIndex = 15 : Me.txtSc4.Bounds = New System.Drawing.Rectangle(182, 156, 50, 21)
        Me.Label16 = New System.Windows.Forms.Label() : Me.Label16.Name = "Label16" : Me.Label16.AutoSize = True : Me.Label16.Location = New System.Drawing.Point(240, 140) : Me.Label16.Text = "Sc.5"
        Me.txtSc5 = New System.Windows.Forms.TextBox() : Me.txtSc5.Name = "txtSc5" : Me.txtSc5.TabIndex = 16 : Me.txtSc5.Bounds = New System.Drawing.Rectangle(240, 156, 50, 21)
        Me.Label17 = New System.Windows.Forms.Label() : Me.Label17.Name = "Label17" : Me.Label17.AutoSize = True : Me.Label17.Location = New System.Drawing.Point(306, 140) : Me.Label17.Text = "% Az"
        Me.txtPercAz = New System.Windows.Forms.TextBox() : Me.txtPercAz.Name = "txtPercAz" : Me.txtPercAz.TabIndex = 17 : Me.txtPercAz.Bounds = New System.Drawing.Rectangle(306, 156, 50, 21)
        Me.Label18 = New System.Windows.Forms.Label() : Me.Label18.Name = "Label18" : Me.Label18.AutoSize = True : Me.Label18.Location = New System.Drawing.Point(364, 140) : Me.Label18.Text = "% Ag"
        Me.txtPercAg = New System.Windows.Forms.TextBox() : Me.txtPercAg.Name = "txtPercAg" : Me.txtPercAg.TabIndex = 18 : Me.txtPercAg.Bounds = New System.Drawing.Rectangle(364, 156, 50, 21)
        Me.Label19 = New System.Windows.Forms.Label() : Me.Label19.Name = "Label19" : Me.Label19.AutoSize = True : Me.Label19.Location = New System.Drawing.Point(422, 140) : Me.Label19.Text = "% Ag1"
        Me.txtPercAg1 = New System.Windows.Forms.TextBox() : Me.txtPercAg1.Name = "txtPercAg1" : Me.txtPercAg1.TabIndex = 19 : Me.txtPercAg1.Bounds = New System.Drawing.Rectangle(422, 156, 50, 21)
        Me.Label20 = New System.Windows.Forms.Label() : Me.Label20.Name = "Label20" : Me.Label20.AutoSize = True : Me.Label20.Location = New System.Drawing.Point(8, 182) : Me.Label20.Text = "Banca"
        Me.txtCodBanca = New System.Windows.Forms.TextBox() : Me.txtCodBanca.Name = "txtCodBanca" : Me.txtCodBanca.TabIndex = 20 : Me.txtCodBanca.Bounds = New System.Drawing.Rectangle(8, 198, 50, 21)
        Me.Label21 = New System.Windows.Forms.Label() : Me.Label21.Name = "Label21" : Me.Label21.AutoSize = True : Me.Label21.Location = New System.Drawing.Point(66, 182) : Me.Label21.Text = "Agenzia"
        Me.txtNomeBanca = New System.Windows.Forms.TextBox() : Me.txtNomeBanca.Name = "txtNomeBanca" : Me.txtNomeBanca.TabIndex = 21 : Me.txtNomeBanca.Bounds = New System.Drawing.Rectangle(66, 198, 240, 21)
        Me.Label22 = New System.Windows.Forms.Label() : Me.Label22.Name = "Label22" : Me.Label22.AutoSize = True : Me.Label22.Location = New System.Drawing.Point(314, 182) : Me.Label22.Text = "ABI"
        Me.txtAbi = New System.Windows.Forms.TextBox() : Me.txtAbi.Name = "txtAbi" : Me.txtAbi.TabIndex = 22 : Me.txtAbi.Bounds = New System.Drawing.Rectangle(314, 198, 60, 21)
        Me.Label23 = New System.Windows.Forms.Label() : Me.Label23.Name = "Label23" : Me.Label23.AutoSize = True : Me.Label23.Location = New System.Drawing.Point(382, 182) : Me.Label23.Text = "CAB"
        Me.txtCab = New System.Windows.Forms.TextBox() : Me.txtCab.Name = "txtCab" : Me.txtCab.TabIndex = 23 : Me.txtCab.Bounds = New System.Drawing.Rectangle(382, 198, 60, 21)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox() : Me.GroupBox2.Name = "GroupBox2" : Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdNuovo, Me.cmdModifica, Me.cmdSalva, Me.cmdElimina, Me.cmdChiudi}) : Me.GroupBox2.TabStop = False : Me.GroupBox2.Bounds = New System.Drawing.Rectangle(3, 3, 104, 210)
        Me.MandanteCliente = New System.Windows.Forms.GroupBox() : Me.MandanteCliente.Name = "MandanteCliente" : Me.MandanteCliente.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtRagSocC, Me.Label2, Me.txtIDCli, Me.Label3, Me.txtIDCliente, Me.Label4, Me.cbMandante, Me.Label5, Me.txtIDMan, Me.Label6, Me.cbAgente, Me.Label7, Me.txtIDAge, Me.Label8, Me.cbTipoPagamento, Me.Label9, Me.txtIDPag, Me.Label10, Me.txtListino, Me.Label11, Me.txtDitCod, Me.Label12, Me.txtSc1, Me.Label13, Me.txtSc2, Me.Label14, Me.txtSc3, Me.Label15, Me.txtSc4, Me.Label16, Me.txtSc5, Me.Label17, Me.txtPercAz, Me.Label18, Me.txtPercAg, Me.Label19, Me.txtPercAg1, Me.Label20, Me.txtCodBanca, Me.Label21, Me.txtNomeBanca, Me.Label22, Me.txtAbi, Me.Label23, Me.txtCab}) : Me.MandanteCliente.TabStop = False : Me.MandanteCliente.Bounds = New System.Drawing.Rectangle(113, 3, 700, 235)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 245)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MandanteCliente)
        Me.Name = "frmMandCli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scheda Mandante - Cliente"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdModifica As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRagSocC As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIDCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbAgente As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtIDAge As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbTipoPagamento As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtIDPag As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtListino As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtDitCod As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtSc2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtSc3 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSc4 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSc5 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPercAz As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPercAg As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPercAg1 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtCodBanca As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtNomeBanca As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtAbi As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtCab As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MandanteCliente As System.Windows.Forms.GroupBox
End Class

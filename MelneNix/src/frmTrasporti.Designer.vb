<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrasporti
    Inherits System.Windows.Forms.Form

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
        Me.cmdNuovo = New System.Windows.Forms.Button() : Me.cmdNuovo.Name = "cmdNuovo" : Me.cmdNuovo.TabIndex = 101 : Me.cmdNuovo.Text = "Nuovo" : Me.cmdNuovo.Bounds = New System.Drawing.Rectangle(10, 20, 84, 30)
        Me.cmdSalva = New System.Windows.Forms.Button() : Me.cmdSalva.Name = "cmdSalva" : Me.cmdSalva.Enabled = False : Me.cmdSalva.TabIndex = 102 : Me.cmdSalva.Text = "Salva" : Me.cmdSalva.Bounds = New System.Drawing.Rectangle(10, 56, 84, 30)
        Me.cmdElimina = New System.Windows.Forms.Button() : Me.cmdElimina.Name = "cmdElimina" : Me.cmdElimina.Enabled = False : Me.cmdElimina.TabIndex = 103 : Me.cmdElimina.Text = "Elimina" : Me.cmdElimina.Bounds = New System.Drawing.Rectangle(10, 92, 84, 30)
        Me.cmdApplica = New System.Windows.Forms.Button() : Me.cmdApplica.Name = "cmdApplica" : Me.cmdApplica.Enabled = False : Me.cmdApplica.TabIndex = 104 : Me.cmdApplica.Text = "Applica" : Me.cmdApplica.Bounds = New System.Drawing.Rectangle(10, 164, 84, 30)
        Me.cmdChiudi = New System.Windows.Forms.Button() : Me.cmdChiudi.Name = "cmdChiudi" : Me.cmdChiudi.TabIndex = 105 : Me.cmdChiudi.Text = "Chiudi" : Me.cmdChiudi.Bounds = New System.Drawing.Rectangle(10, 200, 84, 30)
        Me.Label1 = New System.Windows.Forms.Label() : Me.Label1.Name = "Label1" : Me.Label1.AutoSize = True : Me.Label1.Location = New System.Drawing.Point(8, 14) : Me.Label1.Text = "Mandante"
        Me.cbMandante = New System.Windows.Forms.ComboBox() : Me.cbMandante.Name = "cbMandante" : Me.cbMandante.TabIndex = 1 : Me.cbMandante.Bounds = New System.Drawing.Rectangle(8, 30, 250, 21)
        Me.Label2 = New System.Windows.Forms.Label() : Me.Label2.Name = "Label2" : Me.Label2.AutoSize = True : Me.Label2.Location = New System.Drawing.Point(266, 14) : Me.Label2.Text = "ID"
        Me.txtIDMandante = New System.Windows.Forms.TextBox() : Me.txtIDMandante.Name = "txtIDMandante" : Me.txtIDMandante.Enabled = False : Me.txtIDMandante.TabIndex = 2 : Me.txtIDMandante.Bounds = New System.Drawing.Rectangle(266, 30, 50, 21)
        Me.Label3 = New System.Windows.Forms.Label() : Me.Label3.Name = "Label3" : Me.Label3.AutoSize = True : Me.Label3.Location = New System.Drawing.Point(8, 18) : Me.Label3.Text = "ID"
        Me.txtIDTras = New System.Windows.Forms.TextBox() : Me.txtIDTras.Name = "txtIDTras" : Me.txtIDTras.Enabled = False : Me.txtIDTras.TabIndex = 3 : Me.txtIDTras.Bounds = New System.Drawing.Rectangle(8, 34, 50, 21)
        Me.Label4 = New System.Windows.Forms.Label() : Me.Label4.Name = "Label4" : Me.Label4.AutoSize = True : Me.Label4.Location = New System.Drawing.Point(66, 18) : Me.Label4.Text = "Vettore"
        Me.txtVettore = New System.Windows.Forms.TextBox() : Me.txtVettore.Name = "txtVettore" : Me.txtVettore.TabIndex = 4 : Me.txtVettore.Bounds = New System.Drawing.Rectangle(66, 34, 250, 21)
        Me.Label5 = New System.Windows.Forms.Label() : Me.Label5.Name = "Label5" : Me.Label5.AutoSize = True : Me.Label5.Location = New System.Drawing.Point(324, 18) : Me.Label5.Text = "Tipo (I=Importo, P=%)"
        Me.cbTipo = New System.Windows.Forms.ComboBox() : Me.cbTipo.Name = "cbTipo" : Me.cbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList : Me.cbTipo.Items.AddRange(New Object() {"I", "P"}) : Me.cbTipo.TabIndex = 5 : Me.cbTipo.Bounds = New System.Drawing.Rectangle(324, 34, 60, 21)
        Me.Label6 = New System.Windows.Forms.Label() : Me.Label6.Name = "Label6" : Me.Label6.AutoSize = True : Me.Label6.Location = New System.Drawing.Point(8, 60) : Me.Label6.Text = "Importo / %"
        Me.txtImporto = New System.Windows.Forms.TextBox() : Me.txtImporto.Name = "txtImporto" : Me.txtImporto.TabIndex = 6 : Me.txtImporto.Bounds = New System.Drawing.Rectangle(8, 76, 90, 21)
        Me.Label7 = New System.Windows.Forms.Label() : Me.Label7.Name = "Label7" : Me.Label7.AutoSize = True : Me.Label7.Location = New System.Drawing.Point(106, 60) : Me.Label7.Text = "% IVA"
        Me.txtPercIva = New System.Windows.Forms.TextBox() : Me.txtPercIva.Name = "txtPercIva" : Me.txtPercIva.TabIndex = 7 : Me.txtPercIva.Bounds = New System.Drawing.Rectangle(106, 76, 60, 21)
        Me.Label8 = New System.Windows.Forms.Label() : Me.Label8.Name = "Label8" : Me.Label8.AutoSize = True : Me.Label8.Location = New System.Drawing.Point(174, 60) : Me.Label8.Text = "Franco oltre imponibile"
        Me.txtSoglia = New System.Windows.Forms.TextBox() : Me.txtSoglia.Name = "txtSoglia" : Me.txtSoglia.TabIndex = 8 : Me.txtSoglia.Bounds = New System.Drawing.Rectangle(174, 76, 90, 21)
        Dim colID As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colID", .HeaderText = "ID", .ReadOnly = True, .Width = 40}
        Dim colVettore As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colVettore", .HeaderText = "Vettore", .ReadOnly = True, .Width = 220}
        Dim colTipo As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colTipo", .HeaderText = "Tipo", .ReadOnly = True, .Width = 40}
        Dim colImporto As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colImporto", .HeaderText = "Importo / %", .ReadOnly = True, .Width = 90}
        Dim colIva As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colIva", .HeaderText = "% IVA", .ReadOnly = True, .Width = 60}
        Dim colSoglia As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colSoglia", .HeaderText = "Franco oltre", .ReadOnly = True, .Width = 90}
        Me.GridTrasporti = New System.Windows.Forms.DataGridView() : Me.GridTrasporti.Name = "GridTrasporti" : Me.GridTrasporti.AllowUserToAddRows = False : Me.GridTrasporti.AllowUserToDeleteRows = False : Me.GridTrasporti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize : Me.GridTrasporti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colID, colVettore, colTipo, colImporto, colIva, colSoglia}) : Me.GridTrasporti.ReadOnly = True : Me.GridTrasporti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect : Me.GridTrasporti.TabIndex = 50 : Me.GridTrasporti.Bounds = New System.Drawing.Rectangle(8, 18, 584, 250)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox() : Me.GroupBox2.Name = "GroupBox2" : Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdNuovo, Me.cmdSalva, Me.cmdElimina, Me.cmdApplica, Me.cmdChiudi}) : Me.GroupBox2.TabStop = False : Me.GroupBox2.Bounds = New System.Drawing.Rectangle(3, 3, 104, 242)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox() : Me.GroupBox1.Name = "GroupBox1" : Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.cbMandante, Me.Label2, Me.txtIDMandante}) : Me.GroupBox1.TabStop = False : Me.GroupBox1.Bounds = New System.Drawing.Rectangle(113, 3, 600, 60)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox() : Me.GroupBox3.Name = "GroupBox3" : Me.GroupBox3.Text = "Trasporto" : Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.txtIDTras, Me.Label4, Me.txtVettore, Me.Label5, Me.cbTipo, Me.Label6, Me.txtImporto, Me.Label7, Me.txtPercIva, Me.Label8, Me.txtSoglia}) : Me.GroupBox3.TabStop = False : Me.GroupBox3.Bounds = New System.Drawing.Rectangle(113, 66, 600, 106)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox() : Me.GroupBox4.Name = "GroupBox4" : Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridTrasporti}) : Me.GroupBox4.TabStop = False : Me.GroupBox4.Bounds = New System.Drawing.Rectangle(113, 175, 600, 276)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 460)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "frmTrasporti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trasporti"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdApplica As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIDMandante As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIDTras As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtVettore As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtImporto As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPercIva As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSoglia As System.Windows.Forms.TextBox
    Friend WithEvents GridTrasporti As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
End Class

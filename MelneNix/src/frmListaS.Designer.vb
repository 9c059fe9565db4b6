<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaS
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
        Me.Label1 = New System.Windows.Forms.Label() : Me.Label1.Name = "Label1" : Me.Label1.AutoSize = True : Me.Label1.Location = New System.Drawing.Point(8, 12) : Me.Label1.Text = "Budget a STEP"
        Me.txtIDCli = New System.Windows.Forms.TextBox() : Me.txtIDCli.Name = "txtIDCli" : Me.txtIDCli.Enabled = False : Me.txtIDCli.TabIndex = 1 : Me.txtIDCli.Bounds = New System.Drawing.Rectangle(300, 8, 50, 21)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton() : Me.RadioButton1.Name = "RadioButton1" : Me.RadioButton1.Checked = True : Me.RadioButton1.TabIndex = 2 : Me.RadioButton1.Text = "Ordinato" : Me.RadioButton1.Bounds = New System.Drawing.Rectangle(360, 8, 90, 21)
        Me.RadioButton2 = New System.Windows.Forms.RadioButton() : Me.RadioButton2.Name = "RadioButton2" : Me.RadioButton2.TabIndex = 3 : Me.RadioButton2.Text = "Fatturato" : Me.RadioButton2.Bounds = New System.Drawing.Rectangle(455, 8, 90, 21)
        Me.cmdChiudi = New System.Windows.Forms.Button() : Me.cmdChiudi.Name = "cmdChiudi" : Me.cmdChiudi.TabIndex = 4 : Me.cmdChiudi.Text = "Chiudi" : Me.cmdChiudi.Bounds = New System.Drawing.Rectangle(600, 4, 84, 28)
        Dim colMandante As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colMandante", .HeaderText = "Mandante", .Width = 200}
        Dim colStep As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colStep", .HeaderText = "Step", .Width = 80}
        Dim colBudget As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colBudget", .HeaderText = "Budget", .Width = 110}
        Dim colImporto As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colImporto", .HeaderText = "Importo", .Width = 110}
        Dim colScostamento As New System.Windows.Forms.DataGridViewTextBoxColumn() With {.Name = "colScostamento", .HeaderText = "Scostamento", .Width = 90}
        Me.GridListaOrdini = New System.Windows.Forms.DataGridView() : Me.GridListaOrdini.Name = "GridListaOrdini" : Me.GridListaOrdini.AllowUserToAddRows = False : Me.GridListaOrdini.AllowUserToDeleteRows = False : Me.GridListaOrdini.ReadOnly = True : Me.GridListaOrdini.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {colMandante, colStep, colBudget, colImporto, colScostamento}) : Me.GridListaOrdini.TabIndex = 5 : Me.GridListaOrdini.Bounds = New System.Drawing.Rectangle(8, 38, 676, 400)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 446)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtIDCli, Me.RadioButton1, Me.RadioButton2, Me.cmdChiudi, Me.GridListaOrdini})
        Me.Name = "frmListaS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista Budget a STEP"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents GridListaOrdini As System.Windows.Forms.DataGridView
End Class

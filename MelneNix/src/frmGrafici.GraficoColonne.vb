Partial Public Class frmGrafici
    Inherits System.Windows.Forms.Form

    Private Sub RadioButton2_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ' "a colonna": back from the pie (Chart3) to the column chart (Chart2).
        If Not RadioButton2.Checked Then Exit Sub
        Chart3.Visible = False
        Chart2.Visible = True
    End Sub
End Class

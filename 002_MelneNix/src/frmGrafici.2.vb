Partial Public Class frmGrafici
    Inherits System.Windows.Forms.Form

    Private Sub RadioButton2_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub
End Class

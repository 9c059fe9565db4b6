Partial Public Class frmListaM
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label12 As Label

    ''' <summary>
    ''' Runs on every change, checked or unchecked; the Checked state is never read.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs)
        Label12.Text = "Su FATTURE"
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs)
        Label12.Text = "Su ORDINI"
    End Sub
End Class

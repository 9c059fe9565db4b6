Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    Private Sub ShowPictureBox6ToolTip(sender As Object, e As EventArgs) Handles PictureBox6.MouseHover
        Dim az As New ToolTip
        ' Shows the tip even while this form is not active.
        az.ShowAlways = True
        az.SetToolTip(PictureBox6, "PasswordReset")
    End Sub

End Class

' Shows the hint "PasswordReset" whenever the pointer hovers over PictureBox6, building a new
' tooltip on each hover.
Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    Private Sub ShowPictureBox6ToolTip(sender As Object, e As EventArgs) Handles PictureBox6.MouseHover
        Dim suggerimento As New ToolTip
        ' Lets the tip appear even when this form is not the active window.
        suggerimento.ShowAlways = True
        suggerimento.SetToolTip(PictureBox6, "PasswordReset")
    End Sub

End Class

Public Class frmSettingEmail
    ' The outgoing-mail settings that the mail senders read with GetSetting(ProductName, "PEC", key).

    Private Sub frmSettingEmail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtServer.Text = GetSetting(Application.ProductName, "PEC", "Server", "")
        txtPorta.Text = GetSetting(Application.ProductName, "PEC", "Porta", "")
        txtUser.Text = GetSetting(Application.ProductName, "PEC", "User", "")
        txtPassword.Text = GetSetting(Application.ProductName, "PEC", "Password", "")
    End Sub

    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        ' The senders assign Porta to an Integer port, so only a number is accepted.
        If Not IsNumeric(txtPorta.Text) Then
            MsgBox("Inserire il numero della porta", vbCritical)
            Exit Sub
        End If
        SaveSetting(Application.ProductName, "PEC", "Server", Trim(txtServer.Text))
        SaveSetting(Application.ProductName, "PEC", "Porta", Trim(txtPorta.Text))
        SaveSetting(Application.ProductName, "PEC", "User", Trim(txtUser.Text))
        SaveSetting(Application.ProductName, "PEC", "Password", txtPassword.Text)
        Me.Close()
    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
End Class

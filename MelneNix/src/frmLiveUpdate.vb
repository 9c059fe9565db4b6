''' <summary>
''' STAND-IN. Aggiornamento Forzato: the real job downloads the program's latest version from the vendor's update
''' server, which cannot be had here. This window lets the menu entry run: it shows the installed version, and
''' "Aggiorna" only says that the update server is not available. Listed in the README.
''' </summary>
Public Class frmLiveUpdate

    Private Sub frmLiveUpdate_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Label2.Text = "Versione installata: " & Application.ProductVersion
    End Sub

    Private Sub cmdAggiorna_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAggiorna.Click
        MsgBox("Server degli aggiornamenti non disponibile: aggiornamento non eseguito.", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
End Class

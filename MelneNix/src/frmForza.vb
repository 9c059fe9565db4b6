''' <summary>
''' STAND-IN. Forza Sincronizzazione con APP: the real job sends the agency's data to the server of the phone app,
''' which cannot be had here. This window lets the menu entry run: "Sincronizza" only says that the app server is
''' not available, and nothing is sent. Listed in the README.
''' </summary>
Public Class frmForza

    Private Sub frmForza_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Label2.Text = "Invia di nuovo all'APP i dati dell'agenzia."
    End Sub

    Private Sub cmdAvvia_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAvvia.Click
        MsgBox("Server dell'APP non disponibile: sincronizzazione non eseguita.", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
End Class

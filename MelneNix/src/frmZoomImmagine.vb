Public Class frmZoomImmagine

    ''' <summary>
    ''' Losing activation, such as a click on another window, closes this form.
    ''' </summary>
    Private Sub frmZoomImmagine_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        Me.Close()
    End Sub
End Class

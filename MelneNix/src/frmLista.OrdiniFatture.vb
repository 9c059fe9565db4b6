' Sets Label12's caption to name invoices or orders, according to which of the two radio buttons
' last raised its change event.
Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Label12.Text = "Su FATTURE"
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Label12.Text = "Su ORDINI"
    End Sub
End Class

Partial Public Class frmVelinatura1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fires on uncheck as well as check without reading Checked, so visibility ends up as the
    ''' last-run handler set it.
    ''' </summary>
    Private Sub ComputateAll_CheckedChanged(sender As Object, e As EventArgs) Handles ComputateAll.CheckedChanged
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' Like the next two handlers, this only hides the button.
    ''' </summary>
    Private Sub ComputateT_CheckedChanged(sender As Object, e As EventArgs) Handles ComputateT.CheckedChanged
        Button1.Visible = False
    End Sub

    Private Sub ComputateP_CheckedChanged(sender As Object, e As EventArgs) Handles ComputateP.CheckedChanged
        Button1.Visible = False
    End Sub

    Private Sub NonComputate_CheckedChanged(sender As Object, e As EventArgs) Handles NonComputate.CheckedChanged
        Button1.Visible = False
    End Sub

End Class

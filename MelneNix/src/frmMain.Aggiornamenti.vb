Partial Public Class frmMain

    ''' <summary>
    ''' STAND-IN. The update check: the real one asks the vendor's update server for a newer version, which cannot be
    ''' had here, so the installed version counts as the latest. The status item EscimnuAgg shows while it checks;
    ''' the check from the menu (manuale) says the result, the automatic one at startup stays silent. Listed in the
    ''' README.
    ''' </summary>
    Public Sub ControllaAggiornamenti(ByVal manuale As Boolean)
        EscimnuAgg.Visible = True
        Application.DoEvents()
        EscimnuAgg.Visible = False
        If manuale Then MsgBox("Nessun nuovo aggiornamento disponibile." & vbCrLf & "Versione installata: " & Application.ProductVersion, MsgBoxStyle.Information)
    End Sub

End Class

' p06 TEMPORARY (not part of the program): empty stand-ins for members that other parts' files hold and that are
' not on main yet, so that the master data part builds alone. DELETE THIS FILE at merge once frmLista's code
' (orders part: frmLista.2.vb TrovaBudget; TrovaPreventivi, held by no file) is in the build.
Partial Class frmLista
    Sub TrovaBudget(ByVal IDCliente As String, ByVal data1 As String, ByVal data2 As String, Optional FormAttivo As String = "", Optional RigaSelezionata As Integer = 0)
    End Sub
    Sub TrovaPreventivi(ByVal IDCliente As String, ByVal data1 As String, ByVal data2 As String, ByVal FormAttivo As String)
    End Sub
End Class

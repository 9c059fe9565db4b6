''' <summary>
''' Background window of the main window: a plain borderless window that frmMain keeps centred on itself
''' (frmMain_ResizeEnd sets its Left and Top from its Width and Height).
''' </summary>
Public Class frmSfondo
End Class

Partial Class frmPartite
    Inherits System.Windows.Forms.Form

End Class

Partial Class frmVelinatura1
    Inherits System.Windows.Forms.Form

End Class

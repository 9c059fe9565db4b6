Partial Class frmVelinatura
    Inherits System.Windows.Forms.Form

End Class

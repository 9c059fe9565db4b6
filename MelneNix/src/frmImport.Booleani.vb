' Adds two shared functions to a Windows Forms form, each returning a constant: True or False.
Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

  Friend Shared Function ReturnsTrue() As Boolean
    Return True
  End Function

  Friend Shared Function ReturnsFalse() As Boolean
    Return False
  End Function

End Class

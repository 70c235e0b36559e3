' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmForceLogin
    Inherits System.Windows.Forms.Form
End Class

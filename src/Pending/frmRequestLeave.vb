' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmRequestLeave
    Inherits System.Windows.Forms.Form
    Public LoadRequestLeave As Integer
End Class

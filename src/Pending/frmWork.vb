' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmWork
    Inherits System.Windows.Forms.Form
    Public LoadWork As Integer
End Class

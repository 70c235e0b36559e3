' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmAdhEmployee
    Inherits System.Windows.Forms.Form
    Public StaticID As Long
    Public Employee As DataTable
End Class

' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmAdhProject
    Inherits System.Windows.Forms.Form
    Public StaticID As Long
    Public Project As DataTable
End Class

' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmEmpLeaves
    Inherits System.Windows.Forms.Form
    Public StaticID As Long
    Public Leaves As DataTable
End Class

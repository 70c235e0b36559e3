' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmTaskTMember
    Inherits System.Windows.Forms.Form
    Public StaticID As Long
    Public odt_TeamMembers As DataTable
End Class

' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmLinkTimesheetDetail
    Inherits System.Windows.Forms.Form
    Public StaticID As Long
    Public LinkDetail As DataTable
End Class

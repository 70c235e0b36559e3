' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmFTPTimesheet
    Inherits System.Windows.Forms.Form
    Public TimesheetID As Long
End Class

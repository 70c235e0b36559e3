' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmWeeklyOff
    Inherits System.Windows.Forms.Form
    Public Holiday As DataTable
End Class

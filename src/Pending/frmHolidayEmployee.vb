' Compile-only placeholder until the issue that writes this form lands; that issue deletes it.
Public Class frmHolidayEmployee
    Inherits System.Windows.Forms.Form
    Public StaticID As Long
    Public odt_HolidayEmployee As DataTable
End Class

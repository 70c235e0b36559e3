' Compile-only placeholder until the issue that writes these members lands; that issue deletes it.
Partial Class frmTimeSheet
    Private Sub wp_GetOTReason()
    End Sub
    Private Sub wp_DayTable()
    End Sub
    Private Sub wp_retriveheder()
    End Sub
    Private Sub wp_ActiveHoliday(ByVal Month As Integer, ByVal Year As Long)
    End Sub
    Private Sub wp_IsFTPEnabled()
    End Sub
    Private Sub wp_Datatable()
    End Sub
    Private Sub wp_SetIcon()
    End Sub
    Private Sub wp_GetRejectReason()
    End Sub
    Private Sub wp_GetBackDateEntry()
    End Sub
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
    End Sub
End Class

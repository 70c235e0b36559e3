' Compile-only placeholder until the issue that writes these members lands; that issue deletes it.
Partial Class frmExpense
    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub
    Private Sub wp_Fill() Implements IMaster.wp_Fill
    End Sub
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub
    Private Sub wp_DMS()
    End Sub
    Private Sub wp_Upload_File_On_FTP(ByVal FileName As String)
    End Sub
    Private Sub wp_FillCboWork()
    End Sub
    Private Sub wp_FillCboSubTask()
    End Sub
    Private Sub wp_CheckRightsOnLoad()
    End Sub
End Class

' Compile-only placeholder until the issue that writes these members lands; that issue deletes it.
Partial Class frmRMReport
    Private Sub wp_FillRMTree()
    End Sub
    Private Sub wp_FillRMTree_Pro()
    End Sub
    Private Sub wp_FillRMTree_Prem()
    End Sub
    Private Sub wp_SetFilterTitle()
    End Sub
    Private Sub wp_SetFilterQuery()
    End Sub
    Private Sub wp_OpenExcelDocument(ByVal FileName As String)
    End Sub
End Class

' Compile-only placeholder until the issue that writes these members lands; that issue deletes it.
Partial Class frmMainEnterprise
    Private Sub wp_Restore()
    End Sub
End Class

' Compile-only placeholder until the issue that writes these members lands; that issue deletes it.
Partial Class frmEmployee
    Private Sub wp_Edit() Implements ITransaction.wp_Edit
    End Sub
End Class

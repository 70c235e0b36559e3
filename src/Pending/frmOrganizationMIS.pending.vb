' Compile-only placeholder until the issue that writes these members lands; that issue deletes it.
Partial Class frmOrganizationMIS
    Private Sub wp_Add() Implements IMaster.wp_Add
    End Sub
    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub
    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub
    Private Sub wp_Fill() Implements IMaster.wp_Fill
    End Sub
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub
    Private Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
    End Function
    Private Sub wp_SetFilterQuery()
    End Sub
End Class

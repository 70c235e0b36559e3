''' <summary>
''' Lists the users who are signed in (Employee.usrSessionID set) and clears the session of the
''' checked ones; the logout timer of their main window then ends their copy of the program.
''' </summary>
Public Class frmForceLogin

    Public Sub New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub wp_Fill()
        Try
            ' A non-empty usrSessionID is what marks a user as signed in. Each list item is a
            ' DataRowView whose value is empID.
            clbUsers.DataSource = clsDataStore.Access.FillStatement("SELECT empID, empName FROM Employee WHERE usrSessionID <> '' ORDER BY empName")
            clbUsers.DisplayMember = "empName"
            clbUsers.ValueMember = "empID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Logout()
        ' The transaction is created before the Try so that the Catch can roll it back.
        Dim lo_Transaction As New clsDataStore.Access.Transaction
        Try
            If clbUsers.CheckedItems.Count = 0 Then
                MsgBox("Please select the users to log out.", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            ' All checked users are cleared in one transaction, so either every selected session
            ' is cleared or none is.
            lo_Transaction.BeginTransaction()
            For Each lo_User As DataRowView In clbUsers.CheckedItems
                lo_Transaction.UpdateStatement("UPDATE Employee SET usrSessionID = '' WHERE empID = @p0", lo_User("empID"))
            Next
            lo_Transaction.CommitTransaction()
            ' The count is read before wp_Fill rebinds the list, because rebinding drops the
            ' checks.
            MsgBox(clbUsers.CheckedItems.Count & " user(s) logged out.", MsgBoxStyle.Information, "TimeTracker")
            wp_Fill()
        Catch ex As Exception
            lo_Transaction.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmForceLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wp_Fill()
    End Sub

    Private Sub btnLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogout.Click
        wp_Logout()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        wp_Fill()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class

''' <summary>
''' Lets the signed-in employee replace their stored password. Save checks that all three boxes are
''' filled, verifies the old password against the Employee row for gl_EmpID, and writes the new
''' password only if it equals the confirmation. An error provider flags each empty box, and each
''' box's TextChanged handler clears its own flag as soon as it is edited. On load, the module
''' rights decide whether the first toolbar item is enabled. Closing sets the shared
''' objfrmChangePassword reference to Nothing.
''' </summary>
Public Class frmChangePassword
    Implements ITransaction

    ''' <summary>
    ''' These flags are filled by reference by gp_CheckModuleRights; this form reads only wb_Modify.
    ''' </summary>
    Private wb_Add As Boolean
    Private wb_Modify As Boolean
    Private wb_Delete As Boolean
    ''' <summary>
    ''' All three boxes are checked rather than stopping at the first empty one, so every empty
    ''' field gets its own error icon in one pass. Because of Trim, text made only of spaces counts
    ''' as empty.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            wf_Isvalid = True

            If Trim(txtOldPwd.Text) = "" Then
                errProvider.SetError(txtOldPwd, "Plese enter Old Password")
                wf_Isvalid = False
            End If

            If Trim(txtNewPwd.Text) = "" Then
                errProvider.SetError(txtNewPwd, "Please enter New Password")
                wf_Isvalid = False
            End If


            If Trim(txtConfirmPwd.Text) = "" Then
                errProvider.SetError(txtConfirmPwd, "Please enter Confirm Password")
                wf_Isvalid = False
            End If

            If wf_Isvalid = False Then
                Exit Function
            Else
                wf_Isvalid = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try

    End Function

    Private Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    ''' <summary>
    ''' Runs after a successful save. Setting each Text to "" also raises TextChanged, which clears
    ''' the icons too.
    ''' </summary>
    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            txtConfirmPwd.Text = ""
            txtNewPwd.Text = ""
            txtOldPwd.Text = ""

            errProvider.SetError(txtConfirmPwd, "")
            errProvider.SetError(txtNewPwd, "")
            errProvider.SetError(txtOldPwd, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

    Private Sub wp_Fill() Implements ITransaction.wp_Fill

    End Sub

    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub

    Private Sub frmChangePassword_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The form's shared reference is dropped when the form closes.
    ''' </summary>
    Private Sub frmChangePassword_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            objfrmChangePassword = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Editing a box removes the error icon left on it by the last validation.
    ''' </summary>
    Private Sub txtOldPwd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldPwd.TextChanged
        Try
            errProvider.SetError(txtOldPwd, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub txtNewPwd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNewPwd.TextChanged
        Try
            errProvider.SetError(txtNewPwd, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    Private Sub txtConfirmPwd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConfirmPwd.TextChanged
        Try
            errProvider.SetError(txtConfirmPwd, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Order of checks: required fields, then the old password against the database, then new
    ''' against confirmation, then the update. A failure at any stage shows a message and skips the
    ''' later stages.
    ''' </summary>
    Private Sub wp_Save()
        Dim lnt_RowCount As Long
        Dim lst_OldPassword As String
        Dim lst_Password As String
        Dim lst_ConfirmPassword As String
        Dim lst_SQL As String

        ' Quotes are doubled before trimming so each value can sit inside a single-quoted SQL
        ' literal, e.g. o'k becomes o''k. The comparison at the confirmation check is made on
        ' these escaped, trimmed strings.
        lst_OldPassword = Trim(txtOldPwd.Text.Replace("'", "''"))
        lst_Password = Trim(txtNewPwd.Text.Replace("'", "''"))
        lst_ConfirmPassword = Trim(txtConfirmPwd.Text.Replace("'", "''"))
        Try

            If wf_Isvalid() = True Then
                ' The query selects the empId itself, so lnt_RowCount holds the returned id rather
                ' than a row count, and the > 0 test treats any positive id as a match.
                lst_SQL = "SELECT empId FROM Employee WHERE empPassword='" & lst_OldPassword & "' AND empId=" & CStr(gl_EmpID)
                lnt_RowCount = CLng(Access.GetSingleValue(lst_SQL))

                If lnt_RowCount > 0 Then
                    ' This check runs only after the old password has been verified, so a mismatch
                    ' never reaches the update.
                    If lst_Password = lst_ConfirmPassword Then
                        lst_SQL = "UPDATE Employee Set empPassword='" & lst_Password & "' WHERE empId=" & CStr(gl_EmpID)
                        Access.UpdateStatement(lst_SQL)
                        MsgBox("Record Saved.", MsgBoxStyle.Information, "TimeTracker")
                        wp_Clear()
                        Exit Sub
                    Else
                        MsgBox("New Password & Confirm Password Did Not Match !!!", MsgBoxStyle.Exclamation, "TimeTracker")
                        Exit Sub
                    End If
                Else
                    MsgBox("Old Password Did Not Match !!!", MsgBoxStyle.Critical, "TimeTracker")
                End If
            End If
            ' Reached only when validation fails or the old password did not match, because both
            ' branches of the confirmation check exit earlier.
            lnt_RowCount = 0
            lst_SQL = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The first toolbar item is enabled only when gp_CheckModuleRights reports modify rights for
    ''' this module.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            gp_CheckModuleRights(34, wb_Add, wb_Modify, wb_Delete)

            If wb_Modify = False Then
                TlStrip.Items(0).Enabled = False
            ElseIf wb_Modify = True Then
                TlStrip.Items(0).Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The custom renderer is assigned after InitializeComponent because TlStrip does not exist
    ''' until that call creates it.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

End Class

' Sets up the wizard form when it loads, and handles its closing and moving between its pages. On
' load it hides the tab strip, sets a date range of one year starting today and fills the path
' box. It then adapts the project controls to the signed-in edition. When the form closes, it
' clears the shared form reference and shows the main form again. Each handler catches its
' exceptions and shows them in a critical message box instead of passing them on.
Imports System.Data.SqlClient
Imports System.Management
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Microsoft.Office.Interop
Imports ZipHelper
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    Implements ITransaction

#Region "User Validations"
    ''' <summary>
    ''' With no body, this returns the Boolean default, False, and the other ITransaction members
    ''' below do nothing when called through the interface.
    ''' </summary>
    Private Function ITransaction_wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
    End Function

    Private Sub ITransaction_wp_Add() Implements ITransaction.wp_Add
    End Sub

    Private Sub ITransaction_wp_Clear() Implements ITransaction.wp_Clear
    End Sub

    Private Sub ITransaction_wp_Delete() Implements ITransaction.wp_Delete
    End Sub

    Private Sub ITransaction_wp_Edit() Implements ITransaction.wp_Edit
    End Sub


    Private Sub ITransaction_wp_Fill() Implements ITransaction.wp_Fill
    End Sub


    Private Sub ITransaction_wp_Retrieve() Implements ITransaction.wp_Retrieve
    End Sub
#End Region


    Private Sub frmWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A header height of one pixel hides the tabs, so pages change only when the
            ' navigation buttons set SelectedTab.
            tcTTWizard.ItemSize = New System.Drawing.Size(0, 1)
            dtpFromDate.Value = Today
            ' DateAdd keeps the day and month, except that a leap day becomes the last day of
            ' February the next year.
            dtpToDate.Value = DateAdd(DateInterval.Year, 1, Today)
            txtDMSPath.Text = modConnection.sl_ApplicationPath
            ' This runs after the defaults above, so the edition's layout replaces the designer
            ' layout.
            wp_SetEdition()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_SetEdition()

        Me.Cursor = Cursors.WaitCursor
        Try
            ' Editions 1 and 8 get the same layout, and any other value keeps the designer layout.
            ' The project choice is hidden but forced to the project option, and the label and box
            ' move up into the freed space.
            Select Case modLogin.lg_Edition
                Case 1 '-- Financial
                    rbNoProject.Visible = False
                    rbProject.Visible = False
                    lblProjectManager.Visible = False
                    cboProjectManager.Visible = False
                    rbProject.Checked = True
                    lblPro.Location = New Point(37, 78)
                    txtProject.Location = New Point(37, 104)
                    txtProject.Size = New Size(395, 345)
                Case 8
                    rbNoProject.Visible = False
                    rbProject.Visible = False
                    lblProjectManager.Visible = False
                    cboProjectManager.Visible = False
                    rbProject.Checked = True
                    lblPro.Location = New Point(37, 78)
                    txtProject.Location = New Point(37, 104)
                    txtProject.Size = New Size(395, 345)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' This sits outside the Try, so the cursor is reset even when a layout step throws and the
        ' Catch handles it.
        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub frmWizard_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears the shared reference so it no longer points at this closed instance.
            ObjectForm.objfrmWizard = Nothing
            frmMainEnterprise.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#Region "Navigating from one tab to another by nav buttons"

    Private Sub btnNxtEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtEmployee.Click
        Try
            tcTTWizard.SelectedTab = tpLoginDetails

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Goes to the same page as the next button but also removes every tooltip from ttToolTip.
    ''' </summary>
    Private Sub btnIntro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntro.Click
        Try
            tcTTWizard.SelectedTab = tpLoginDetails
            ttToolTip.RemoveAll()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

End Class

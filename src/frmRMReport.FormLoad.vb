' Runs a reporting screen in which choosing a node in a report tree enables the date and employee
' filters that the report uses, then rebuilds the filter query and titles. On load, the edition
' value picks how the tree is filled. The date pickers are preset to this month's range and
' disabled. The employee combo is bound to active employees under the current user, plus an
' "<<All>>" row. Closing the form clears the reference that ObjectForm holds to it. The IMaster
' members have no bodies.
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid
Imports TimeTracker.ClsMain.Temp
Imports TimeTracker.ClsMain

Partial Public Class frmRMReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region " Designer Controls"

#End Region

#Region " IMaster "

    ''' <summary>
    ''' With no Return statement, this Function yields the default Boolean, False.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub

#End Region

#Region " Form Event "

    Private Sub frmRMReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try
            ' Clears the ObjectForm field for this form, so that field no longer points at a
            ' closed instance.
            ObjectForm.objfrmRMReport = Nothing
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmRMReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The cursor is reset after the Try block, so it returns to Arrow even when an error
        ' message is shown.
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wp_CheckRightsOnLoad()
            ' Editions 4 and 5 each have their own tree fill and every other value uses the
            ' default one. Show starts disabled in every branch and is enabled only when a report
            ' node is selected.
            Select Case lg_Edition
                Case 4
                    btnShow.Enabled = False
                    wp_FillRMTree_Pro()

                Case 5
                    btnShow.Enabled = False
                    wp_FillRMTree_Prem()
                Case Else
                    btnShow.Enabled = False
                    wp_FillRMTree()

            End Select

            ' The field chooser is made visible only for edition 3.
            If lg_Edition = 3 Then
                tsbFieldChooser.Visible = True
            End If

            ' If the tree has no nodes, indexing Nodes(0) throws and the rest of the setup is
            ' skipped after the message box.
            tvRMReports.Nodes(0).Expand()
            dtpfromdate.Checked = True
            dtptodate.Checked = True
            Dim dtFrom As Date
            Dim dtTo As Date
            ' The current month's bounds come back through dtFrom and dtTo and become the default
            ' picker values.
            wp_GetThisMonthDate(dtFrom, dtTo)
            dtpfromdate.Value = dtFrom
            dtptodate.Value = dtTo
            ' The filters stay disabled until a tree selection enables the ones that apply to that
            ' report.
            lblformdate.Enabled = False
            dtpfromdate.Enabled = False
            lbltodate.Enabled = False
            dtptodate.Enabled = False
            btnDates.Enabled = False
            btnShow.Enabled = False
            lblemp.Enabled = False

            ' The combo is filled first and then disabled, so it already holds data when a report
            ' enables it.
            wp_FillEmployee()
            cboEmployee.Enabled = False
            wp_SetGridInterface()
            lblFilteredBy.Text = ""
            tvRMReports.Nodes(0).ExpandAll()
            lblText.Text = "Report"
            lblCustomTitle.Text = ""
            wp_SetEdition()
            wp_SetIcon()

        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Private Procedures "

    Private Sub wp_SetIcon()

        Try
            tsptitle.Text = "Reporting Manager" & ControlChars.NewLine & "Smart Report"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)


        End Try
    End Sub

#Region " Procedures -> Load "

    Private Sub wp_FillEmployee()

        Try
            ' The first SELECT gives one "<<All>>" row with ID 0 if Employee has any row. UNION
            ' ALL adds active employees whose reporting manager is ObjectForm.gl_EmpID. The final
            ' ORDER BY sorts the combined result, so where "<<All>>" appears depends on how its
            ' text sorts.
            Dim ls_str As String = " SELECT TOP 1 '<<All>>' AS EMPNAME,0 AS EMPID FROM EMPLOYEE UNION ALL " & " SELECT empName,empID FROM Employee E WHERE empReportingMngr_empID=" & ObjectForm.gl_EmpID & " And E.empIsActive = " & ClsValueParser.BooleanValue(True) & " order by empName "
            odt_Employee = clsDataStore.Access.FillStatement(ls_str)
            cboEmployee.DataSource = odt_Employee
            cboEmployee.DisplayMember = "empName"
            cboEmployee.ValueMember = "empID"
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#End Region

#Region " Button Event "

    ''' <summary>
    ''' Close raises FormClosed, which clears the ObjectForm reference.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Shared Event "

    Private Sub tvRMReports_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvRMReports.AfterSelect

        Me.Cursor = Cursors.WaitCursor
        Try
            ' Tag is converted to a string code. A node without a Tag matches no case, so every
            ' filter is disabled and the report still runs.
            Dim ls_Query As String = tvRMReports.SelectedNode.Tag
            ' Example: a node tagged "22" disables the date controls and enables the employee
            ' filter. Because 22 is not a group code, Show is then enabled and the report is
            ' shown.
            Select Case ls_Query
                Case CStr(5), CStr(6), CStr(7000)
                    lblformdate.Enabled = True
                    dtpfromdate.Enabled = True
                    lbltodate.Enabled = True
                    dtptodate.Enabled = True
                    btnDates.Enabled = True
                    cboEmployee.Enabled = False
                    lblemp.Enabled = False

                Case CStr(1001), CStr(21), CStr(9), CStr(4), CStr(51), CStr(52), CStr(54)

                    lblformdate.Enabled = True
                    dtpfromdate.Enabled = True
                    lbltodate.Enabled = True
                    dtptodate.Enabled = True
                    btnDates.Enabled = True
                    cboEmployee.Enabled = True
                    lblemp.Enabled = True


                Case CStr(22), CStr(53)
                    lblformdate.Enabled = False
                    dtpfromdate.Enabled = False
                    lbltodate.Enabled = False
                    dtptodate.Enabled = False
                    btnDates.Enabled = False
                    cboEmployee.Enabled = True
                    lblemp.Enabled = True

                Case Else
                    lblformdate.Enabled = False
                    dtpfromdate.Enabled = False
                    lbltodate.Enabled = False
                    dtptodate.Enabled = False
                    btnDates.Enabled = False
                    cboEmployee.Enabled = False
                    lblemp.Enabled = False
            End Select

            ' Codes 0 and 1000 through 6000 in steps of 1000 are group nodes. They run no report
            ' and leave btnShow as it was.
            Select Case ls_Query
                Case CStr(0), CStr(1000), CStr(2000), CStr(3000), CStr(4000), CStr(5000), CStr(6000)
                Case Else
                    btnShow.Enabled = True
                    wp_ShowReport()
            End Select


        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#Region " Procedure -> Shared -> Show Report "

    Private Sub wp_ShowReport()

        ' This cursor change nests inside the caller's, and it is reset to Arrow here before the
        ' caller resets it again.
        Me.Cursor = Cursors.WaitCursor

        Try
            ' The query is set before the titles, which are computed from the same selected node.
            wp_SetFilterQuery()
            wp_SetFilterTitle()
            wp_SetCustomTitle()

        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetCustomTitle()
        Try
            Dim ls_str As String = tvRMReports.SelectedNode.Tag
            Select Case ls_str
                ' Code 63 gets a title here even though the filter switch treats it like any other
                ' unlisted code. Codes 53 and 54 fall through to a blank title.
                Case CStr(1001), CStr(4), CStr(5), CStr(6), CStr(9), CStr(21), CStr(63), CStr(7000)
                    lblCustomTitle.Text = "Timesheet Date"
                Case CStr(51), CStr(52)
                    lblCustomTitle.Text = "Expense Date"

                Case Else
                    lblCustomTitle.Text = ""
            End Select
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


#End Region

#End Region
End Class

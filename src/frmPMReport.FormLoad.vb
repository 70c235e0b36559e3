' Partial form code that sets up the project-manager report screen and reacts to the chosen
' report. On load it fills the report tree for the current edition, sets the date pickers to the
' range from wp_GetThisMonthDate, fills the project combo and disables every filter control.
' Selecting a tree node reads the node's Tag as a report code, enables only the filters that code
' uses and, for codes other than 0, 1000, 2000, 3000, 4000, 5000 and 6000, enables Show and runs
' wp_ShowReport. Closing the form clears the shared ObjectForm.objfrmPMReport reference, and the
' IMaster members have empty bodies.
Partial Public Class frmPMReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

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
    Private Sub frmPMReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears the shared reference to this form once it has closed.
            ObjectForm.objfrmPMReport = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub frmPMReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fromdate As Date
        Dim todate As Date

        ' The cursor is reset after the Try block, so it goes back to an arrow even when a load
        ' step fails and the Catch shows the message.
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wp_CheckRightsOnLoad()

            ' Enterprise, Professional and Premium also disable btnShow here, but it is disabled
            ' again below for every edition.
            Select Case lg_Edition
                ' Lite and Basic take Standard's tree, as they take its dashboard and wizard steps.
                Case clsAppInfo.Edition.Standard, eEdition.Lite, eEdition.Basic
                    wp_FillPMTree_Standard()
                    tsmioptions.Visible = True
                Case clsAppInfo.Edition.Enterprise
                    btnShow.Enabled = False
                    wp_FillPMTree_Enterprise()
                    tsmioptions.Visible = True
                Case clsAppInfo.Edition.Professional
                    btnShow.Enabled = False
                    wp_FillPMTree_Professional()
                    tsmioptions.Visible = True
                Case clsAppInfo.Edition.Premium
                    btnShow.Enabled = False
                    wp_FillPMTree_Premium()
                    tsmioptions.Visible = True
            End Select


            ' The field chooser appears only for Enterprise; tsmioptions has already been made
            ' visible by each case above.
            If lg_Edition = clsAppInfo.Edition.Enterprise Then
                tsbFieldChooser.Visible = True
                tsmioptions.Visible = True
            End If

            ' Nodes(0) assumes the edition-specific fill added at least one root node to the tree.
            tvMyReports.Nodes(0).Expand()

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            ' The two locals receive the range that the pickers then show, even though the pickers
            ' start disabled.
            wp_GetThisMonthDate(fromdate, todate)
            dtpFromDate.Value = fromdate
            dtpToDate.Value = todate

            ' All filters start disabled; tvMyReports_AfterSelect enables them according to the
            ' selected report's tag.
            lblFromDate.Enabled = False
            dtpFromDate.Enabled = False
            lblToDate.Enabled = False
            dtpToDate.Enabled = False
            btnDates.Enabled = False

            btnShow.Enabled = False

            lblemp.Enabled = False

            ' The project list is loaded before the combo is disabled, so it already holds data
            ' when a report enables it.
            wp_Fill_PMProject()
            cboProject.Enabled = False

            wp_SetGridInterface()

            lblFilteredBy.Text = ""

            tvMyReports.Nodes(0).ExpandAll()

            lblText.Text = "Report"
            lblCustomTitle.Text = ""
            wp_SetEdition()

            wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_SetIcon()
        Try
            tsptitle.Text = "Project Manager" & vbCrLf & "Smart Report"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)
        End Try
    End Sub
    ''' <summary>
    ''' Standard lists every active employee; other editions put an '&lt;&lt;All&gt;&gt;' row with
    ''' ID 0 first and then list active employees on projects whose EMPID is gl_EmpID. The GROUP BY
    ''' means an employee assigned to three such projects appears once, not three times.
    ''' </summary>
    Private Sub wp_FillEmployee()
        Dim Str_Select As String
        Try
            Select Case lg_Edition
                Case clsAppInfo.Edition.Standard
                    Str_Select = "SELECT empName,empID FROM Employee WHERE empIsActive=" & ClsValueParser.BooleanValue(True)
                Case Else
                    Str_Select = " SELECT TOP 1 '<<All>>' AS EMPNAME,0 AS EMPID FROM EMPLOYEE" & _
                                " UNION ALL" & _
                                " SELECT E.EMPNAME,E.EMPID " & _
                                " FROM ((EMPLOYEEPROJECT EP INNER JOIN PROJECT P ON EP.PMID=P.PMID) INNER JOIN EMPLOYEE E ON E.EMPID=EP.EMPID) WHERE P.EMPID=" & gl_EmpID & _
                                " AND E.empIsActive=" & ClsValueParser.BooleanValue(True) & _
                                " GROUP BY E.EMPNAME,E.EMPID "
            End Select

            ' The returned table is kept in odt_Employee and bound to the combo; the display and
            ' value member names must match the selected columns.
            odt_Employee = clsDataStore.Access.FillStatement(Str_Select)
            cboEmployee.DataSource = odt_Employee
            cboEmployee.DisplayMember = "empName"
            cboEmployee.ValueMember = "empID"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds an '&lt;&lt;All&gt;&gt;' row with PMID 0, unioned with the active projects whose
    ''' empID is gl_EmpID.
    ''' </summary>
    Private Sub wp_Fill_PMProject()
        Dim str_Query As String
        Try
            ' TOP 1 over Project returns the '<<All>>' row only when the Project table has at
            ' least one row.
            str_Query = " SELECT TOP 1 '<<All>>' AS PMName,0 AS PMID FROM Project  UNION ALL  SELECT PMName,PMID FROM Project p WHERE p.PMIsActive = " & ClsValueParser.BooleanValue(True) & _
                        " and empID = " & gl_EmpID & _
                        " order by PMName "

            odt_Project = clsDataStore.Access.FillStatement(str_Query)
            cboProject.DataSource = odt_Project
            cboProject.DisplayMember = "PMName"
            cboProject.ValueMember = "PMID"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tvMyReports_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvMyReports.AfterSelect
        Dim reportType As String
        Me.Cursor = Cursors.WaitCursor

        Try
            ' The node's Tag is held as a String and compared against numeric cases below, so a
            ' non-numeric tag raises an error that the Catch reports.
            reportType = tvMyReports.SelectedNode.Tag

            ' For example, tag 52 enables the dates and project but leaves the employee combo off;
            ' tag 9 enables employee and project but not the dates; any tag not listed disables
            ' every filter.
            Select Case reportType
                Case 4, 5, 6, 51, 52, 63, 7000

                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    cboEmployee.Enabled = False
                    lblemp.Enabled = False
                    lblProject.Enabled = True
                    cboProject.Enabled = True

                Case 21, 9, 1001

                    lblFromDate.Enabled = False
                    dtpFromDate.Enabled = False
                    lblToDate.Enabled = False
                    dtpToDate.Enabled = False
                    btnDates.Enabled = False
                    cboEmployee.Enabled = True
                    lblemp.Enabled = True
                    lblProject.Enabled = True
                    cboProject.Enabled = True

                Case Else
                    lblFromDate.Enabled = False
                    dtpFromDate.Enabled = False
                    lblToDate.Enabled = False
                    dtpToDate.Enabled = False
                    btnDates.Enabled = False
                    cboEmployee.Enabled = False
                    lblemp.Enabled = False
                    lblProject.Enabled = False
                    cboProject.Enabled = False
            End Select

            ' Tags 0, 1000 to 6000 only reset the controls; every other tag enables Show and runs
            ' the report immediately.
            Select Case reportType

                Case 0, 1000, 2000, 3000, 4000, 5000, 6000
                Case Else
                    btnShow.Enabled = True

                    wp_ShowReport()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Runs the filter-query, filter-title and custom-title steps in that order; an exception in
    ''' one skips the remaining steps and is shown in a message box.
    ''' </summary>
    Private Sub wp_ShowReport()
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_SetFilterQuery()
            wp_SetFilterTitle()
            wp_SetCustomTitle()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class

''' <summary>
''' Lists submitted timesheet periods that are waiting on the logged-in reporting manager, lets the
''' manager tick Approve or Reject on each row, and writes every row's new status to SubmitTimesheet
''' and Timesheet in one transaction. On Load the rights check runs first. wp_DataTable then builds
''' odt_Approve and binds it to grdApp. Either wp_Fill (all pending periods) or wp_FillGrdByStmID
''' (one period) loads the rows, the grid is rebound, columns are styled by index, and the row count
''' is stored. Save runs wf_Isvalid, then wp_Edit, then wp_Clear, wp_Fill and wp_RowCount.
''' odt_Approve is shared by every step, odt_Date holds per-day reject choices from frmRejectReason,
''' and the ws_/wl_ fields set by a cell click feed the summary and daily-timesheet menus.
''' </summary>
Public Class frmApproveTimesheet
#Region "Declaration Part"
    Implements IMaster
    ''' <summary>
    ''' Rights flags filled by gp_CheckModuleRights in wp_CheckRightsOnLoad and read again by
    ''' wp_CheckRightsOnGridClick.
    ''' </summary>
    Dim wb_Add As Boolean
    Dim wb_Modify As Boolean
    Dim wb_Delete As Boolean
    ''' <summary>
    ''' Set True by wp_Edit only after the transaction commits; btnSave_Click refreshes the list
    ''' only when it is True.
    ''' </summary>
    Dim wb_Saved As Boolean
    ''' <summary>
    ''' Grid data source, created by wp_DataTable; it stays Nothing until that runs, so every fill,
    ''' clear or save before Load has finished would fail.
    ''' </summary>
    Dim odt_Approve As DataTable
    ''' <summary>
    ''' Day rows merged in from frmRejectReason; each row carries a StaticID matching the
    ''' AppStaticID of its odt_Approve row, plus the Date and IsUnApproved values that wp_Edit reads
    ''' for rejected periods.
    ''' </summary>
    Dim odt_Date As New DataTable
    ''' <summary>
    ''' AppStaticID of the row last clicked in grdApp_CellContentClick; used to find that row and to
    ''' tag or remove its odt_Approve and odt_Date rows.
    ''' </summary>
    Dim wl_StaticID As Long
    ''' <summary>
    ''' Serves two purposes: before Load it selects the single period to show, and after Load each
    ''' cell click overwrites it with the clicked row's stmID for the summary menus.
    ''' </summary>
    Dim wl_StmID As Long
    Dim wl_EmpID As Long
    ''' <summary>
    ''' Snapshot of grdApp.RowCount taken by wp_RowCount; chkAppAll_CheckedChanged loops 0 to
    ''' wl_RowCount - 1, so it has to be taken again after every refill.
    ''' </summary>
    Dim wl_RowCount As Long
    ''' <summary>
    ''' From and to dates of the clicked row in yyyy-MM-dd form, passed on to the reject dialog, the
    ''' summary forms and the daily timesheet.
    ''' </summary>
    Dim ws_FromDate As String
    Dim ws_ToDate As String
    Dim ws_EmpName As String
    ''' <summary>
    ''' The clicked row's from-date converted straight to a string with no fixed format; it is
    ''' handed to the daily timesheet form as its DisplayDate.
    ''' </summary>
    Dim ws_DisDate As String
    ' Property Procedure for STMID for showing single record
    Property StmID() As Long
        Get
            Return wl_StmID
        End Get
        Set(ByVal lnValue As Long)
            ' Set this before the form is shown: any value above zero makes Load fill the grid
            ' through wp_FillGrdByStmID instead of wp_Fill.
            wl_StmID = lnValue
        End Set
    End Property
    ' Property Procedure for setting the value from Form
    ' to this form at the time of Load
    ' 1 - For displaying the Employee Timesheet for Approval
    Dim wl_ModID As Long
    Property LoadAppTms() As Long
        Get
            Return wl_ModID
        End Get
        Set(ByVal lnValue As Long)
            wl_ModID = lnValue
        End Set
    End Property
#End Region

    Public Sub New()
        InitializeComponent()
        ' Set after InitializeComponent because the toolstrip exists only once the designer code
        ' has built it.
        tsApproveTimesheet.Renderer = New ClsToolbarRenderer()
    End Sub

#Region " Interface Methods"
    ''' <summary>
    ''' Returns True only when at least one row is ticked and each rejected row has a reason.
    ''' Failures are shown through the error provider on grdApp rather than as a message box. If an
    ''' exception is caught, the value set up to that point is returned.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            'FUNCTION USED TO CHECK CONDITION BEFORE SAVE/EDIT/DELETE
            wf_Isvalid = True

            Dim lo_DataRow() As DataRow

            Dim ll_reject As Long
            Dim lo_Row As DataRow
            ' Select returns an empty array when nothing is ticked, and GetUpperBound(0) of an
            ' empty array is -1.
            lo_DataRow = odt_Approve.Select("Approve=True or Reject=True")
            If lo_DataRow.GetUpperBound(0) = -1 Then
                wf_Isvalid = False
                epAppTimesheet.SetError(grdApp, "Please select Timesheet for Approval")
            End If
            If wf_Isvalid = True Then
                For Each lo_Row In odt_Approve.Rows()
                    If lo_Row("Approve") = True Then
                        ll_reject = eSysChild.Approve
                    ElseIf lo_Row("Reject") = True Then
                        ll_reject = eSysChild.Reject
                    End If
                    ' Only rejected rows need a reason, and only a DBNull stmStatusReason fails
                    ' here. The error text is set or cleared for each rejected row in turn, so the
                    ' last rejected row visited decides what the provider shows.
                    If lo_Row("Reject") = True Then
                        If IsDBNull(lo_Row("stmStatusReason")) Then
                            wf_Isvalid = False
                            epAppTimesheet.SetError(grdApp, "Please provide reject reason for the timesheet")
                        Else
                            epAppTimesheet.SetError(grdApp, "")
                        End If
                    End If
                Next
            End If
            If wf_Isvalid = True Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Function
    Private Sub wp_Add() Implements IMaster.wp_Add
    End Sub
    ''' <summary>
    ''' Empties the rows but keeps the table's schema and the grid binding, so wp_Fill can load into
    ''' it again. Calling wp_CheckRightsOnLoad puts back the toolbar state that a grid click may
    ''' have changed.
    ''' </summary>
    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            'PROCEDURE USED TO CLEAR VALUES FROM THE CONTROLS
            chkAppAll.CheckState = CheckState.Unchecked
            odt_Approve.Clear()
            epAppTimesheet.SetError(grdApp, "")
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub
    ''' <summary>
    ''' Writes every row of odt_Approve, ticked or not, inside one transaction. An approved period
    ''' sets its SubmitTimesheet row and all of its Timesheet rows to Approve. A rejected period
    ''' sets SubmitTimesheet to Reject and updates only the days listed in odt_Date. An unticked row
    ''' is rewritten as Submit, stamped with the current manager and status date.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Dim lc_Cond As New ClsConditionBuilder
        Dim ls_Sql, ls_Date, ls_StatusReason As String
        Dim lo_Tran As New clsDataStore.Access.Transaction
        Dim lo_DataRow As DataRow
        Dim lo_Child As DataRow
        Dim ll_Status As Long
        Try

            ' Cleared first, so that any failure below leaves btnSave_Click without a refill.
            wb_Saved = False
            ls_Date = "'" & Format(Today(), "yyyy-MM-dd") & "'"

            lo_Tran.BeginTransaction()


            For Each lo_DataRow In odt_Approve.Rows()

                If lo_DataRow("Approve") = True Then
                    ll_Status = eSysChild.Approve
                ElseIf lo_DataRow("Reject") = True Then
                    ll_Status = eSysChild.Reject
                Else
                    ll_Status = eSysChild.Submit
                End If
                If IsDBNull(lo_DataRow("stmStatusReason")) Then
                    ls_StatusReason = ""
                Else
                    ls_StatusReason = CType(lo_DataRow("stmStatusReason"), String)
                    ' The reason is placed inside a quoted SQL literal, so each single quote is
                    ' doubled; for example, a reason of "can't" is written as 'can''t'.
                    ls_StatusReason = ls_StatusReason.Replace("'", "''")
                End If
                ' The reporting manager column is stamped with gl_EmpID, and the status date comes
                ' from gdt_SQLDate formatted as yyyy-MM-dd.
                ls_Sql = "UPDATE SubmitTimesheet SET stmStatus_syscID = " & ll_Status & "," & _
                         " stmStatusReason = '" & ls_StatusReason & "'," & _
                         " stmReportingMngr_empID = " & gl_EmpID & "," & _
                         " stmStatusDate = '" & Format(gdt_SQLDate, "yyyy-MM-dd") & "'" & _
                         " WHERE stmID = " & lo_DataRow("stmID")
                lo_Tran.UpdateStatement(ls_Sql)

                If ll_Status = eSysChild.Reject Then
                    If odt_Date.Rows.Count > 0 Then
                        For Each lo_Child In odt_Date.Rows()
                            ' odt_Date holds day rows for every rejected period, so only the rows
                            ' tagged with this period's AppStaticID are applied.
                            If lo_Child("StaticID") <> lo_DataRow("AppStaticID") Then Continue For
                            ' A day with IsUnApproved False goes back to Submit, and a day with
                            ' IsUnApproved True becomes Reject. Each UPDATE is limited to this
                            ' stmID and that one tmDate.
                            If lo_Child("IsUnApproved") = False Then
                                lc_Cond = New ClsConditionBuilder()
                                ls_Sql = "UPDATE Timesheet SET tmStatus_syscID = " & eSysChild.Submit & ""
                                lc_Cond.BaseQuery = ls_Sql
                                lc_Cond.Add("stmID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                        ClsConditionBuilder.DataType.NumericType, lo_DataRow("stmID"), Nothing, True)
                                lc_Cond.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, _
                                        ClsConditionBuilder.DataType.DateType, lo_Child("Date"), Nothing, True)
                                ls_Sql = lc_Cond.GetQuery()
                                lo_Tran.UpdateStatement(ls_Sql)
                            ElseIf lo_Child("IsUnApproved") = True Then
                                lc_Cond = New ClsConditionBuilder()
                                ls_Sql = "UPDATE Timesheet SET tmStatus_syscID = " & eSysChild.Reject & ""
                                lc_Cond.BaseQuery = ls_Sql
                                lc_Cond.Add("stmID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                        ClsConditionBuilder.DataType.NumericType, lo_DataRow("stmID"), Nothing, True)
                                lc_Cond.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, _
                                        ClsConditionBuilder.DataType.DateType, lo_Child("Date"), Nothing, True)
                                ls_Sql = lc_Cond.GetQuery()
                                lo_Tran.UpdateStatement(ls_Sql)
                            End If
                        Next
                    End If
                ElseIf ll_Status = eSysChild.Approve Then
                    ' Approval covers the whole period: every Timesheet row of the stmID is
                    ' updated, with no date condition.
                    ls_Sql = "UPDATE Timesheet  SET tmStatus_syscID = " & eSysChild.Approve & "" & _
                             " WHERE stmID = " & lo_DataRow("stmID") & ""
                    lo_Tran.UpdateStatement(ls_Sql)
                End If
            Next
            ' Commit is reached only after every row's statements have run, so the save is all or
            ' nothing.
            lo_Tran.CommitTransaction()
            wb_Saved = True
            MsgBox("Record Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
        Catch ex As Exception
            ' Any failed statement rolls back the whole batch; wb_Saved stays False and the grid
            ' keeps the user's ticks.
            lo_Tran.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Loads every submitted period whose employee reports to gl_EmpID, then fills in Total Days,
    ''' Leave and Present with extra scalar queries per row. Example: a 1st-to-7th period gives
    ''' Total Days 7. One rlID day and two full-day lvID days give 3. Two lvType days add 2 / 2 =
    ''' 1.00, so Leave is 4. Five days with hours, minus that 1.00, give Present 4.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim lc_Cond As New ClsConditionBuilder
        Dim ls_Sql As String
        Dim lo_DataRow As DataRow
        Dim ll_DateCount, ll_Hlcount, ll_TotHrs, ll_Leave, ll_TotDay, ll_AbsntDay, ll_PrsntDay As Double
        Try

            ' The left join starts from SubmitTimesheet, so a period with no Timesheet rows is
            ' still listed, with null hour sums. HAVING keeps only Submit status for this
            ' manager's reports, and FieldIsNull turns a null reason into an empty string.
            ls_Sql = "SELECT SubmitTimesheet.stmID,SubmitTimesheet.stmFromDate, SubmitTimesheet.stmToDate," & _
                     "Employee.empName, SUM(tmNoOfHours) AS [Total Hrs], SUM(tmOTHours) AS [OT Hrs], SubmitTimesheet.stmDate," & _
                     ClsFieldParser.FieldIsNull("SubmitTimesheet.stmStatusReason", "") & " as stmStatusReason, SubmitTimesheet.stmStatusDate," & _
                     "SubmitTimesheet.stmLastRejectReason, SubmitTimesheet.stmStatus_syscID," & _
                     "Employee.empID, Employee.empReportingMngr_empID,stmNotes " & _
                     " FROM (SubmitTimesheet " & _
                     " LEFT JOIN Timesheet ON timesheet.stmid = SubmitTimesheet.stmid)" & _
                     " LEFT JOIN Employee ON SubmitTimesheet.empID = Employee.empID " & _
                     " GROUP BY timesheet.stmid, SubmitTimesheet.stmID,SubmitTimesheet.stmDate, SubmitTimesheet.stmFromDate," & _
                     "SubmitTimesheet.stmToDate, SubmitTimesheet.stmStatusReason, SubmitTimesheet.stmLastRejectReason, SubmitTimesheet.stmStatusDate," & _
                     "SubmitTimesheet.stmStatus_syscID, Employee.empName,Employee.empID,Employee.empReportingMngr_empID,stmNotes HAVING " & _
                     "SubmitTimesheet.stmStatus_syscID = " & eSysChild.Submit & " AND empReportingMngr_empID = " & gl_EmpID

            ' Rows land in the prebuilt odt_Approve, where AppStaticID numbers them. Columns the
            ' SELECT does not return start at their schema defaults, such as Approve and Reject
            ' False, until the loop below sets the day figures.
            clsDataStore.Access.FillStatement(ls_Sql, odt_Approve)

            For Each lo_DataRow In odt_Approve.Rows()
                lc_Cond = New ClsConditionBuilder
                ls_Sql = "SELECT COUNT(tmDate) FROM Timesheet"
                lc_Cond.BaseQuery = ls_Sql
                ' Counts this employee's Timesheet days inside the period's date range that have a
                ' non-zero hllID.
                lc_Cond.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                            ClsConditionBuilder.DataType.DateType, lo_DataRow("stmFromDate"), Nothing, True)
                lc_Cond.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                            ClsConditionBuilder.DataType.DateType, lo_DataRow("stmToDate"), Nothing, True)
                lc_Cond.Add("hllID", ClsConditionBuilder.ComparisionOperator.NotEquals, _
                            ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
                lc_Cond.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, _
                            ClsConditionBuilder.DataType.NumericType, lo_DataRow("empID"), Nothing, True)
                ls_Sql = lc_Cond.GetQuery()
                ' IIf evaluates both branches, so the query runs twice; a DBNull result becomes 0.
                ll_DateCount = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_Sql)), 0, clsDataStore.Access.GetSingleValue(ls_Sql))

                ls_Sql = "SELECT " & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "stmFromDate", "stmToDate") & "" & _
                         " FROM SubmitTimesheet" & _
                         " WHERE stmID = " & lo_DataRow("stmID")
                ll_TotDay = clsDataStore.Access.GetSingleValue(ls_Sql)

                ' DATEDIFF counts the gaps between dates, so 1 is added to include both end days:
                ' 1st to 7th gives 6 + 1 = 7.
                ll_TotDay += 1
                ls_Sql = "SELECT Count(tmDate) FROM Timesheet " & _
                         " WHERE stmID = " & lo_DataRow("stmID") & "" & _
                         " AND rlID <> 0 AND empID = " & lo_DataRow("empID")
                ll_Hlcount = clsDataStore.Access.GetSingleValue(ls_Sql)

                ls_Sql = "SELECT COUNT(tmDate) FROM Timesheet " & _
                         " WHERE stmID = " & lo_DataRow("stmID") & "" & _
                         " AND lvID <> 0 AND empID = " & lo_DataRow("empID") & "" & _
                         " AND lvType_syscID <> " & eSysChild.HalfDay
                ' Counts leave days that are not of the HalfDay type; together with the rlID days
                ' these make the whole-day part of Leave.
                ll_AbsntDay = clsDataStore.Access.GetSingleValue(ls_Sql)

                ls_Sql = "SELECT COUNT(tmDate) FROM Timesheet " & _
                         " WHERE stmID = " & lo_DataRow("stmID") & "" & _
                         " AND lvID <> 0 AND empID = " & lo_DataRow("empID") & "" & _
                         " AND lvType_syscID <> 0 "
                ll_Leave = clsDataStore.Access.GetSingleValue(ls_Sql)
                ' Each leave day with a non-zero type counts as half a day: 3 such rows give 1.5.
                ll_Leave = Math.Round(ll_Leave / 2, 2)

                ll_Hlcount = ll_Hlcount + ll_AbsntDay
                lo_DataRow("Leave") = ll_Hlcount + ll_Leave
                lo_DataRow("Total Days") = ll_TotDay
                ll_TotHrs = ll_TotDay - ll_DateCount

                ls_Sql = "SELECT COUNT(tmDate) FROM Timesheet " & _
                        " WHERE stmID = " & lo_DataRow("stmID") & "" & _
                        " AND tmNoOFHours > 0 AND empID = " & lo_DataRow("empID")
                ll_PrsntDay = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_Sql)), 0, clsDataStore.Access.GetSingleValue(ls_Sql))

                ' Present counts days with hours logged, minus the half-day leave figure, so 5
                ' logged days and 1.5 gives 3.5.
                lo_DataRow("Present") = ll_PrsntDay - ll_Leave
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub
#End Region

#Region "Form Events"
    Private Sub frmApproveTimesheet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Drops the shared reference so that an IsNothing check, like those used here for
            ' other forms, treats this form as closed and creates a new one.
            objfrmApproveTimesheet = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Order matters: rights are set before any data, the table must exist before either fill, and
    ''' styling by column index needs the final binding from the rebind.
    ''' </summary>
    Private Sub frmApproveTimesheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wp_CheckRightsOnLoad()
            wp_DataTable()

            ' If the StmID property is set then fill only that Record in the Grid
            If wl_StmID > 0 Then
                ' Shows only the period whose stmID was passed in through the StmID property.
                wp_FillGrdByStmID()
            Else
                ' Filling Grid
                wp_Fill()
            End If
            ' Under Mono the grid shows no column that the fill adds to its bound table: bind again.
            grdApp.DataSource = Nothing : wp_FillGrdApp()
            ' Column styling must follow the rebind, because rebinding regenerates the grid
            ' columns.
            wp_AddTblStyles()
            ' Takes the row count Approve All relies on, now that the grid holds the filled rows.
            wp_RowCount()
            wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " Form Methods "
    Private Sub wp_SetIcon()
        Try

            ' Sets only the toolstrip caption, on two lines.
            tsptitle.Text = "Reporting Manager" & vbNewLine & "Approve Timesheet"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, sg_ReleaseDate)
        End Try
    End Sub
    ''' <summary>
    ''' Works as a refresh: it drops the current ticks and reloads pending periods from the
    ''' database.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Clear()
            wp_Fill()
            wp_RowCount()
            grdApp.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' An empty grid skips validation entirely, so no error text appears.
            If grdApp.Rows.Count > 0 Then
                ' Validate, save, then on success clear and refill. Approved or rejected periods leave the
                ' pending list, and the row count is taken again for Approve All.
                If wf_Isvalid() = True Then
                    wp_Edit()
                    If wb_Saved = True Then
                        wp_Clear()
                        wp_Fill()
                        wp_RowCount()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the current row's keys and dates into form fields for the summary and daily-timesheet
    ''' menu handlers, then shows those menu items once a positive stmID has been read.
    ''' </summary>
    Private Sub grdApp_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdApp.CellClick
        Try
            If grdApp.RowCount > 0 Then
                ' Re-applies the Save right on every click; see wp_CheckRightsOnGridClick for the
                ' profile exception.
                wp_CheckRightsOnGridClick()
                wl_StmID = CType(grdApp.Item("stmID", grdApp.CurrentRow.Index).Value, Long)
                ' Format turns the stored DateTime into yyyy-MM-dd text for the forms opened from
                ' the menus.
                ws_FromDate = Format(grdApp.Item("stmFromDate", grdApp.CurrentRow.Index).Value, "yyyy-MM-dd")
                ws_ToDate = Format(grdApp.Item("stmToDate", grdApp.CurrentRow.Index).Value, "yyyy-MM-dd")
                ws_DisDate = grdApp.Item("stmFromDate", grdApp.CurrentRow.Index).Value
                ws_EmpName = grdApp.Item("empName", grdApp.CurrentRow.Index).Value
                wl_EmpID = grdApp.Item("empID", grdApp.CurrentRow.Index).Value
                If wl_StmID > 0 Then
                    tsmiSDW.Visible = True
                    tsmiSPW.Visible = True
                    tsmiSTW.Visible = True
                    tsmiDlyTimesheet.Visible = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Keeps Approve and Reject exclusive and manages the reject flow. Ticking Reject opens
    ''' frmRejectReason and replaces this row's day selections with the dialog's. Unticking Reject
    ''' clears the reason and drops the day rows.
    ''' </summary>
    Private Sub grdApp_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdApp.CellContentClick
        Dim lo_DataRow As DataRow
        Dim Child As DataRow
        Dim ll_Count As Long
        Dim lo_frm As frmRejectReason
        Try
            If grdApp.Rows.Count > 0 Then
                ' Moving focus off the grid ends the cell edit, so the checkbox value just clicked
                ' reaches the bound row before it is read below.
                Button1.Focus()
                wl_StaticID = CType(grdApp.Item("AppStaticID", grdApp.CurrentRow.Index).Value, Long)
                ' Find works because AppStaticID is the primary key set in wp_DataTable.
                lo_DataRow = odt_Approve.Rows.Find(wl_StaticID)
                ll_Count = odt_Approve.Rows.IndexOf(lo_DataRow)
                ' Approve and Reject are kept mutually exclusive by making the other cell
                ' read-only while one is ticked. ll_Count is a table index; the locks are set
                ' on the grid's current row.
                If odt_Approve.Rows(ll_Count)("Approve") = True Then
                    grdApp.CurrentRow.Cells("Reject").ReadOnly = True
                ElseIf odt_Approve.Rows(ll_Count)("Approve") = False Then
                    grdApp.CurrentRow.Cells("Reject").ReadOnly = False
                End If
                If odt_Approve.Rows(ll_Count)("Reject") = True Then
                    grdApp.CurrentRow.Cells("Approve").ReadOnly = True
                ElseIf odt_Approve.Rows(ll_Count)("Reject") = False Then
                    grdApp.CurrentRow.Cells("Approve").ReadOnly = False
                End If
                ' The dialog opens only when the clicked column is Reject and its value is now
                ' True; ticking Approve never opens it.
                If odt_Approve.Rows(ll_Count)("Reject") = True And _
                     grdApp.Columns(grdApp.CurrentCell.ColumnIndex).HeaderText = "Reject" Then
                    ' The dialog receives the whole odt_Approve table and this row's StaticID,
                    ' plus the period dates for its day list.
                    lo_frm = New frmRejectReason
                    lo_frm.StaticID = wl_StaticID
                    lo_frm.SubmitTimesheet = odt_Approve
                    lo_frm.FromDate = ws_FromDate
                    lo_frm.ToDate = ws_ToDate
                    lo_frm.ShowDialog()

                    ' Rows from any earlier reject dialog for this period are marked deleted.
                    ' AcceptChanges then removes them before the dialog's DateTbl is merged in, so
                    ' each period keeps one set of days.
                    For Each Child In odt_Date.Rows()
                        If Child("StaticID") = wl_StaticID Then
                            Child.Delete()
                        End If
                    Next
                    odt_Date.AcceptChanges()

                    odt_Date.Merge(lo_frm.DateTbl)
                    odt_Date.AcceptChanges()

                    ' If the dialog leaves the reason null or empty, the Reject tick is undone in
                    ' both the table and the grid cell, so a reason-less reject cannot be saved.
                    If IsDBNull(odt_Approve.Rows(ll_Count)("stmStatusReason")) Or _
                        odt_Approve.Rows(ll_Count)("stmStatusReason") = "" Then
                        odt_Approve.Rows(ll_Count)("Reject") = False
                        grdApp.Item("Reject", grdApp.CurrentRow.Index).Value = False
                    End If
                ElseIf odt_Approve.Rows(ll_Count)("Reject") = False And _
                    grdApp.Columns(grdApp.CurrentCell.ColumnIndex).HeaderText = "Reject" Then
                    ' Unticking Reject clears the reason and this period's day rows, so wp_Edit
                    ' will not apply stale day choices.
                    odt_Approve.Rows(ll_Count)("stmStatusReason") = ""
                    For Each Child In odt_Date.Rows()
                        If Child("StaticID") = wl_StaticID Then
                            Child.Delete()
                        End If
                    Next
                    odt_Date.AcceptChanges()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the date-wise summary modally for the clicked period. This menu also passes the stmID
    ''' and employee name, while the project and task menus pass only the dates and empID.
    ''' </summary>
    Private Sub tsmiSDW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSDW.Click
        Dim lo_Frm As frmSummary
        Me.Cursor = Cursors.WaitCursor
        Try
            lo_Frm = New frmSummary
            lo_Frm.MeText = "Date Wise Summary"
            lo_Frm.LoadSummary = eSummary.DateWise
            lo_Frm.StmID = wl_StmID
            lo_Frm.stmFromDate = ws_FromDate
            lo_Frm.stmToDate = ws_ToDate
            lo_Frm.EmpName = ws_EmpName
            lo_Frm.EmpID = wl_EmpID
            lo_Frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiSPW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSPW.Click
        Dim lo_Frm As frmSummary
        Me.Cursor = Cursors.WaitCursor
        Try
            lo_Frm = New frmSummary
            lo_Frm.MeText = "Project Wise Summary"
            lo_Frm.LoadSummary = eSummary.ProjectWise
            lo_Frm.stmFromDate = ws_FromDate
            lo_Frm.stmToDate = ws_ToDate
            lo_Frm.EmpID = wl_EmpID
            lo_Frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiSTW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSTW.Click
        Dim lo_Frm As frmSummary
        Me.Cursor = Cursors.WaitCursor
        Try
            lo_Frm = New frmSummary
            lo_Frm.MeText = "Task Wise Summary"
            lo_Frm.LoadSummary = eSummary.TaskWise
            lo_Frm.stmFromDate = ws_FromDate
            lo_Frm.stmToDate = ws_ToDate
            lo_Frm.EmpID = wl_EmpID
            lo_Frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Keeps a single daily-timesheet window as an MDI child of ow_Main. If one is already open it
    ''' is just focused and keeps the dates it was opened with.
    ''' </summary>
    Private Sub tsmiDlyTimesheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDlyTimesheet.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmDailyTimesheet) Then
                objfrmDailyTimesheet = New frmDailyTimesheet
                objfrmDailyTimesheet.MdiParent = ow_Main
                objfrmDailyTimesheet.FromDate = ws_FromDate
                objfrmDailyTimesheet.ToDate = ws_ToDate
                objfrmDailyTimesheet.EmpName = ws_EmpName
                objfrmDailyTimesheet.EmpID = wl_EmpID
                objfrmDailyTimesheet.DisplayDate = ws_DisDate
                objfrmDailyTimesheet.Show()
            Else
                objfrmDailyTimesheet.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Ticks or clears Approve on every row and locks or unlocks Reject to match. Nothing changes
    ''' while any row is marked Reject, so a rejection is never overwritten.
    ''' </summary>
    Private Sub chkAppAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAppAll.CheckedChanged
        Dim lo_DataRow As DataRow
        Dim ll_Count As Long
        Try
            If grdApp.RowCount > 0 Then
                For Each lo_DataRow In odt_Approve.Rows
                    If lo_DataRow("Reject") = True Then
                        Exit Sub
                    End If
                Next

                If chkAppAll.CheckState = CheckState.Checked Then
                    ' Rows are addressed by index up to wl_RowCount, assuming grid rows and table
                    ' rows share the same order. The string "TRUE" is converted by the Boolean
                    ' column when stored.
                    For ll_Count = 0 To wl_RowCount - 1
                        grdApp.Item("Approve", CInt(ll_Count)).Value = "TRUE"
                        odt_Approve.Rows(ll_Count)("Approve") = "TRUE"
                        grdApp.Rows(ll_Count).Cells("Reject").ReadOnly = True
                    Next
                Else
                    For ll_Count = 0 To wl_RowCount - 1
                        grdApp.Item("Approve", CInt(ll_Count)).Value = "FALSE"
                        odt_Approve.Rows(ll_Count)("Approve") = "FALSE"
                        grdApp.Rows(ll_Count).Cells("Reject").ReadOnly = False
                    Next
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "User Defined Methods"
    ''' <summary>
    ''' Builds the grid's table by hand. The column order is a contract: wp_AddTblStyles addresses
    ''' columns 0 to 18 by position, for example 14 is Approve and 15 is Reject, so adding or moving
    ''' a column here shifts every index there.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            odt_Approve = New DataTable()
            With odt_Approve
                .Columns.Add().ColumnName = "AppStaticID"
                .Columns("AppStaticID").DataType = GetType(Long)
                ' The primary key allows Rows.Find in grdApp_CellContentClick; the auto-increment
                ' seed of 1 numbers filled rows 1, 2, 3 and so on.
                .PrimaryKey = New DataColumn() {odt_Approve.Columns("AppStaticID")}
                .Columns("AppStaticID").AutoIncrement = True
                .Columns("AppStaticID").AutoIncrementSeed = 1
                .Columns.Add().ColumnName = "stmID"
                .Columns("stmID").DataType = GetType(Long)
                .Columns("stmID").DefaultValue = 0
                .Columns.Add().ColumnName = "stmFromDate"
                .Columns("stmFromDate").DataType = GetType(DateTime)
                .Columns.Add().ColumnName = "stmToDate"
                .Columns("stmToDate").DataType = GetType(DateTime)
                .Columns.Add().ColumnName = "empName"
                .Columns("empName").DataType = GetType(String)
                .Columns("empName").DefaultValue = ""
                .Columns.Add().ColumnName = "Total Hrs"
                .Columns("Total Hrs").DataType = GetType(Double)
                .Columns("Total Hrs").DefaultValue = 0
                .Columns.Add().ColumnName = "OT Hrs"
                .Columns("OT Hrs").DataType = GetType(Double)
                .Columns("OT Hrs").DefaultValue = 0
                .Columns.Add().ColumnName = "Total Days"
                .Columns("Total Days").DataType = GetType(Double)
                .Columns("Total Days").DefaultValue = 0
                .Columns.Add().ColumnName = "Present"
                .Columns("Present").DataType = GetType(Double)
                .Columns("Present").DefaultValue = 0
                .Columns.Add().ColumnName = "Leave"
                .Columns("Leave").DataType = GetType(Double)
                .Columns("Leave").DefaultValue = 0
                .Columns.Add().ColumnName = "empID"
                .Columns("empID").DataType = GetType(Long)
                .Columns("empID").DefaultValue = 0
                .Columns.Add().ColumnName = "stmDate"
                .Columns("stmDate").DataType = GetType(DateTime)
                .Columns.Add().ColumnName = "stmStatusDate"
                .Columns("stmStatusDate").DataType = GetType(DateTime)
                .Columns.Add().ColumnName = "stmStatus_syscID"
                .Columns("stmStatus_syscID").DataType = GetType(Long)
                .Columns("stmStatus_syscID").DefaultValue = 0
                .Columns.Add().ColumnName = "Approve"
                .Columns("Approve").DataType = GetType(Boolean)
                .Columns("Approve").DefaultValue = False
                .Columns.Add().ColumnName = "Reject"
                .Columns("Reject").DataType = GetType(Boolean)
                .Columns("Reject").DefaultValue = False
                .Columns.Add().ColumnName = "stmStatusReason"
                .Columns("stmStatusReason").DataType = GetType(String)
                .Columns("stmStatusReason").DefaultValue = ""
                .Columns.Add().ColumnName = "stmLastRejectReason"
                .Columns("stmLastRejectReason").DataType = GetType(String)
                .Columns("stmLastRejectReason").DefaultValue = ""
                .Columns.Add().ColumnName = "stmNotes"
                .Columns("stmNotes").DataType = GetType(String)
                .Columns("stmNotes").DefaultValue = ""
            End With
            ' Binding happens as soon as the table is built, before any rows are loaded.
            wp_FillGrdApp()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_FillGrdApp()
        Try
            grdApp.DataSource = odt_Approve
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_AddTblStyles()
        Try
            ' Columns are addressed by index, matching the order set in wp_DataTable.
            grdApp.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdApp
                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "From Date"
                .Columns(2).Width = 100
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "To Date"
                .Columns(3).Width = 100
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Name"
                .Columns(4).Width = 100
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).HeaderText = "Total Hours"
                .Columns(5).Width = 120
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "OT Hours"
                .Columns(6).Width = 120
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                ' The Lite edition hides the OT Hours column.
                If lg_Edition = eEdition.Lite Then
                    .Columns(6).Visible = False
                End If

                .Columns(7).HeaderText = "Total Days"
                .Columns(7).Width = 120
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "Present Days"
                .Columns(8).Width = 120
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                .Columns(9).HeaderText = "Leave"
                .Columns(9).Width = 80
                .Columns(9).Resizable = DataGridViewTriState.True
                .Columns(9).ReadOnly = True
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(10).Visible = False
                .Columns(11).Visible = False
                .Columns(12).Visible = False
                .Columns(13).Visible = False

                ' Approve and Reject are the only editable columns; every other visible column is
                ' read-only.
                .Columns(14).HeaderText = "Approve"
                .Columns(14).Width = 100
                .Columns(14).Resizable = DataGridViewTriState.True
                .Columns(14).ReadOnly = False
                .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(15).HeaderText = "Reject"
                .Columns(15).Width = 100
                .Columns(15).Resizable = DataGridViewTriState.True
                .Columns(15).ReadOnly = False
                .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(16).HeaderText = "Status Reason"
                .Columns(16).Width = 150
                .Columns(16).Resizable = DataGridViewTriState.True
                .Columns(16).ReadOnly = True
                .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(17).HeaderText = "Last Reject Reason"
                .Columns(17).Width = 150
                .Columns(17).Resizable = DataGridViewTriState.True
                .Columns(17).ReadOnly = True
                .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(18).HeaderText = "Submit Notes"
                .Columns(18).Width = 120
                .Columns(18).Resizable = DataGridViewTriState.True
                .Columns(18).ReadOnly = True
                .Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                ' Index 19 lies past the columns built in wp_DataTable (0 to 18), so it refers to
                ' a column that only appears after the fill.
                .Columns(19).Visible = False
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Loads one period chosen through the StmID property. Its own filter requires the employee to
    ''' be gl_EmpID, and it starts from Timesheet, so a period with no Timesheet rows returns
    ''' nothing. Its final Leave figure is total days minus holiday days minus Present. Example: 7
    ''' days, 1 hllID day and Present 4 give Leave 2.
    ''' </summary>
    Private Sub wp_FillGrdByStmID()
        Dim ls_Sql As String
        Dim lo_DataRow As DataRow
        Dim ll_DateCount, ll_Hlcount, ll_TotHrs, ll_Leave, ll_TotDay, ll_AbsntDay, ll_PrsntDay As Double
        Try
            ls_Sql = "SELECT SubmitTimesheet.stmID,SubmitTimesheet.stmFromDate, SubmitTimesheet.stmToDate," & _
                     "Employee.empName, SUM(tmNoOfHours) AS [Total Hrs],SUM(tmOTHours) AS [OT Hrs], SubmitTimesheet.stmDate," & _
                      " SubmitTimesheet.stmStatusReason, SubmitTimesheet.stmStatusDate," & _
                      "SubmitTimesheet.stmLastRejectReason, SubmitTimesheet.stmStatus_syscID,Employee.empID " & _
                      " FROM Timesheet LEFT JOIN SubmitTimesheet ON timesheet.stmid = SubmitTimesheet.stmid" & _
                      " LEFT JOIN Employee ON SubmitTimesheet.empID = Employee.empID " & _
                      " GROUP BY timesheet.stmid, SubmitTimesheet.stmID,SubmitTimesheet.stmDate, SubmitTimesheet.stmFromDate," & _
                      "SubmitTimesheet.stmToDate, SubmitTimesheet.stmStatusReason, SubmitTimesheet.stmLastRejectReason, SubmitTimesheet.stmStatusDate," & _
                      "SubmitTimesheet.stmStatus_syscID, Employee.empName,Employee.empID HAVING " & _
                      "SubmitTimesheet.stmStatus_syscID = " & eSysChild.Submit & " AND " & _
                      " SubmitTimesheet.stmID = " & wl_StmID & " AND Employee.empID = " & gl_EmpID
            clsDataStore.Access.FillStatement(ls_Sql, odt_Approve)

            For Each lo_DataRow In odt_Approve.Rows()
                ' Dates are written as yyyy-MM-dd literals directly into the SQL, instead of going
                ' through ClsConditionBuilder as wp_Fill does.
                ls_Sql = "SELECT COUNT(tmDate) FROM Timesheet WHERE tmDate >= '" & Format(lo_DataRow("stmFromDate"), "yyyy-MM-dd") & "'" & _
                        " AND tmDate <= '" & Format(lo_DataRow("stmToDate"), "yyyy-MM-dd") & "'" & _
                        " AND hllID <> 0 AND empID = " & lo_DataRow("empID")
                ll_DateCount = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_Sql)), 0, clsDataStore.Access.GetSingleValue(ls_Sql))

                ls_Sql = "SELECT DATEDIFF(Day,stmFromDate,stmToDate) " & _
                         " FROM SubmitTimesheet" & _
                         " WHERE stmID = " & lo_DataRow("stmID")
                ll_TotDay = clsDataStore.Access.GetSingleValue(ls_Sql)

                ll_TotDay += 1
                ls_Sql = "SELECT Count(tmDate) FROM Timesheet " & _
                         " WHERE stmID = " & lo_DataRow("stmID") & "" & _
                         " AND rlID <> 0 AND empID = " & gl_EmpID
                ll_Hlcount = clsDataStore.Access.GetSingleValue(ls_Sql)

                ls_Sql = "SELECT COUNT(tmDate) FROM Timesheet " & _
                         " WHERE stmID = " & lo_DataRow("stmID") & "" & _
                         " AND lvID <> 0 AND empID = " & gl_EmpID
                ll_AbsntDay = clsDataStore.Access.GetSingleValue(ls_Sql)

                ls_Sql = "SELECT COUNT(tmDate) FROM Timesheet " & _
                         " WHERE stmID = " & lo_DataRow("stmID") & "" & _
                         " AND lvID <> 0 AND empID = " & lo_DataRow("empID") & "" & _
                         " AND lvType_syscID <> 0 "
                ll_Leave = clsDataStore.Access.GetSingleValue(ls_Sql)
                ll_Leave = Math.Round(ll_Leave / 2, 2)

                ll_Hlcount = ll_Hlcount + ll_AbsntDay
                ' This Leave value is temporary; it is replaced at the end of the loop.
                lo_DataRow("Leave") = ll_Hlcount - ll_Leave
                lo_DataRow("Total Days") = ll_TotDay

                ll_TotHrs = ll_TotDay - ll_DateCount
                ll_TotDay = ll_TotDay - ll_Hlcount

                ls_Sql = "SELECT COUNT(tmDate) FROM Timesheet " & _
                         " WHERE stmID = " & lo_DataRow("stmID") & "" & _
                         " AND hllID = 0 AND empID = " & gl_EmpID
                ' Counts days of this period with hllID = 0 for gl_EmpID; the half-day leave
                ' figure is then taken off to give Present.
                ll_PrsntDay = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_Sql)), 0, clsDataStore.Access.GetSingleValue(ls_Sql))
                lo_DataRow("Present") = ll_PrsntDay - ll_Leave

                ' ll_TotHrs holds total days minus holiday days, so subtracting Present leaves the
                ' final Leave count.
                ll_TotHrs = ll_TotHrs - lo_DataRow("Present")
                lo_DataRow("Leave") = ll_TotHrs
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Sets New and Save from the module rights. The first block follows wb_Add alone, and the
    ''' second changes them only when both rights agree. Example: with Add False and Modify True,
    ''' neither second case applies, so both buttons stay disabled.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            gp_CheckModuleRights(eModules.ApproveTimesheet, wb_Add, wb_Modify, wb_Delete)
            If wb_Add = False Then
                tsApproveTimesheet.Items(eAppTmsMain.New).Enabled = False
                tsApproveTimesheet.Items(eAppTmsMain.Save).Enabled = False
            ElseIf wb_Add = True Then
                tsApproveTimesheet.Items(eAppTmsMain.New).Enabled = True
                tsApproveTimesheet.Items(eAppTmsMain.Save).Enabled = True
            End If
            If wb_Modify = False And wb_Add = False Then
                tsApproveTimesheet.Items(eAppTmsMain.New).Enabled = False
                tsApproveTimesheet.Items(eAppTmsMain.Save).Enabled = False
            ElseIf wb_Modify = True And wb_Add = True Then
                tsApproveTimesheet.Items(eAppTmsMain.New).Enabled = True
                tsApproveTimesheet.Items(eAppTmsMain.Save).Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' A profile of -1 leaves Save as it is; any other profile enables Save exactly when wb_Modify
    ''' is True.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try
            If gl_ProfileID = -1 Then
            ElseIf wb_Modify = True Then
                tsApproveTimesheet.Items(eAppTmsMain.Save).Enabled = True
            ElseIf wb_Modify = False Then
                tsApproveTimesheet.Items(eAppTmsMain.Save).Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Called after every fill; chkAppAll_CheckedChanged relies on this count.
    ''' </summary>
    Private Sub wp_RowCount()
        Try
            'PROCEDURE USED TO GET THE No Of Rows
            wl_RowCount = grdApp.RowCount
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the history window once as an MDI child of ow_Main, or focuses it if it is already
    ''' open.
    ''' </summary>
    Private Sub btnHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistory.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmRMTSHistory) Then
                objfrmRMTSHistory = New frmRMTSHistory
                objfrmRMTSHistory.MdiParent = ow_Main
                objfrmRMTSHistory.Show()
            Else
                objfrmRMTSHistory.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class

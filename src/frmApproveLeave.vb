''' <summary>
''' Lets a reporting manager approve or reject the pending leave requests of the employees who
''' report to them, and writes the outcome back inside one transaction. On load the form builds the
''' in-memory table odt_Approve, binds it to grdAppLeave, fills it with wp_Fill and styles the
''' columns by position, so wp_DataTable must run before wp_Fill and wp_AddTblStyles. The cell and
''' check-all handlers keep each row's Approve and Reject boxes exclusive, and a rejection needs a
''' reason entered through frmLeaveRejectReason. Save runs wf_Isvalid and then wp_Edit, which
''' updates each request and, for approvals, creates or relinks one Timesheet row per day of leave;
''' only when wb_Saved comes back True does it clear, refill and recount the grid. The cell-click
''' handler caches the selected row's ids and names, and the details, summary and planned-leave
''' dialogs use them.
''' </summary>
Public Class frmApproveLeave
    Implements IMaster
    ''' <summary>
    ''' Rights flags filled by gp_CheckModuleRights in wp_CheckRightsOnLoad; wb_Modify is read again
    ''' on every grid click.
    ''' </summary>
    Private wb_Add As Boolean
    Private wb_Modify As Boolean
    Private wb_Delete As Boolean
    ''' <summary>
    ''' Backing table of grdAppLeave, built once by wp_DataTable and only cleared and refilled
    ''' afterwards. Its AppStaticID primary key is what lets the content-click handler and the
    ''' reject-reason dialog locate a row.
    ''' </summary>
    Private odt_Approve As DataTable
    ''' <summary>
    ''' Selected row's request, employee, lvID value and names, cached by grdAppLeave_CellClick for
    ''' the three dialog menu items.
    ''' </summary>
    Dim wl_RlID As Long
    Dim wl_EmpID As Long
    ''' <summary>
    ''' AppStaticID of the row last clicked in grdAppLeave_CellContentClick; it is handed to
    ''' frmLeaveRejectReason as its key into odt_Approve.
    ''' </summary>
    Dim wl_StaticID As Long
    ''' <summary>
    ''' Snapshot of the grid's row count that chkAppAll_CheckedChanged loops over, so wp_RowCount
    ''' must run after every fill.
    ''' </summary>
    Dim wl_RowCount As Long
    ''' <summary>
    ''' Set only after a commit in wp_Edit; btnSave_Click checks it to decide whether to reload.
    ''' </summary>
    Dim wb_Saved As Boolean
    ''' <summary>
    ''' Holds the row's lvID value, which is passed to frmLeaveDetails as RequestType.
    ''' </summary>
    Dim wl_RlTypeUsrcID As Long
    Dim ws_EmpName As String
    Dim ws_LvName As String
    Dim wl_ModID As Long

    Public Property LoadAppLeave() As Long
        Get
            LoadAppLeave = wl_ModID
        End Get
        Set(ByVal Value As Long)
            wl_ModID = Value
        End Set
    End Property
    ''' <summary>
    ''' Walks every row of odt_Approve, maps a ticked Approve to 6 and a ticked Reject to 5, and
    ''' sets or clears the error icon on grdAppLeave as it goes. Each row overwrites wb_valid, so
    ''' the result is the state left after the last row. An exception shows a message and the
    ''' function returns its default, False.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Dim wl_status As Long
        Dim wb_valid As Boolean
        Dim drApp As DataRow
        Try
            wb_valid = True

            For Each drApp In odt_Approve.Rows
                ' Approve is tested first, so a row with both boxes ticked counts as approved; the
                ' content-click handler normally locks the opposite box.
                If drApp("Approve") = True Then
                    wl_status = 6
                ElseIf drApp("Reject") = True Then
                    wl_status = 5
                Else

                End If
                ' wl_status is declared once outside the loop, so it is 0 here only until some row
                ' has set it.
                If wl_status = 0 Then
                    wb_valid = False
                    epAppLeave.SetError(grdAppLeave, "Please give the status to the Timesheet")
                Else
                    wb_valid = True
                    epAppLeave.SetError(grdAppLeave, "")
                End If
            Next

            If wb_valid Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    ''' <summary>
    ''' Unchecking chkAppAll first raises chkAppAll_CheckedChanged while the old rows still exist,
    ''' so that handler runs against the old wl_RowCount before the rows are removed.
    ''' </summary>
    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            chkAppAll.CheckState = CheckState.Unchecked
            ' Clear drops the rows but keeps the schema, the primary key and the grid binding, so
            ' wp_Fill can reload into the same table.
            odt_Approve.Clear()

            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    ''' <summary>
    ''' Writes each row's decision back to RequestLeave and, for every approved request, makes sure
    ''' each day of the leave has a Timesheet row linked to that request. All writes share one
    ''' transaction, so any exception rolls back every row done so far and wb_Saved stays False.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit

        Dim wl_status As Long
        Dim ws_SQLQuery As String
        Dim wl_Days As Long
        Dim wdt_Dates As New DataTable
        Dim wcb_Dates As New ClsConditionBuilder
        Dim wcb_Holdates As New ClsConditionBuilder
        Dim wb_Hol As Boolean = True
        Dim objTran As New clsDataStore.Access.Transaction
        Dim ws_SQLQuery1 As String
        Dim ws_LvHoliday As String
        Dim wd_Date As Date
        Dim ws_Holdate As String
        Dim wl_HolID As Long
        Dim wl_TimesheetID As Long
        Dim ws_LvReason As String
        Dim ws_Today As String

        Try
            ' Reset before the work so a failed run leaves btnSave_Click without a reload.
            wb_Saved = False
            ws_Today = "'" & Format(Today, "yyyy-MM-dd") & "'"
            ' A single transaction spans all rows; it is committed only after the last row and
            ' rolled back in the Catch block.
            objTran.BeginTransaction()
            For Each dr As DataRow In odt_Approve.Rows
                ' Unticked rows are written back with 4, the status wp_Fill selects, so they stay
                ' in the pending list.
                If dr("Approve") = True Then
                    wl_status = 6
                ElseIf dr("Reject") = True Then
                    wl_status = 5
                Else
                    wl_status = 4
                End If

                ' A null reason becomes an empty string; single quotes are doubled because the
                ' reason is embedded in a SQL literal, so it's becomes it''s.
                If IsDBNull(dr("rlStatusReason")) Then
                    ws_LvReason = ""
                Else
                    ws_LvReason = dr("rlStatusReason")
                    ws_LvReason = ws_LvReason.Replace("'", "''")
                End If
                ' Each row records its status, the reason, the current user gl_EmpID as the
                ' deciding manager and gdt_SQLDate as the decision date.
                ws_SQLQuery = "UPDATE RequestLeave SET rlStatus_syscID = " & wl_status & "," & _
                        " rlStatusReason = '" & ws_LvReason & "'," & _
                        " rlReportingMngr_empID = " & gl_EmpID & "," & _
                        " rlStatusDate = '" & Format(gdt_SQLDate, "yyyy-MM-dd") & "'" & _
                        " WHERE rlID = " & dr("rlID")

                objTran.UpdateStatement(ws_SQLQuery)

                ' Only approvals touch Timesheet; rejected and pending rows stop after the status
                ' update.
                If wl_status = 6 Then
                    ' The day count is inclusive: leave from the 3rd to the 5th gives a difference
                    ' of 2 and, after the +1 below, 3 days.
                    ws_SQLQuery = "SELECT " & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "rlFromDate", "rlToDate") & "" & _
                                  " FROM RequestLeave WHERE rlID = " & dr("rlID")

                    wl_Days = objTran.GetSingleValue(ws_SQLQuery)
                    If wl_Days = 0 Then
                    End If
                    wl_Days += 1

                    ' The start date is read through the same transaction as the update above.
                    ws_SQLQuery = "SELECT rlFromDate FROM RequestLeave WHERE rlID = " & dr("rlID")
                    wd_Date = objTran.GetSingleValue(ws_SQLQuery)
                    ' A new table is built for each approved request, so days never carry over
                    ' between requests.
                    wdt_Dates = New DataTable
                    wdt_Dates.Columns.Add().ColumnName = "Date"
                    wdt_Dates.Columns("Date").DataType = GetType(Date)

                    ' One row per calendar day from the start date; with wl_Days = 3 and a start
                    ' on the 3rd this adds the 3rd, 4th and 5th, weekends included.
                    For i As Integer = 0 To wl_Days - 1
                        Dim drow As DataRow = wdt_Dates.NewRow
                        drow("Date") = wd_Date.AddDays(i)
                        wdt_Dates.Rows.Add(drow)
                    Next

                    For Each dates As DataRow In wdt_Dates.Rows
                        wcb_Holdates = New ClsConditionBuilder

                        ' When the leave's lvIncludeHoliday is False, days found in the employee's
                        ' holiday list are skipped; otherwise every day gets a Timesheet row.
                        ' These lookups go through clsDataStore.Access and not through objTran.
                        ws_SQLQuery1 = "SELECT lvIncludeHoliday FROM Leave WHERE lvName = '" & Replace(dr("lvName").ToString(), "'", "''") & "'"
                        wb_Hol = clsDataStore.Access.GetSingleValue(ws_SQLQuery1)
                        If wb_Hol = False Then

                            ws_LvHoliday = "SELECT hlID FROM Employee WHERE empID = " & dr("empID")
                            ' The employee's hlID picks which holiday list applies; a null value
                            ' becomes 0. The same query is run twice, once for the null test and
                            ' once for the value.
                            wl_HolID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ws_LvHoliday)), 0, clsDataStore.Access.GetSingleValue(ws_LvHoliday))

                            ws_LvHoliday = "SELECT hllDate FROM HolidayList"

                            wcb_Holdates.BaseQuery = ws_LvHoliday
                            ' Both conditions are joined onto the base query, so the lookup
                            ' matches this day within the employee's holiday list only.
                            wcb_Holdates.Add("hllDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dates("Date"), Nothing, True)
                            wcb_Holdates.Add("hlID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_HolID, Nothing, True)
                            ws_LvHoliday = wcb_Holdates.GetQuery()
                            ws_Holdate = objTran.GetSingleValue(ws_LvHoliday)

                            ' The day is written only when the value returned by the lookup
                            ' differs from the day itself, which is how a listed holiday is left
                            ' out.
                            If ws_Holdate <> dates("Date") Then
                                wcb_Dates = New ClsConditionBuilder
                                ws_SQLQuery = "SELECT tmID FROM Timesheet "
                                wcb_Dates.BaseQuery = ws_SQLQuery
                                wcb_Dates.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dates("Date"), Nothing, True)
                                wcb_Dates.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, dr("empID"), Nothing, True)

                                ws_SQLQuery = wcb_Dates.GetQuery()

                                ' Looks for an existing Timesheet row for this employee and day; 0
                                ' means none, which leads to an insert, otherwise the existing row
                                ' is relinked.
                                wl_TimesheetID = objTran.GetSingleValue(ws_SQLQuery)
                                If wl_TimesheetID = 0 Then

                                    ' The new row carries only the day, the employee and the
                                    ' request id.
                                    ws_SQLQuery = "INSERT INTO Timesheet(tmDate,empID,rlID) " & _
                                    "VALUES('" & Format(dates("Date"), "yyyy-MM-dd") & "'," & _
                                           "" & dr("empID") & "," & _
                                           "" & dr("rlID") & ")"
                                    objTran.InsertStatement(ws_SQLQuery)
                                Else
                                    wcb_Dates = New ClsConditionBuilder
                                    ' An existing row keeps its other columns and only has its
                                    ' rlID replaced by this request.
                                    ws_SQLQuery = "UPDATE Timesheet SET rlID = " & dr("rlID")
                                    wcb_Dates.BaseQuery = ws_SQLQuery
                                    wcb_Dates.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dates("Date"), Nothing, True)
                                    wcb_Dates.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, dr("empID"), Nothing, True)

                                    ws_SQLQuery = wcb_Dates.GetQuery()

                                    objTran.UpdateStatement(ws_SQLQuery)
                                End If
                            End If


                        Else
                            ' Same create-or-relink step as above, but with no holiday check, so
                            ' every day of the range is written.
                            wcb_Dates = New ClsConditionBuilder
                            ws_SQLQuery = "SELECT tmID FROM Timesheet "
                            wcb_Dates.BaseQuery = ws_SQLQuery
                            wcb_Dates.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dates("Date"), Nothing, True)
                            wcb_Dates.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, dr("empID"), Nothing, True)

                            ws_SQLQuery = wcb_Dates.GetQuery()

                            wl_TimesheetID = objTran.GetSingleValue(ws_SQLQuery)
                            If wl_TimesheetID = 0 Then

                                ws_SQLQuery = "INSERT INTO Timesheet(tmDate,empID,rlID) " & _
                                "VALUES('" & Format(dates("Date"), "yyyy-MM-dd") & "'," & _
                                       "" & dr("empID") & "," & _
                                       "" & dr("rlID") & ")"
                                objTran.InsertStatement(ws_SQLQuery)
                            Else
                                wcb_Dates = New ClsConditionBuilder
                                ws_SQLQuery = "UPDATE Timesheet SET rlID = " & dr("rlID")
                                wcb_Dates.BaseQuery = ws_SQLQuery
                                wcb_Dates.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dates("Date"), Nothing, True)
                                wcb_Dates.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, dr("empID"), Nothing, True)

                                ws_SQLQuery = wcb_Dates.GetQuery()

                                objTran.UpdateStatement(ws_SQLQuery)
                            End If
                        End If
                    Next
                    ' A half-day request marks its day as a half-day leave (7), as the month views read it.
                    objTran.UpdateStatement("UPDATE Timesheet SET lvType_syscID = @p0 WHERE rlID = @p1", objTran.GetSingleValue("SELECT rlType_syscID FROM RequestLeave WHERE rlID = @p0", dr("rlID")), dr("rlID"))
                End If
            Next
            ' Commits only after every row has been processed, so btnSave_Click reloads the grid
            ' only when all rows have succeeded.
            objTran.CommitTransaction()
            wb_Saved = True

            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            ' wp_Edit handles its own failure; the caller in btnSave_Click clears and refills the
            ' grid only after a commit.
            objTran.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Loads every request at status 4 from employees whose reporting manager is gl_EmpID, then
    ''' computes each row's Outstanding balance. It relies on odt_Approve already having been built
    ''' and bound by wp_DataTable.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim ws_SQLQuery As String
        Try
            Dim dr As DataRow
            Dim wd_Eligible As Double
            Dim wd_Outs As Double
            ' noofDays uses the same inclusive count as wp_Edit, and Outstanding is selected as 0
            ' only as a placeholder that the loop below overwrites. The query selects no Approve
            ' or Reject column; those exist only in odt_Approve's schema.
            ws_SQLQuery = "SELECT RequestLeave.rlID,RequestLeave.rlAppliedDate, RequestLeave.rlFromDate, " & _
                         "RequestLeave.rlToDate," & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "rlFromDate", "rlToDate") & " + 1 AS [noofDays], 0 AS Outstanding," & _
                         "employee.empID,  " & _
                         "Employee.empName,RequestLeave.lvID, Leave.lvName,rlNotes, RequestLeave.rlStatus_syscID,sysChild.syscName,  " & _
                         "RequestLeave.rlStatusDate,RequestLeave.rlStatusReason,  RequestLeave.rlLastRejectReason   " & _
                         "FROM ((RequestLeave   " & _
                         "LEFT JOIN Employee ON RequestLeave.empID = Employee.empID)  " & _
                         "LEFT JOIN Leave ON RequestLeave.lvID = Leave.lvID) " & _
                         "LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = sysChild.syscID  " & _
                         "WHERE RequestLeave.rlStatus_syscID = " & 4 & _
                         " AND empReportingMngr_empID = " & gl_EmpID

            clsDataStore.Access.FillStatement(ws_SQLQuery, odt_Approve)

            For Each dr In odt_Approve.Rows
                'Getting the Eligible Leave
                ws_SQLQuery = "SELECT elvDays FROM EmployeeLeave " & _
                              " WHERE empID = " & dr("empID") & "" & _
                              " AND lvID = " & dr("lvID")

                ' Eligible days for this employee and leave type; a missing or null value counts
                ' as 0, and the query is run twice.
                wd_Eligible = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ws_SQLQuery)), 0, clsDataStore.Access.GetSingleValue(ws_SQLQuery))

                'Count timesheet leaves
                ws_SQLQuery = "SELECT COUNT(Timesheet.rlID) FROM Timesheet " & _
                           " LEFT JOIN RequestLeave ON RequestLeave.rlID = Timesheet.rlID " & _
                           " WHERE RequestLeave.lvID = " & dr("lvID") & "" & _
                           " AND Timesheet.empID = " & dr("empID") & ""
                wd_Outs = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ws_SQLQuery)), 0, clsDataStore.Access.GetSingleValue(ws_SQLQuery))

                'Getting the Leave applied in Timesheet
                ws_SQLQuery = "SELECT COUNT(lvID) FROM Timesheet" & _
                              " WHERE empID = " & dr("empID") & "" & _
                              " AND lvID = " & dr("lvID") & ""

                wd_Outs += IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ws_SQLQuery)), 0, clsDataStore.Access.GetSingleValue(ws_SQLQuery))

                ' With 10 eligible days, 3 request-linked rows and 1 directly tagged row,
                ' Outstanding = 10 − (3 + 1) = 6; it can go negative.
                dr("Outstanding") = wd_Eligible - wd_Outs
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ws_SQLQuery = Nothing
        End Try
    End Sub

    Private Sub IMaster_wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub

    ''' <summary>
    ''' Resets the shared objfrmApproveLeave reference once this form closes.
    ''' </summary>
    Private Sub frmApproveLeave_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            objfrmApproveLeave = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Rights are applied first, then the table is built and bound, filled, styled by column index
    ''' and counted; this order matters because styling and counting need the bound, filled grid.
    ''' </summary>
    Private Sub frmApproveLeave_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wp_CheckRightsOnLoad()
            wp_DataTable()
            wp_Fill()
            wp_AddTblStyles()
            wp_RowCount()
            wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Sets the banner text of tsptitle; its error caption uses sg_ReleaseDate, unlike the other
    ''' handlers.
    ''' </summary>
    Private Sub wp_SetIcon()
        Try
            tsptitle.Text = "Reporting Manager" & vbNewLine & "Approve Leave"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)
        End Try

    End Sub


    ''' <summary>
    ''' Throws away any unsaved ticks and reloads the pending list from the database, then recounts
    ''' and clears the selection.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Clear()
            wp_Fill()
            wp_RowCount()
            grdAppLeave.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing on an empty grid or when validation fails; after a committed save the pending
    ''' list is rebuilt, so decided requests drop out because they no longer have status 4.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdAppLeave.Rows.Count > 0 Then
                If wf_Isvalid() Then
                    wp_Edit()
                    If wb_Saved Then
                        wp_Clear()
                        wp_Fill()
                        wp_RowCount()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Caches the current row's ids and names for the menu dialogs and reapplies the modify right
    ''' to toolbar item 2.
    ''' </summary>
    Private Sub grdAppLeave_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAppLeave.CellClick
        Try
            If grdAppLeave.RowCount > 0 Then

                wp_CheckRightsOnGridClick()


                ' Values are read from CurrentRow and not from e.RowIndex, so they describe the
                ' row the grid treats as current.
                wl_RlID = grdAppLeave.Item("rlID", grdAppLeave.CurrentRow.Index).Value
                wl_EmpID = grdAppLeave.Item("empID", grdAppLeave.CurrentRow.Index).Value
                wl_RlTypeUsrcID = grdAppLeave.Item("lvID", grdAppLeave.CurrentRow.Index).Value
                ws_EmpName = grdAppLeave.Item("empName", grdAppLeave.CurrentRow.Index).Value
                ws_LvName = grdAppLeave.Item("lvName", grdAppLeave.CurrentRow.Index).Value

                ' The three dialog menu items appear once a row with a positive rlID is selected;
                ' nothing in this form hides them again.
                If wl_RlID > 0 Then
                    tsmiDetails.Visible = True
                    tsmiSummary.Visible = True
                    tsmiPlannedLeaves.Visible = True

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Handles clicks on the check-box cells: it reads the row's ticks from odt_Approve, locks the
    ''' opposite box and, for a Reject tick, asks for a reason.
    ''' </summary>
    Private Sub grdAppLeave_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAppLeave.CellContentClick
        Try
            Dim wl_index As Long
            Dim wfrm_frmLeaveRejReason As frmLeaveRejectReason
            If grdAppLeave.Rows.Count > 0 Then

                ' Focus leaves the grid first so the pending check-box edit is committed to
                ' odt_Approve before the values are read below.
                Button1.Focus()
                wl_StaticID = grdAppLeave.Item("AppStaticID", grdAppLeave.CurrentRow.Index).Value
                Dim wdr_ListListIndex As DataRow = odt_Approve.Rows.Find(wl_StaticID)
                ' This index is into odt_Approve; the locks below are set on the grid's current row.
                wl_index = odt_Approve.Rows.IndexOf(wdr_ListListIndex)

                ' A ticked Approve makes Reject read-only and unticking it frees Reject again; the
                ' Reject block below does the same for Approve, which keeps the two exclusive.
                If odt_Approve.Rows(wl_index).Item("Approve") = True Then
                    grdAppLeave.CurrentRow.Cells("Reject").ReadOnly = True
                ElseIf odt_Approve.Rows(wl_index).Item("Approve") = False Then
                    grdAppLeave.CurrentRow.Cells("Reject").ReadOnly = False
                End If

                If odt_Approve.Rows(wl_index).Item("Reject") = True Then
                    grdAppLeave.CurrentRow.Cells("Approve").ReadOnly = True
                ElseIf odt_Approve.Rows(wl_index).Item("Reject") = False Then
                    grdAppLeave.CurrentRow.Cells("Approve").ReadOnly = False
                End If

                ' The dialog is given odt_Approve and the row key, and it can write rlStatusReason
                ' straight into the table. If no reason is left afterwards, the tick is undone in
                ' both the table and the grid, so a Reject tick set here stays only when a reason
                ' is present.
                If odt_Approve.Rows(wl_index).Item("Reject") = True And grdAppLeave.Columns(grdAppLeave.CurrentCell.ColumnIndex).HeaderText = "Reject" Then
                    wfrm_frmLeaveRejReason = New frmLeaveRejectReason
                    wfrm_frmLeaveRejReason.StaticID = wl_StaticID
                    wfrm_frmLeaveRejReason.SubmitLeave = odt_Approve
                    wfrm_frmLeaveRejReason.ShowDialog()
                    If IsDBNull(odt_Approve.Rows.Item(wl_index).Item("rlStatusReason")) OrElse odt_Approve.Rows.Item(wl_index).Item("rlStatusReason") = "" Then
                        odt_Approve.Rows.Item(wl_index).Item("Reject") = False
                        grdAppLeave.Item("Reject", grdAppLeave.CurrentRow.Index).Value = False
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub


    ''' <summary>
    ''' Ticks or unticks Approve on every row and locks or frees Reject to match. If any row is
    ''' already rejected it returns at once, leaving the check box changed but the rows untouched.
    ''' </summary>
    Private Sub chkAppAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAppAll.CheckedChanged
        Try
            Dim wl_Counter As Long
            If grdAppLeave.RowCount > 0 Then
                For Each dr As DataRow In odt_Approve.Rows
                    If dr("Reject") = True Then
                        Exit Sub
                    End If
                Next

                If chkAppAll.CheckState = CheckState.Checked Then

                    ' Indexes grid rows and table rows by the same counter, so it assumes both are
                    ' in the same order; the strings "TRUE" and "FALSE" are converted by the
                    ' Boolean Approve column.
                    For wl_Counter = 0 To wl_RowCount - 1
                        grdAppLeave.Rows(wl_Counter).Cells("Approve").Value = "TRUE"
                        odt_Approve.Rows(wl_Counter).Item("Approve") = "TRUE"

                        grdAppLeave.Rows(wl_Counter).Cells("Reject").ReadOnly = True
                    Next
                Else
                    For wl_Counter = 0 To wl_RowCount - 1
                        grdAppLeave.Rows(wl_Counter).Cells("Approve").Value = "FALSE"
                        odt_Approve.Rows(wl_Counter).Item("Approve") = "FALSE"

                        grdAppLeave.Rows(wl_Counter).Cells("Reject").ReadOnly = False
                    Next


                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the details dialog with the values cached by the last grid cell click.
    ''' </summary>
    Private Sub tsmiDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDetails.Click
        Cursor = Cursors.WaitCursor
        Try
            Dim wfrm_LeaveDetails As New frmLeaveDetails
            wfrm_LeaveDetails.RequestLeave = wl_RlID
            wfrm_LeaveDetails.EmpID = wl_EmpID
            wfrm_LeaveDetails.EmpName = ws_EmpName
            wfrm_LeaveDetails.LeaveName = ws_LvName
            wfrm_LeaveDetails.RequestType = wl_RlTypeUsrcID
            wfrm_LeaveDetails.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the leave summary for the employee cached by the last grid cell click.
    ''' </summary>
    Private Sub tsmiSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSummary.Click
        Cursor = Cursors.WaitCursor
        Try
            Dim wfrm_SummaryLeave As New frmLeaveSummary
            wfrm_SummaryLeave.EmpID = wl_EmpID
            wfrm_SummaryLeave.EmpName = ws_EmpName
            wfrm_SummaryLeave.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the planned-leave view for the employee cached by the last grid cell click.
    ''' </summary>
    Private Sub tsmiPlannedLeaves_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPlannedLeaves.Click
        Cursor = Cursors.WaitCursor
        Try
            Dim wfrm_frmPlannedLeaves As New frmPlannedLeaves
            wfrm_frmPlannedLeaves.EmpID = wl_EmpID
            wfrm_frmPlannedLeaves.EmpName = ws_EmpName
            wfrm_frmPlannedLeaves.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Styles the grid by column index, and the indexes follow the order in wp_DataTable: 0
    ''' AppStaticID and 1 rlID are hidden, 15 is Approve and 16 is Reject. Adding or reordering a
    ''' column in wp_DataTable shifts every index here.
    ''' </summary>
    Private Sub wp_AddTblStyles()
        Try
            grdAppLeave.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdAppLeave
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).HeaderText = "Applied Date"
                .Columns(2).Width = 150
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).HeaderText = "From Date"
                .Columns(3).Width = 150
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).HeaderText = "To Date"
                .Columns(4).Width = 150
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).HeaderText = "No.of Days"
                .Columns(5).Width = 150
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(6).HeaderText = "Outstanding"
                .Columns(6).Width = 150
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(7).Visible = False
                .Columns(8).HeaderText = "Employee Name"
                .Columns(8).Width = 150
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(9).Visible = False
                .Columns(10).HeaderText = "Leave Name"
                .Columns(10).Width = 150
                .Columns(10).Resizable = DataGridViewTriState.True
                .Columns(10).ReadOnly = True
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(11).HeaderText = "Leave Reason"
                .Columns(11).Width = 150
                .Columns(11).Resizable = DataGridViewTriState.True
                .Columns(11).ReadOnly = True
                .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(12).Visible = False
                .Columns(13).Visible = False
                .Columns(14).Visible = False
                .Columns(15).HeaderText = "Approve"
                .Columns(15).Width = 100
                .Columns(15).Resizable = DataGridViewTriState.True
                .Columns(15).ReadOnly = False
                .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(16).HeaderText = "Reject"
                .Columns(16).Width = 100
                .Columns(16).Resizable = DataGridViewTriState.True
                .Columns(16).ReadOnly = False
                .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(17).HeaderText = "Status Reason"
                .Columns(17).Width = 150
                .Columns(17).Resizable = DataGridViewTriState.True
                .Columns(17).ReadOnly = True
                .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(18).HeaderText = "Reject Reason"
                .Columns(18).Width = 120
                .Columns(18).Resizable = DataGridViewTriState.True
                .Columns(18).ReadOnly = True
                .Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

    End Sub

    ''' <summary>
    ''' Defines the grid's 19 columns in display order. AppStaticID auto-increments from 1 and is
    ''' the primary key used by Rows.Find, and Approve and Reject default to False so that freshly
    ''' loaded rows start undecided.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            odt_Approve = New DataTable
            odt_Approve.Columns.Add().ColumnName = "AppStaticID"
            odt_Approve.Columns("AppStaticID").DataType = GetType(Long)
            odt_Approve.PrimaryKey = New DataColumn() {odt_Approve.Columns("AppStaticID")}
            odt_Approve.Columns("AppStaticID").AutoIncrement = True
            odt_Approve.Columns("AppStaticID").AutoIncrementSeed = 1

            odt_Approve.Columns.Add().ColumnName = "rlID"
            odt_Approve.Columns("rlID").DataType = GetType(Long)
            odt_Approve.Columns("rlID").DefaultValue = 0

            odt_Approve.Columns.Add().ColumnName = "rlAppliedDate"
            odt_Approve.Columns("rlAppliedDate").DataType = GetType(Date)

            odt_Approve.Columns.Add().ColumnName = "rlFromDate"
            odt_Approve.Columns("rlFromDate").DataType = GetType(Date)

            odt_Approve.Columns.Add().ColumnName = "rlToDate"
            odt_Approve.Columns("rlToDate").DataType = GetType(Date)

            odt_Approve.Columns.Add().ColumnName = "NoofDays"
            odt_Approve.Columns("NoofDays").DataType = GetType(Long)
            odt_Approve.Columns("NoofDays").DefaultValue = 0

            odt_Approve.Columns.Add().ColumnName = "Outstanding"
            odt_Approve.Columns("Outstanding").DataType = GetType(Double)
            odt_Approve.Columns("Outstanding").DefaultValue = 0

            odt_Approve.Columns.Add().ColumnName = "empID"
            odt_Approve.Columns("empID").DataType = GetType(Long)
            odt_Approve.Columns("empID").DefaultValue = 0

            odt_Approve.Columns.Add().ColumnName = "empName"
            odt_Approve.Columns("empName").DataType = GetType(String)
            odt_Approve.Columns("empName").DefaultValue = ""

            odt_Approve.Columns.Add().ColumnName = "lvID"
            odt_Approve.Columns("lvID").DataType = GetType(Long)
            odt_Approve.Columns("lvID").DefaultValue = 0

            odt_Approve.Columns.Add().ColumnName = "lvName"
            odt_Approve.Columns("lvName").DataType = GetType(String)
            odt_Approve.Columns("lvName").DefaultValue = ""

            odt_Approve.Columns.Add().ColumnName = "rlNotes"
            odt_Approve.Columns("rlNotes").DataType = GetType(String)
            odt_Approve.Columns("rlNotes").DefaultValue = ""

            odt_Approve.Columns.Add().ColumnName = "rlStatus_syscID"
            odt_Approve.Columns("rlStatus_syscID").DataType = GetType(Long)
            odt_Approve.Columns("rlStatus_syscID").DefaultValue = 0

            odt_Approve.Columns.Add().ColumnName = "syscName"
            odt_Approve.Columns("syscName").DataType = GetType(String)
            odt_Approve.Columns("syscName").DefaultValue = ""

            odt_Approve.Columns.Add().ColumnName = "rlStatusDate"
            odt_Approve.Columns("rlStatusDate").DataType = GetType(Date)

            odt_Approve.Columns.Add().ColumnName = "Approve"
            odt_Approve.Columns("Approve").DataType = GetType(Boolean)
            odt_Approve.Columns("Approve").DefaultValue = False

            odt_Approve.Columns.Add().ColumnName = "Reject"
            odt_Approve.Columns("Reject").DataType = GetType(Boolean)
            odt_Approve.Columns("Reject").DefaultValue = False

            odt_Approve.Columns.Add().ColumnName = "rlStatusReason"
            odt_Approve.Columns("rlStatusReason").DataType = GetType(String)
            odt_Approve.Columns("rlStatusReason").DefaultValue = ""

            odt_Approve.Columns.Add().ColumnName = "rlLastRejectReason"
            odt_Approve.Columns("rlLastRejectReason").DataType = GetType(String)
            odt_Approve.Columns("rlLastRejectReason").DefaultValue = ""

            ' Binding happens here, so the grid's columns exist from this point on and
            ' wp_AddTblStyles can address them.
            wp_FillGrdAppLeave()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_FillGrdAppLeave()
        Try
            grdAppLeave.DataSource = odt_Approve
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
    End Sub

    ''' <summary>
    ''' Toolbar items 0 and 2 are enabled exactly when wb_Add is True: the second block changes
    ''' nothing when the two flags disagree and repeats the first block's result when they agree.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            gp_CheckModuleRights(7, wb_Add, wb_Modify, wb_Delete) 'Checking Rights Of Form
            If wb_Add = False Then
                tsApproveLeave.Items(0).Enabled = False
                tsApproveLeave.Items(2).Enabled = False
            ElseIf wb_Add = True Then
                tsApproveLeave.Items(0).Enabled = True
                tsApproveLeave.Items(2).Enabled = True

            End If

            If wb_Modify = False And wb_Add = False Then
                tsApproveLeave.Items(0).Enabled = False
                tsApproveLeave.Items(2).Enabled = False
            ElseIf wb_Modify = True And wb_Add = True Then
                tsApproveLeave.Items(0).Enabled = True
                tsApproveLeave.Items(2).Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' For any profile other than −1, toolbar item 2 follows wb_Modify on each grid click, which
    ''' can override what wp_CheckRightsOnLoad set.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try
            If gl_ProfileID <> -1 Then
                If wb_Modify = True Then
                    tsApproveLeave.Items(2).Enabled = True
                ElseIf wb_Modify = False Then
                    tsApproveLeave.Items(2).Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Takes the count from the grid rather than from odt_Approve; chkAppAll_CheckedChanged relies
    ''' on this value.
    ''' </summary>
    Private Sub wp_RowCount()
        Try
            wl_RowCount = grdAppLeave.RowCount
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
    End Sub

    ''' <summary>
    ''' The custom renderer is assigned after InitializeComponent because tsApproveLeave exists only
    ''' from that point on.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.tsApproveLeave.Renderer = New ClsToolbarRenderer
    End Sub
End Class

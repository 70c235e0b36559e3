' Handles the parts of the organization timesheet form that deal with the calendar, the employee
' tree, the day table and the per-timesheet detail grids. The Next button moves the month view,
' refreshes the date labels, and then reruns a fixed chain of loaders for the new active day. Most
' of these methods share form-level state: wl_EmpID picks the employee, wl_TmID picks the
' timesheet, and the month view's ActiveDay gives the date. They fill odt_DayTable, odt_Holiday,
' wl_SEID and wl_ExpStsID for later use. Every method catches its own exceptions and shows them in
' a "TimeTracker" message box, so one failing step does not stop the rest of the form.
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinSchedule.MonthViewMulti

Partial Public Class frmOrganizationTimesheet
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Variables"
#End Region

    ''' <summary>
    ''' Moves the month view with the action value given, then reloads everything for the new
    ''' ActiveDay. The cursor is reset after the Try block, and the Catch swallows the error, so the
    ''' wait cursor is cleared even when a step fails.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            umvmMonth.PerformAction(CType(13, MonthViewMultiAction))
            ' Shows the day as two digits and the month as its abbreviated name in the current
            ' culture followed by the year. For example, day 5 of month 3 shows "05" and the short
            ' name of March plus the year.
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            Dim ldt_Date As Date
            ldt_Date = umvmMonth.CalendarInfo.ActiveDay.Date

            ' Only the rows of odt_DayTable are cleared and its columns are kept. wp_DayTable must
            ' have built the table first; otherwise Clear throws, and the Catch below reports it
            ' and the reload is skipped.
            odt_DayTable.Clear()
            ldt_Date = umvmMonth.CalendarInfo.ActiveDay.Date
            udvDay.CalendarInfo.Appointments.Clear()
            ' These loaders run in this fixed order. wp_CountAtt only reads the row counts already
            ' bound to the attachment, link and FTP grids, so it reports whatever those grids hold
            ' at this point.
            wp_retriveheder()
            wp_Retrieve()
            wp_CountAtt()
            wp_GetExpenseStatus()
            wp_GetOTReason()
            wp_AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Only changes the month shown in the calendar. Unlike btnNext, it does not reload any
    ''' timesheet data.
    ''' </summary>
    Private Sub btnPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            umvmMonth.PerformAction(CType(16, MonthViewMultiAction))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Like btnPreMonth, this only moves the calendar display with the action value given and
    ''' leaves the loaded data as it is.
    ''' </summary>
    Private Sub btnNxtMnth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtMnth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            umvmMonth.PerformAction(CType(17, MonthViewMultiAction))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#Region "Tree View"
    ''' <summary>
    ''' Adds a bold "Organization View" root with Tag 0, then one child per active employee, sorted
    ''' by name. Existing nodes are not removed, so a second call adds a second root. EndUpdate sits
    ''' in Finally so the tree resumes drawing even when the query fails.
    ''' </summary>
    Private Sub wp_CreateTreeView()
        Dim ls_SQL As String
        Dim ldt_Temp As New DataTable
        Dim ltn_Node, ltn_Depth2 As TreeNode
        Dim ldr_Temp As DataRow
        Try
            tvOrgTimesheet.BeginUpdate()
            ltn_Node = tvOrgTimesheet.Nodes.Add("Organization View")
            ltn_Node.Tag = 0
            ltn_Node.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            ' Only employees whose empIsActive equals the value that
            ' ClsValueParser.BooleanValue(True) returns are listed; ORDER BY empName gives the
            ' child order.
            ls_SQL = "SELECT empID,empName,empLeaveDate FROM Employee WHERE empIsActive=" & ClsValueParser.BooleanValue(True) & " ORDER BY empName "
            ldt_Temp = clsDataStore.Access.FillStatement(ls_SQL)
            For Each ldr_Temp In ldt_Temp.Rows

                ' The node is created with the ID as its text. The text is then replaced by the
                ' name, and the ID is kept in Tag. That lets code tell an employee node (Tag =
                ' empID) from the root (Tag = 0).
                ltn_Depth2 = ltn_Node.Nodes.Add(ldr_Temp("empID"))
                ltn_Depth2.Text = ldr_Temp("empName")
                ltn_Depth2.Tag = ldr_Temp("empID")
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            tvOrgTimesheet.EndUpdate()
        End Try

    End Sub

#End Region

#Region "Day view"

    ''' <summary>
    ''' Marks the holidays of one month in the calendar look. Holiday dates come through the holiday
    ''' list linked to wl_EmpID's holiday set. Each matching day is coloured orange and gets the
    ''' holiday name in its Tag. Mnth is the month number and year is the four-digit year used in
    ''' the MONTH() and Year() filters.
    ''' </summary>
    Private Sub wp_ActiveHoliday(ByVal Mnth As Integer, ByVal year As Long)

        Dim ldr_Temp As DataRow
        Dim ls_SQL As String

        Try
            ' The empID condition sits in the WHERE clause, so only rows whose joined Employee
            ' matches wl_EmpID survive. Holidays not tied to this employee's list are dropped,
            ' even though the joins are LEFT JOINs.
            ls_SQL = "SELECT hllDate,hllName " & _
                            "FROM (HolidayList " & _
                            " LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID) " & _
                            "LEFT JOIN Employee ON Holiday.hlID = Employee.hlID " & _
                            " WHERE MONTH(hllDate) = " & Mnth & " AND Year(hllDate)=" & year & " AND empID = " & wl_EmpID

            ' Rows go into the shared odt_Holiday rather than a local table, so other code on the
            ' form can read the same holiday rows after this runs.
            clsDataStore.Access.FillStatement(ls_SQL, odt_Holiday)
            For Each ldr_Temp In odt_Holiday.Rows
                UltraCalendarLook1.GetDayLook(ldr_Temp("HllDate"), True).Appearance.ForeColor = Color.Orange
                UltraCalendarLook1.GetDayLook(ldr_Temp("HllDate"), True).Tag = ldr_Temp("hllName")
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Parameterless overload that marks holidays for the month and year held in the form fields
    ''' wi_Month and wl_Year.
    ''' </summary>
    Private Sub wp_ActiveHoliday()
        Try
            Dim year As Long = Today.Year
            Dim mon As Integer = Today.Month
            wp_ActiveHoliday(wi_Month, wl_Year)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces odt_DayTable with a new, empty table that has the day-entry schema. Any reference
    ''' to the old table, such as a grid's DataSource, keeps pointing at the old one.
    ''' </summary>
    Private Sub wp_DayTable()
        Try
            odt_DayTable = New DataTable
            odt_DayTable.Columns.Add().ColumnName = "TshStaticID"
            odt_DayTable.Columns("TshStaticID").DataType = GetType(System.Int64)
            ' TshStaticID is the primary key and auto-increments from seed 1 with the default step
            ' of 1. New rows get 1, 2, 3, and so on, and never clash.
            odt_DayTable.PrimaryKey = New DataColumn() {odt_DayTable.Columns("TshStaticID")}
            odt_DayTable.Columns("TshStaticID").AutoIncrement = True
            odt_DayTable.Columns("TshStaticID").AutoIncrementSeed = 1

            odt_DayTable.Columns.Add().ColumnName = "TmdID"
            odt_DayTable.Columns("TmdID").DataType = GetType(System.Int64)
            ' Each ID and hours column defaults to 0 and each text column to "". A new row
            ' therefore holds usable values there instead of DBNull.
            odt_DayTable.Columns("TmdID").DefaultValue = 0

            odt_DayTable.Columns.Add().ColumnName = "TmID"
            odt_DayTable.Columns("TmID").DataType = GetType(System.Int64)
            odt_DayTable.Columns("TmID").DefaultValue = 0

            'Day wise columns
            odt_DayTable.Columns.Add().ColumnName = "tmDate"
            ' tmDate, FromTime and ToTime have no default, so they stay DBNull until they are set
            ' explicitly.
            odt_DayTable.Columns("tmDate").DataType = GetType(System.DateTime)


            odt_DayTable.Columns.Add().ColumnName = "tmOTHours"
            odt_DayTable.Columns("tmOTHours").DataType = GetType(System.Double)
            odt_DayTable.Columns("tmOTHours").DefaultValue = 0

            odt_DayTable.Columns.Add().ColumnName = "empID"
            odt_DayTable.Columns("empID").DataType = GetType(System.Int64)
            odt_DayTable.Columns("empID").DefaultValue = 0

            odt_DayTable.Columns.Add().ColumnName = "Notes"
            odt_DayTable.Columns("Notes").DataType = GetType(String)
            odt_DayTable.Columns("Notes").DefaultValue = ""

            odt_DayTable.Columns.Add().ColumnName = "tmdtNotes"
            odt_DayTable.Columns("tmdtNotes").DataType = GetType(String)
            odt_DayTable.Columns("tmdtNotes").DefaultValue = ""

            odt_DayTable.Columns.Add().ColumnName = "FromTime"
            odt_DayTable.Columns("FromTime").DataType = GetType(Date)

            odt_DayTable.Columns.Add().ColumnName = "ToTime"
            odt_DayTable.Columns("ToTime").DataType = GetType(Date)

            odt_DayTable.Columns.Add().ColumnName = "TmdNoOfHours"
            odt_DayTable.Columns("TmdNoOfHours").DataType = GetType(System.Double)
            odt_DayTable.Columns("TmdNoOfHours").DefaultValue = 0

            odt_DayTable.Columns.Add().ColumnName = "ProjectID"
            odt_DayTable.Columns("ProjectID").DataType = GetType(System.Int64)
            odt_DayTable.Columns("ProjectID").DefaultValue = 0

            odt_DayTable.Columns.Add().ColumnName = "ProjectName"
            odt_DayTable.Columns("ProjectName").DataType = GetType(String)
            odt_DayTable.Columns("ProjectName").DefaultValue = ""

            odt_DayTable.Columns.Add().ColumnName = "WorkID"
            odt_DayTable.Columns("WorkID").DataType = GetType(System.Int64)
            odt_DayTable.Columns("WorkID").DefaultValue = 0

            odt_DayTable.Columns.Add().ColumnName = "WorkName"
            odt_DayTable.Columns("WorkName").DataType = GetType(String)
            odt_DayTable.Columns("WorkName").DefaultValue = ""

            odt_DayTable.Columns.Add().ColumnName = "TaskID"
            odt_DayTable.Columns("TaskID").DataType = GetType(System.Int64)
            odt_DayTable.Columns("TaskID").DefaultValue = 0

            odt_DayTable.Columns.Add().ColumnName = "TaskName"
            odt_DayTable.Columns("TaskName").DataType = GetType(String)
            odt_DayTable.Columns("TaskName").DefaultValue = ""

            odt_DayTable.Columns.Add().ColumnName = "tsIncludeInWrkHrs"
            odt_DayTable.Columns("tsIncludeInWrkHrs").DataType = GetType(Boolean)
            odt_DayTable.Columns("tsIncludeInWrkHrs").DefaultValue = False

            odt_DayTable.Columns.Add().ColumnName = "SubTaskID"
            odt_DayTable.Columns("SubTaskID").DataType = GetType(System.Int64)
            odt_DayTable.Columns("SubTaskID").DefaultValue = 0

            odt_DayTable.Columns.Add().ColumnName = "SubTaskName"
            odt_DayTable.Columns("SubTaskName").DataType = GetType(String)
            odt_DayTable.Columns("SubTaskName").DefaultValue = ""

            ' IsDeleted defaults to False, so a row counts as live until it is flagged.
            odt_DayTable.Columns.Add().ColumnName = "IsDeleted"
            odt_DayTable.Columns("IsDeleted").DataType = GetType(Boolean)
            odt_DayTable.Columns("IsDeleted").DefaultValue = False


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region
    ''Ticket #1229 - control edition
    Private Sub wp_SetControlEdition()
        ' Group visibility is first set from the BasCommon Link, FTP and DMS flags. The edition
        ' switch then runs after that, so Standard and Lite hide groups 2 to 5 whatever the flags
        ' say. EnterPrise and StandardFTP keep the flag-based result unchanged.
        Try
            With uebMyTimesheet
                If BasCommon.LinkEnable = True Then
                    .Groups.Item(2).Visible = True ' Enable Link Control
                Else
                    .Groups.Item(2).Visible = False ' Disable Link Control
                End If
                If BasCommon.FTPEnable = True Then
                    .Groups.Item(3).Visible = True ' Enable FTP Control
                Else
                    .Groups.Item(3).Visible = False ' Disable FTP Control
                End If
                If BasCommon.DMSEnable = True Then
                    .Groups.Item(1).Visible = True ' Enable Attachment Control
                Else
                    .Groups.Item(1).Visible = False ' Disable Attachment Control
                End If
            End With
            Select Case lg_Edition
                Case EnumSoftwareEdition.EnterPrise

                Case EnumSoftwareEdition.StandardFTP

                ' With the notes, overtime, expense and attachment controls hidden, lblTotal and
                ' the leave picture and label are moved to fixed coordinates, and lblLeave is
                ' widened to 120.
                Case EnumSoftwareEdition.Standard
                    uebMyTimesheet.Groups.Item(2).Visible = False ' Disable Link Control
                    uebMyTimesheet.Groups.Item(3).Visible = False ' Disable FTP Control
                    uebMyTimesheet.Groups.Item(4).Visible = False ' Disable Expense Control
                    uebMyTimesheet.Groups.Item(5).Visible = False
                    lblNotes.Visible = False
                    uteNotes.Visible = False
                    btnNotes.Visible = False
                    llOtHrs.Visible = False
                    lblimgExpense.Visible = False
                    lblTotal.Location = New Point(20, 209)
                    lblimgExpense.Visible = False
                    pbExpense.Visible = False
                    lblAtt.Visible = False
                    pbAttachment.Visible = False
                    pbLeave.Location = New Point(20, 260)
                    lblLeave.Location = New Point(45, 260)
                    lblLeave.Width = 120

                ' Lite applies exactly the same hiding and repositioning as Standard; a change to
                ' one branch must be copied to the other to keep them alike.
                Case EnumSoftwareEdition.Lite
                    uebMyTimesheet.Groups.Item(2).Visible = False ' Disable Link Control
                    uebMyTimesheet.Groups.Item(3).Visible = False ' Disable FTP Control
                    uebMyTimesheet.Groups.Item(4).Visible = False ' Disable Expense Control
                    uebMyTimesheet.Groups.Item(5).Visible = False
                    lblNotes.Visible = False
                    uteNotes.Visible = False
                    btnNotes.Visible = False
                    llOtHrs.Visible = False
                    lblimgExpense.Visible = False
                    lblTotal.Location = New Point(20, 209)
                    lblimgExpense.Visible = False
                    pbExpense.Visible = False
                    lblAtt.Visible = False
                    pbAttachment.Visible = False
                    pbLeave.Location = New Point(20, 260)
                    lblLeave.Location = New Point(45, 260)
                    lblLeave.Width = 120

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#Region "Show Attachement,Expense details"
    ''' <summary>
    ''' Binds the link grid to every LinkTimesheet row of the current timesheet. wl_TmID must
    ''' already be set; each call replaces the previous DataSource.
    ''' </summary>
    Private Sub wp_FillLink()
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT ltmID,tmID,ltmFilePath,ltmFileName,ltmNotes " & _
                        " FROM LinkTimesheet WHERE tmID = " & wl_TmID
            grdLink.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as wp_FillLink, but for AttachmentTimesheet rows of wl_TmID.
    ''' </summary>
    Private Sub wp_FillAttachment()
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT atmID,tmID,atmFileName,atmNotes " & _
                        " FROM AttachmentTimesheet WHERE tmID = " & wl_TmID
            grdAttachment.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern again, for FtpTimesheet rows of wl_TmID. wp_CountAtt uses only this grid when
    ''' FTP is enabled.
    ''' </summary>
    Private Sub wp_FillFTP()
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT ftmID,tmID,ftmFileName,ftmNotes " & _
                        " FROM FtpTimesheet WHERE tmID = " & wl_TmID

            grdFTP.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing

        End Try
    End Sub
    ''' <summary>
    ''' Loads the expense lines for the active day and wl_EmpID, shows their total, and looks up the
    ''' expense submission period that covers that day.
    ''' </summary>
    Private Sub wp_FillGrdExp()
        Dim ldt_Temp As New DataTable
        Dim lob_ColValueParser As New ClsConditionBuilder
        Dim ls_SQL, ls_Date As String
        Dim ldr_Temp As DataRow
        Dim ll_Amount As Double
        Dim ll_ExpID As Long
        Try
            ' The date is formatted as yyyy-MM-dd, and ClsConditionBuilder adds it and the
            ' employee ID as equality conditions to the base query.
            ls_Date = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
            ls_SQL = "SELECT ExpenseDetail.expID" & _
                     ",usrChild.usrcName" & _
                     ",exdAmount, exdDescription " & _
                     "FROM (ExpenseDetail LEFT JOIN Expense ON Expense.expID = ExpenseDetail.expID) " & _
                     " LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID "
            lob_ColValueParser.BaseQuery = ls_SQL
            lob_ColValueParser.Add("expDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
            lob_ColValueParser.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            ls_SQL = lob_ColValueParser.GetQuery
            clsDataStore.Access.FillStatement(ls_SQL, ldt_Temp)
            grdExpense.DataSource = ldt_Temp

            ' Sums exdAmount over all rows. For example, amounts 12.5 and 7.5 give 20, which is
            ' written to lblimgExpense.
            For Each ldr_Temp In ldt_Temp.Rows
                ll_Amount = ll_Amount + ldr_Temp("exdAmount")
            Next

            If ldt_Temp.Rows.Count > 0 Then
                lblimgExpense.Text = ll_Amount
            End If
            ' With no rows the label is set to 0. wl_SEID is not touched in that case, so it keeps
            ' its previous value.
            If grdExpense.RowCount > 0 Then
                ' Only the first row's expID is checked. The submission lookup runs only when that
                ' ID is above 0.
                ll_ExpID = ldt_Temp.Rows.Item(0).Item("expID")
                If ll_ExpID > 0 Then
                    lob_ColValueParser = New ClsConditionBuilder
                    ls_SQL = "SELECT SEID FROM SubmitExpense"
                    lob_ColValueParser.BaseQuery = ls_SQL
                    ' Finds the submission whose range holds the day, with seFromDate <= day <=
                    ' seToDate, for this employee, and stores its SEID in wl_SEID.
                    lob_ColValueParser.Add("seToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
                    lob_ColValueParser.Add("seFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
                    lob_ColValueParser.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
                    ls_SQL = lob_ColValueParser.GetQuery

                    wl_SEID = clsDataStore.Access.GetSingleValue(ls_SQL)
                End If


            Else
                lblimgExpense.Text = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the attachment count to lblAtt. When wb_FTP_Enable is set, only FTP grid rows count;
    ''' otherwise attachment and link rows are added. For example, 2 attachments and 3 links show 5.
    ''' </summary>
    Private Sub wp_CountAtt()
        Dim ll_Count As Long
        Try
            If wb_FTP_Enable = True Then
                ll_Count = grdFTP.RowCount
            Else
                ll_Count = grdAttachment.RowCount + grdLink.RowCount
            End If
            lblAtt.Text = ll_Count

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the status of the expense submission dated on the active day for wl_EmpID and shows it
    ''' as a label.
    ''' </summary>
    Private Sub wp_GetExpenseStatus()
        Dim lob_ColValueParser As New ClsConditionBuilder
        Dim ls_SQL, ls_Date As String
        Try
            ls_Date = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
            ls_SQL = "SELECT seStatus_syscID FROM SubmitExpense"
            lob_ColValueParser.BaseQuery = ls_SQL
            lob_ColValueParser.Add("seDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
            lob_ColValueParser.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            ls_SQL = lob_ColValueParser.GetQuery
            ' A DBNull status becomes 0. IIf evaluates both branches, so GetSingleValue runs
            ' whichever way the test goes.
            wl_ExpStsID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_SQL)), 0, clsDataStore.Access.GetSingleValue(ls_SQL))
            ' Only Submitted, Approved and Rejected make the label visible. Any other value,
            ' including the 0 used for DBNull, hides it.
            If wl_ExpStsID = EnumExpenseStatus.Submitted Then
                lblExpStatus.Visible = True
                lblExpStatus.Text = "Submitted"
            ElseIf wl_ExpStsID = EnumExpenseStatus.Approved Then
                lblExpStatus.Visible = True
                lblExpStatus.Text = "Approved"
            ElseIf wl_ExpStsID = EnumExpenseStatus.Rejected Then
                lblExpStatus.Visible = True
                lblExpStatus.Text = "Rejected"
            Else
                lblExpStatus.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region


End Class

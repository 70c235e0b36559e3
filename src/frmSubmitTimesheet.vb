''' <summary>
''' Lets the signed-in employee (gl_EmpID) submit a date range of daily Timesheet rows as one
''' SubmitTimesheet record, optionally with a SubmitExpense record, and list, search, reopen and
''' delete their submissions. Save runs wf_Isvalid first, then wp_Add when wl_StmID is 0 or wp_Edit
''' otherwise, and then wp_Clear and wp_Fill to reset the form and reload the grid. wl_StmID is the
''' shared key of the submission on screen: it is set by the StmID property, a grid click or the
''' insert in wp_Add, and wp_Clear sets it back to 0. The writes in wp_Add and wp_Edit go through
''' one transaction object held in OAccessTrans, which wp_AddExpense and wp_EditExpense also write
''' through, so the expense changes commit or roll back with the timesheet changes. wl_Status, read
''' by wp_Retrieve, decides whether validation runs and which controls are shown.
''' </summary>
Public Class frmSubmitTimesheet
    Implements IMaster


#Region "Variable"

    ''' <summary>
    ''' Filled by gp_CheckModuleRights in wp_CheckRightsOnLoad. wp_CheckRightsOnGridClick reads
    ''' wb_Modify later without asking again, so the flags hold whatever the last rights check set,
    ''' and they stay False until the first check runs.
    ''' </summary>
    Dim wb_Add, wb_Modify, wb_Delete As Boolean 'This is a government check variable for user Securities
    ''' <summary>
    ''' Key of the submission on screen. 0 sends Save to wp_Add; any other value sends Save to
    ''' wp_Edit and is the stmID that wp_Delete and wp_Retrieve work on. It is set by the StmID
    ''' property, by a grid click and by the insert in wp_Add, and wp_Clear puts it back to 0.
    ''' </summary>
    Dim wl_StmID As Long
    ''' <summary>
    ''' Timesheet key looked up for each leave day in wp_Add and wp_Edit. 0 means the employee has
    ''' no row on that date, so a row is inserted instead of updated.
    ''' </summary>
    Dim wl_TmID As Long
    ''' <summary>
    ''' Key of an approved leave request overlapping the picked range, or 0 when there is none. Only
    ''' one rlID is kept per save, so the days of one leave request are written each time.
    ''' </summary>
    Dim wl_RLID As Long
    ''' <summary>
    ''' Key of the expense submission being written: the new row's key in wp_AddExpense, or the
    ''' overlapping one found in wp_EditExpense. It is stamped into Expense.seID for the expenses in
    ''' the range.
    ''' </summary>
    Dim wl_SEID As Long
    ''' <summary>
    ''' Status code of the loaded submission, read in wp_Retrieve and reset to 0 by wp_Clear. The
    ''' value 5 makes wf_Isvalid skip its checks, shows the rejected-days controls, and keeps
    ''' toolbar item 2 enabled after a grid click.
    ''' </summary>
    Dim wl_Status As Long
    ''' <summary>
    ''' The loaded status reason with its single quotes doubled, so it can sit inside a quoted SQL
    ''' literal. wp_Edit and wp_EditExpense write it to the last-reject-reason columns.
    ''' </summary>
    Dim ws_LastRejectReason As String
    ''' <summary>
    ''' The status reason as read, without the quote doubling. The same text is shown in
    ''' txtRjReason.
    ''' </summary>
    Dim ws_StatusReason As String
    ''' <summary>
    ''' Has two uses. The date pickers' handlers keep the inclusive day count of the picked range
    ''' here, and wp_Add and wp_Edit overwrite it with the day count of the approved leave they
    ''' write.
    ''' </summary>
    Dim wl_NoofDays As Long
    ''' <summary>
    ''' Transaction that wp_Add writes through and that wp_AddExpense and wp_EditExpense also use.
    ''' wp_Edit puts its own transaction here before it calls wp_EditExpense, so in both flows the
    ''' expense writes join the open transaction.
    ''' </summary>
    Dim OAccessTrans As New clsDataStore.Access.Transaction
    Dim wl_ModID As Long

#End Region

#Region "Setting & Getting page from other forms"

    ''' <summary>
    ''' Plain get and set over wl_ModID; within this form the value is only stored and returned.
    ''' </summary>
    Public Property LoadSubTimesheet() As Long
        Get
            Return wl_ModID
        End Get
        Set(ByVal value As Long)
            wl_ModID = value
        End Set
    End Property

    ''' <summary>
    ''' A caller sets this before the form loads. When it is above 0 at load, the grid lists just
    ''' that submission through wp_FillGridByStmID instead of the employee's full list.
    ''' </summary>
    Public Property StmID() As Long
        Get
            Return wl_StmID
        End Get
        Set(ByVal value As Long)
            wl_StmID = value
        End Set
    End Property

#End Region

#Region "Methods"

#Region "Validation"

    ''' <summary>
    ''' Runs in btnSave_Click before any write. Each check that fails shows its own message and
    ''' returns False at once, so the later checks do not run. A thrown exception is shown and also
    ''' gives False. Passing every check, or having a loaded submission of status 5, returns True.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Dim lTSID, lHLID, lHLCount, lTimeSheetNo As Long
        Dim oDataTable As New DataTable
        Dim ls_SQL As String
        Dim ls_FromDate, ls_ToDate, ls_LastTimesheet As String
        Dim oConditionBuilder As New ClsConditionBuilder

        Try
            ' Starts as True; each failing path below sets False before it leaves.
            wf_Isvalid = True
            ' For a loaded submission of status 5, every check is skipped. Otherwise the overlap
            ' check below would find that same submission in its own range and refuse to save it
            ' again.
            If wl_Status <> 5 Then

                ls_FromDate = Format(dtpFromDate.Value.Date, "yyyy-MM-dd")
                ls_ToDate = Format(dtpToDate.Value.Date, "yyyy-MM-dd")
                ls_SQL = "SELECT stmID,stmFromDate,stmToDate FROM SubmitTimesheet "

                oConditionBuilder.BaseQuery = ls_SQL
                ' Overlap test between two date ranges: an existing submission clashes when it
                ' ends on or after the new From date and starts on or before the new To date. With
                ' an existing 1–7 March, picking 5–10 March matches (7 ≥ 5 and 1 ≤ 10), so the
                ' save is refused. Picking 8–10 March fails 7 ≥ 8, so it passes.
                oConditionBuilder.Add("stmToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value.Date)
                oConditionBuilder.Add("stmFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value.Date)
                ' Limited to the signed-in employee's own submissions.
                oConditionBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
                ls_SQL = oConditionBuilder.GetQuery

                clsDataStore.Access.FillStatement(ls_SQL, oDataTable)
                ' Any overlapping row refuses the save; only the first row's dates are read.
                If oDataTable.Rows.Count > 0 Then
                    Dim StrStartDate, strEndDate As String

                    ' A null date becomes an empty string, so the string assignment does not fail
                    ' on DBNull.
                    If oDataTable.Rows(0).IsNull("stmFromDate") Then
                        StrStartDate = ""
                    Else
                        StrStartDate = oDataTable.Rows(0).Item("stmFromDate")
                    End If

                    If oDataTable.Rows(0).IsNull("stmToDate") Then
                        strEndDate = ""
                    Else
                        strEndDate = oDataTable.Rows(0).Item("stmToDate")
                    End If


                    ' The message quotes the picked range, not the dates of the clashing
                    ' submission.
                    MsgBox("Cannot submit timesheet " & Me.dtpFromDate.Value.Date & " To " & Me.dtpToDate.Value.Date & vbCrLf & "either timesheet already submitted/approved/rejected" & vbCrLf & "To resubmit rejected timesheet, select the timesheet from the list & click on save", MsgBoxStyle.Critical, "TimeTracker")
                    wf_Isvalid = False
                    Exit Function
                End If

                ' Latest end date the employee has submitted, used only in the message below. With
                ' no submissions the query gives null, which is read as an empty string.
                ls_SQL = "SELECT MAX(stmToDate) FROM SubmitTimesheet WHERE empID = " & gl_EmpID
                ls_LastTimesheet = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_SQL)), "", clsDataStore.Access.GetSingleValue(ls_SQL))

                ' Day count between the latest submitted end date and the new From date, built in
                ' the database's own syntax by ClsFieldParser.datediffformat. A count above 1
                ' refuses the save and shows the last end date in the message. With no earlier
                ' submission the result is null, read as 0, so a first submission passes this
                ' check.
                ls_SQL = "SELECT " & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, " MAX(stmToDate) ", "'" & ls_FromDate & "'") & " FROM SubmitTimesheet WHERE empID = " & gl_EmpID
                ' GetSingleValue runs twice here: once for the null test and once for the value
                ' kept.
                lTimeSheetNo = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_SQL)), 0, clsDataStore.Access.GetSingleValue(ls_SQL))
                If lTimeSheetNo > 1 Then
                    wf_Isvalid = False
                    MsgBox("Last Timesheet is submitted upto " & ls_LastTimesheet, MsgBoxStyle.Critical, "TimeTracker")
                    Exit Function
                End If

                ' Runs only when the expense box is ticked. It applies the same overlap test as
                ' above to the employee's expense submissions and refuses the save when any of
                ' them clashes with the picked range.
                If chkSubExpense.CheckState = CheckState.Checked = True Then
                    Dim dt_TempTbl As New DataTable
                    oConditionBuilder = New ClsConditionBuilder
                    ls_FromDate = Format(dtpFromDate.Value.Date, "yyyy-MM-dd")
                    ls_ToDate = Format(dtpToDate.Value.Date, "yyyy-MM-dd")
                    ls_SQL = "SELECT seID,seFromDate,seToDate FROM SubmitExpense "

                    oConditionBuilder.BaseQuery = ls_SQL
                    oConditionBuilder.Add("seToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value.Date)
                    oConditionBuilder.Add("seFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value.Date)
                    oConditionBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
                    ls_SQL = oConditionBuilder.GetQuery

                    clsDataStore.Access.FillStatement(ls_SQL, dt_TempTbl)
                    If dt_TempTbl.Rows.Count > 0 Then
                        Dim lSeFrmDate, lSETODate As String

                        If dt_TempTbl.Rows(0).IsNull("seFromDate") Then
                            lSeFrmDate = ""
                        Else
                            lSeFrmDate = dt_TempTbl.Rows(0).Item("seFromDate")
                        End If

                        If dt_TempTbl.Rows(0).IsNull("seToDate") Then
                            lSETODate = ""
                        Else
                            lSETODate = dt_TempTbl.Rows(0).Item("seToDate")
                        End If

                        MsgBox("Expense is already submitted from " & lSeFrmDate & " To " & lSETODate, MsgBoxStyle.Critical, "TimeTracker")
                        wf_Isvalid = False
                        Exit Function
                    End If

                End If

                ' Inclusive number of days in the range, stored in lTimeSheetNo: 1 to 7 March
                ' gives a difference of 6, plus 1, so 7.
                lTimeSheetNo = DateDiff(DateInterval.Day, dtpFromDate.Value.Date, dtpToDate.Value.Date) + 1


                ' Holiday list assigned to the employee; null is read as 0.
                ls_SQL = "SELECT hlID FROM Employee WHERE empID = " & gl_EmpID
                lHLID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_SQL)), 0, clsDataStore.Access.GetSingleValue(ls_SQL))

                ls_SQL = "SELECT COUNT(hllID) FROM HolidayList WHERE hlID = " & lHLID & ""

                oConditionBuilder = New ClsConditionBuilder
                oConditionBuilder.BaseQuery = ls_SQL

                ' Counts the holidays of that list that fall between the picked From and To dates.
                oConditionBuilder.Add("hllDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value.Date, dtpToDate.Value.Date)
                ls_SQL = oConditionBuilder.GetQuery
                lHLCount = clsDataStore.Access.GetSingleValue(ls_SQL)

                ' Days that should carry an entry: 7 days with 2 holidays leaves 5.
                lTimeSheetNo = lTimeSheetNo - lHLCount

                oConditionBuilder = New ClsConditionBuilder
                ' Counts the employee's Timesheet rows dated within the range.
                ls_SQL = "SELECT COUNT(tmID) FROM Timesheet"
                oConditionBuilder.BaseQuery = ls_SQL
                oConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value.Date)
                oConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value.Date)
                oConditionBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
                ls_SQL = oConditionBuilder.GetQuery
                lTSID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_SQL)), 0, clsDataStore.Access.GetSingleValue(ls_SQL))

                Dim lNoOfDays As Long
                ' Days still without an entry: 5 expected minus 3 rows gives 2, which prompts
                ' "Incomplete timesheet for 2 Day(s)". Answering No refuses the save and Yes lets
                ' it go on. A count of 0 or less, as when rows exist on holidays, shows no prompt.
                lNoOfDays = lTimeSheetNo - lTSID

                If lNoOfDays > 0 Then
                    If MessageBox.Show("Incomplete timesheet for " & lNoOfDays & " Day(s)" & vbCrLf & "Do you wish to continue ?", "About to save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Else
                        wf_Isvalid = False


                        Exit Function
                    End If
                End If

                ' The From-after-To check comes last, after the database checks have already run
                ' on the reversed range. The error is shown on the From picker while focus goes to
                ' the To picker.
                If dtpFromDate.Value > Me.dtpToDate.Value Then
                    wf_Isvalid = False
                    epSubTimesheet.SetError(Me.dtpFromDate, "From date cannot be greater than To date")
                    Me.dtpToDate.Focus()
                    Exit Function
                Else
                    ' Clears an error left from an earlier failed attempt.
                    epSubTimesheet.SetError(Me.dtpFromDate, "")
                End If
            End If
            If wf_Isvalid = True Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
            End If
            Exit Function
        Catch ex As Exception
            ' Any exception refuses the save as well.
            wf_Isvalid = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    ''' <summary>
    ''' Creates a new submission for the picked range and ties its days to it in one transaction.
    ''' Existing day rows are relinked, days with neither a row nor a holiday get a placeholder row,
    ''' holidays get rows carrying their hllID, and the days of one approved leave overlapping the
    ''' range get rows carrying its rlID. The new key is kept in wl_StmID. On any error everything
    ''' is rolled back and a message is shown; the error is not passed on, so btnSave_Click still
    ''' clears and refills the form.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim lDays As Long
        Dim iCounter As Integer
        Dim lTmID As Long
        Dim ls_SQL As String
        Dim oCBTmID, oCBLeave As New ClsConditionBuilder
        Dim oDataTable As New DataTable
        Dim oHLDataTable, oDataTable1 As New DataTable


        Dim dtNewDates As New DataTable
        Dim dtRow As DataRow
        Dim dtDateRowTM, dtDateRow As DataRow

        Try
            ' Inclusive day count of the range: 1 to 7 March gives 7, so seven dates are listed
            ' below.
            lDays = DateDiff(DateInterval.Day, Me.dtpFromDate.Value.Date, Me.dtpToDate.Value.Date) + 1
            Dim dtFromDate As DateTime = Me.dtpFromDate.Value.Date
            ' In-memory list of every date in the range, with one Date column.
            dtNewDates.Columns.Add.ColumnName = "Date"
            dtNewDates.Columns("Date").DataType = GetType(Date)
            For iCounter = 0 To lDays - 1
                dtRow = dtNewDates.NewRow
                dtRow("Date") = dtFromDate.AddDays(iCounter)
                dtNewDates.Rows.Add(dtRow)
            Next


            Dim ls_SubDate, ls_FromDate, ls_ToDate, ls_Notes As String

            ' Dates are quoted SQL literals in yyyy-MM-dd form, ready to drop into the insert.
            ls_SubDate = "'" & Format(Me.dtpSubDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_FromDate = "'" & Format(Me.dtpFromDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_ToDate = "'" & Format(Me.dtpToDate.Value.Date, "yyyy-MM-dd") & "'"
            If Trim(Me.txtNotes.Text) = "" Then
                ls_Notes = ""
            Else
                ' Doubling single quotes keeps the notes inside their quoted literal.
                ls_Notes = Trim(Me.txtNotes.Text.Replace("'", "''"))
            End If

            ' The employee's existing rows in the range, read before the transaction starts. These
            ' are the rows relinked after the placeholders are added.
            ls_SQL = "SELECT tmID,tmDate,tmStatus_syscID,stmID FROM Timesheet WHERE empID = " & gl_EmpID

            oCBTmID.BaseQuery = ls_SQL
            oCBTmID.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value)
            ls_SQL = oCBTmID.GetQuery
            clsDataStore.Access.FillStatement(ls_SQL, oDataTable)

            oCBLeave = New ClsConditionBuilder
            ' Holidays of the employee's holiday list within the range, also read before the
            ' transaction. They decide which days skip a placeholder and drive the holiday loop.
            ls_SQL = "SELECT hllID,hllDate FROM HolidayList WHERE hlID = (SELECT hlID FROM Employee WHERE empID = " & gl_EmpID & ")"

            oCBLeave.BaseQuery = ls_SQL
            oCBLeave.Add("hllDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value)
            ls_SQL = oCBLeave.GetQuery
            clsDataStore.Access.FillStatement(ls_SQL, oHLDataTable)


            ' From here every write goes through OAccessTrans, so the submission, its day rows and
            ' any expense records are committed or rolled back together.
            OAccessTrans.BeginTransaction()


            ' New submission row: stmExpense holds the expense box's check state, the status is
            ' Submitted and the status date comes from gdt_SQLDate.
            ls_SQL = "INSERT INTO SubmitTimesheet(stmDate,stmFromDate,stmToDate,stmNotes, stmExpense,empID,stmStatus_SyscID,stmStatusDate) " & _
                                            " VALUES(" & ls_SubDate & "," & ls_FromDate & "," & ls_ToDate & ",'" & ls_Notes & "','" & chkSubExpense.CheckState & "'," & gl_EmpID & "," & eSysChild.Submitted & ",'" & Format(gdt_SQLDate, "yyyy-MM-dd") & "')"
            ' The key returned by the insert becomes wl_StmID and is written into every day row
            ' linked below.
            wl_StmID = OAccessTrans.InsertStatement(ls_SQL)

            ' Every day of the range ends up with a Timesheet row. Days that have none, other than
            ' holidays, get a placeholder stamped Submitted; a lookup of 0 means no row exists for
            ' that day. Holidays get their row from the holiday loop below.
            For Each dtDateRowTM In dtNewDates.Rows
                oCBTmID = New ClsConditionBuilder
                ls_SQL = "SELECT tmID FROM Timesheet "
                oCBTmID.BaseQuery = ls_SQL
                oCBTmID.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dtDateRowTM.Item("Date"))
                oCBTmID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
                ls_SQL = oCBTmID.GetQuery
                lTmID = OAccessTrans.GetSingleValue(ls_SQL)
                Dim lb_Holiday As Boolean = False
                For Each dtHLRow As DataRow In oHLDataTable.Rows
                    ' Dates are compared without their time parts, so a holiday stored with a time
                    ' still matches.
                    If CDate(dtHLRow("hllDate")).Date = CDate(dtDateRowTM.Item("Date")).Date Then lb_Holiday = True
                Next
                If lTmID = 0 And Not lb_Holiday Then
                    ls_SQL = "INSERT INTO Timesheet(tmDate,empID,tmStatus_syscID,stmID) VALUES('" & Format(dtDateRowTM.Item("Date"), "yyyy-MM-dd") & "'," & gl_EmpID & "," & eSysChild.Submitted & "," & wl_StmID & ")"
                    OAccessTrans.InsertStatement(ls_SQL)
                End If
            Next

            ' Relinks the rows read before the transaction to the new submission and marks them
            ' Submitted. The placeholders just inserted already carry the link.
            For Each dtRow In oDataTable.Rows
                ls_SQL = "UPDATE Timesheet SET " & _
                              " stmID = " & wl_StmID & "," & _
                              " tmStatus_SyscID = " & eSysChild.Submitted & "" & _
                              " WHERE tmID = " & dtRow("tmID")
                OAccessTrans.UpdateStatement(ls_SQL)
            Next
            ' Expense records are written in the same transaction. wp_AddExpense rethrows its
            ' errors, so a failure there reaches the Catch below and undoes the timesheet writes
            ' too.
            If chkSubExpense.CheckState = CheckState.Checked Then
                wp_AddExpense()
            End If

            ' Each holiday in the range gets a row carrying its hllID when the employee has none
            ' on that date. An existing row is relinked and marked Submitted instead.
            For Each dtDateRow In oHLDataTable.Rows
                oCBTmID = New ClsConditionBuilder
                ls_SQL = "SELECT tmID FROM Timesheet "
                oCBTmID.BaseQuery = ls_SQL
                oCBTmID.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dtDateRow.Item("hllDate"))
                oCBTmID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
                ls_SQL = oCBTmID.GetQuery
                ' A null lookup is read as 0, meaning no row.
                lTmID = IIf(IsDBNull(OAccessTrans.GetSingleValue(ls_SQL)), 0, OAccessTrans.GetSingleValue(ls_SQL))

                If lTmID = 0 Then
                    ls_SQL = "INSERT INTO Timesheet(tmDate,empID,hllID,tmStatus_syscID,stmID) " & _
                             " VALUES('" & Format(dtDateRow.Item("hllDate"), "yyyy-MM-dd") & "'," & _
                             "" & gl_EmpID & "," & _
                                "" & dtDateRow("hllID") & "," & _
                             "" & eSysChild.Submitted & "," & _
                             "" & wl_StmID & ")"
                    OAccessTrans.InsertStatement(ls_SQL)
                ElseIf lTmID <> 0 Then
                    ls_SQL = "UPDATE Timesheet SET " & _
                                   " stmID = " & wl_StmID & "," & _
                                   " tmStatus_SyscID = " & eSysChild.Submitted & "" & _
                                   " WHERE tmID = " & lTmID
                    OAccessTrans.UpdateStatement(ls_SQL)
                End If
            Next

            'Timesheet record save for approved leave
            oCBTmID = New ClsConditionBuilder
            ' Finds approved leave of the employee that overlaps the range, using the same overlap
            ' test as wf_Isvalid. Only one rlID comes back from the single-value read.
            ls_SQL = "SELECT rlID,rlFromDate,rlToDate FROM RequestLeave "
            oCBTmID.BaseQuery = ls_SQL
            oCBTmID.Add("rlToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value.Date)
            oCBTmID.Add("rlFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value.Date)
            oCBTmID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
            oCBTmID.Add("rlStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, eSysChild.Approved)
            ls_SQL = oCBTmID.GetQuery
            wl_RLID = IIf(IsDBNull(OAccessTrans.GetSingleValue(ls_SQL)), 0, OAccessTrans.GetSingleValue(ls_SQL))

            ' Length of that leave in days, taken from its start and end dates in the database's
            ' own date-difference syntax.
            ls_SQL = "SELECT " & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "rlFromDate", "rlToDate") & " FROM RequestLeave WHERE rlID = " & wl_RLID
            wl_NoofDays = OAccessTrans.GetSingleValue(ls_SQL)

            ' With no approved leave (rlID 0) the save ends here: the transaction is committed and
            ' the leave days below are not written.
            If wl_RLID = 0 Then
                OAccessTrans.CommitTransaction()
                Exit Try
            End If
            ' Makes the count inclusive: a difference of 2 between start and end becomes 3 leave
            ' days.
            wl_NoofDays = wl_NoofDays + 1

            ls_SQL = "SELECT rlFromDate FROM RequestLeave WHERE rlID = " & wl_RLID
            ' Leave days are counted from the leave's own start, not from the picked From date, so
            ' leave days outside the range are linked too. A range of 1–7 March with leave from 6
            ' to 9 March links 6, 7, 8 and 9 March to this submission.
            ls_FromDate = OAccessTrans.GetSingleValue(ls_SQL)

            ' The start date comes back as text and is turned into a date again by the language's
            ' string-to-date conversion.
            Dim dtFromDateLe As DateTime = ls_FromDate

            oDataTable1.Columns.Add.ColumnName = "Date"
            oDataTable1.Columns("Date").DataType = GetType(Date)
            For iCounter = 0 To wl_NoofDays - 1
                dtRow = oDataTable1.NewRow
                dtRow("Date") = dtFromDateLe.AddDays(iCounter)
                oDataTable1.Rows.Add(dtRow)
            Next

            For Each dtDateRowLe As DataRow In oDataTable1.Rows
                oCBTmID = New ClsConditionBuilder
                ls_SQL = "SELECT tmID FROM Timesheet "
                oCBTmID.BaseQuery = ls_SQL
                oCBTmID.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dtDateRowLe.Item("Date"))
                oCBTmID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
                ls_SQL = oCBTmID.GetQuery

                wl_TmID = OAccessTrans.GetSingleValue(ls_SQL)

                ' A missing day gets a new row carrying the leave's rlID. An existing row has the
                ' rlID, this submission and the Submitted status written over it.
                If wl_TmID = 0 Then
                    ls_SQL = "INSERT INTO Timesheet(tmDate,empID,rlID,tmStatus_syscID,stmID) " & _
                             " VALUES('" & Format(dtDateRowLe.Item("Date"), "yyyy-MM-dd") & "'," & _
                             "" & gl_EmpID & "," & _
                                "" & wl_RLID & "," & _
                             "" & eSysChild.Submitted & "," & _
                             "" & wl_StmID & ")"
                    OAccessTrans.InsertStatement(ls_SQL)
                ElseIf wl_TmID <> 0 Then
                    ls_SQL = "UPDATE Timesheet SET " & _
                              " stmID = " & wl_StmID & "," & _
                              " rlID = " & wl_RLID & "," & _
                              " empID = " & gl_EmpID & "," & _
                              " tmStatus_SyscID = " & eSysChild.Submitted & "" & _
                              " WHERE tmID = " & wl_TmID
                    OAccessTrans.UpdateStatement(ls_SQL)
                End If
            Next

            ' The commit comes before the message, so the message shows only after every write has
            ' gone through.
            OAccessTrans.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            ' Undoes everything written since BeginTransaction. The error is shown here and not
            ' rethrown.
            OAccessTrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form back in new-submission state. wl_StmID and wl_Status go to 0 so the next Save
    ''' adds, the notes and expense box are emptied, and the rejected-days controls are hidden.
    ''' Rights are then applied again and the default date range is worked out again from the last
    ''' submission.
    ''' </summary>
    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            wl_StmID = 0
            Me.txtNotes.Text = ""
            chkSubExpense.CheckState = CheckState.Unchecked
            ' Toolbar item 2 is enabled here and may be disabled again by the rights check just
            ' below.
            Me.tsSubTimesheet.Items(2).Enabled = True
            Me.dtpSubDate.Focus()
            Me.epSubTimesheet.SetError(Me.dtpFromDate, "")
            Me.lblRejectedDates.Visible = False
            Me.lbRejectedDates.Visible = False
            Me.lblRjRsn.Visible = False
            Me.txtRjReason.Visible = False

            Me.wl_Status = 0


            wp_CheckRightsOnLoad()
            ' Resets From and To to the day after the employee's last submitted end date.
            wp_SetLastSumbittedTimesheet()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the loaded submission after three gates: a submission must be loaded, the user must
    ''' confirm, and wf_CheckCanDeleted must agree. The delete runs directly, outside any
    ''' transaction, and the form is then cleared and the list reloaded.
    ''' </summary>
    Private Sub wp_Delete() Implements IMaster.wp_Delete
        Dim oColQuestion As New Collection
        Dim ls_SQL As String

        Try

            If Me.wl_StmID = 0 Then
                MsgBox("Please select the Submit record to Delete", MsgBoxStyle.Exclamation, "About to Delete")
                Exit Sub
            End If
            If MessageBox.Show("Are you sure you want to Delete this Record ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' wf_CheckCanDeleted looks at the Timesheet rows linked to this submission. When
                ' it answers False, the row is kept and a message says it cannot be deleted.
                If wf_CheckCanDeleted() Then
                    ls_SQL = "DELETE FROM SubmitTimesheet WHERE stmID = " & wl_StmID
                    clsDataStore.Access.DeleteStatement(ls_SQL)
                    Call wp_Clear()
                    Call wp_Fill()
                Else
                    MsgBox("Submitted Timesheet Cannot be deleted", MsgBoxStyle.Critical, "TimeTracker")
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
            oColQuestion = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the loaded submission wl_StmID in its own transaction. All days linked to it are
    ''' first released, then the employee's rows in the new range are linked again, holidays without
    ''' a row get one, and one approved leave overlapping the range is written as in wp_Add. Unlike
    ''' wp_Add, it inserts no placeholder rows for days with no entry. Errors roll back and are
    ''' shown but not rethrown.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Dim ls_SQL, ls_SubDate, ls_FromDate, ls_ToDate, ls_Notes, ls_LastRjReason As String
        Dim oAccessTrans As New clsDataStore.Access.Transaction
        Dim iCounter As Integer
        Dim lTmID As Long

        Dim oCBTmID, oCBLeave As New ClsConditionBuilder
        Dim oDataTable, oHLDataTable As New DataTable

        Dim dtNewDates As New DataTable
        Dim dtRow As DataRow
        Dim dtDateRow As DataRow

        Try

            ls_SubDate = "'" & Format(Me.dtpSubDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_FromDate = "'" & Format(Me.dtpFromDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_ToDate = "'" & Format(Me.dtpToDate.Value.Date, "yyyy-MM-dd") & "'"
            If Trim(Me.txtNotes.Text) = "" Then
                ls_Notes = ""
            Else
                ls_Notes = Trim(Me.txtNotes.Text.Replace("'", "''"))
            End If

            ' Stays empty and is written to stmStatusReason. Saving therefore clears the current
            ' status reason, while the earlier reason moves to stmLastRejectReason.
            ls_LastRjReason = ""

            ' Rows in the range, read before the transaction starts; the relink loop below works
            ' from this list.
            ls_SQL = "SELECT tmID,tmDate,tmStatus_syscID,stmID FROM Timesheet WHERE empID = " & gl_EmpID

            oCBTmID.BaseQuery = ls_SQL
            oCBTmID.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value)
            ls_SQL = oCBTmID.GetQuery
            clsDataStore.Access.FillStatement(ls_SQL, oDataTable)

            oCBLeave = New ClsConditionBuilder
            ' Holidays of the employee's list within the range, read before the transaction.
            ls_SQL = "SELECT hllID,hllDate FROM HolidayList WHERE hlID = (SELECT hlID FROM Employee WHERE empID = " & gl_EmpID & ")"

            oCBLeave.BaseQuery = ls_SQL
            oCBLeave.Add("hllDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value)
            ls_SQL = oCBLeave.GetQuery
            clsDataStore.Access.FillStatement(ls_SQL, oHLDataTable)


            oAccessTrans.BeginTransaction()
            ' wp_EditExpense writes through the field, so it shares this transaction.
            Me.OAccessTrans = oAccessTrans

            ' Overwrites the submission with the form's values and sets it back to Submitted, with
            ' gdt_SQLDate as the status date. ws_LastRejectReason already had its quotes doubled
            ' in wp_Retrieve.
            ls_SQL = "UPDATE SubmitTimesheet SET " & _
                     " stmDate = " & ls_SubDate & "," & _
                     " stmFromDate = " & ls_FromDate & "," & _
                     " stmToDate = " & ls_ToDate & "," & _
                     " stmNotes = '" & ls_Notes & "'," & _
                     " stmExpense = '" & chkSubExpense.CheckState & "'," & _
                     " empID = " & gl_EmpID & "," & _
                     " stmStatus_syscID = " & eSysChild.Submitted & "," & _
                     " stmLastRejectReason = '" & ws_LastRejectReason & "'," & _
                     " stmStatusReason = '" & ls_LastRjReason & "'," & _
                     " stmStatusDate = '" & Format(ObjectForm.gdt_SQLDate, "yyyy-MM-dd") & "'" & _
                     " WHERE stmID = " & wl_StmID
            oAccessTrans.UpdateStatement(ls_SQL)
            ' The submission's days are released first, so those outside the edited range are open
            ' again; the ones in the range are linked anew below.
            oAccessTrans.UpdateStatement("UPDATE Timesheet SET stmID = 0, tmStatus_SyscID = 0 WHERE stmID = @p0", wl_StmID)

            ' The rows were read before the release above. Rows in the range that belonged to this
            ' submission are therefore linked back here, while rows outside the new range stay
            ' released.
            For Each dtRow In oDataTable.Rows
                ls_SQL = "UPDATE Timesheet SET " & _
                              " stmID = " & wl_StmID & "," & _
                              " tmStatus_SyscID = " & eSysChild.Submitted & "" & _
                              " WHERE tmID = " & dtRow("tmID")

                oAccessTrans.UpdateStatement(ls_SQL)
            Next

            ' Expense changes go through the same transaction. wp_EditExpense rethrows, so a
            ' failure there rolls back this whole edit.
            If chkSubExpense.CheckState = CheckState.Checked Then
                wp_EditExpense()
            End If

            ' Holidays get rows only when missing. An existing holiday row in the range was
            ' already in the list above and has been relinked.
            For Each dtDateRow In oHLDataTable.Rows
                oCBTmID = New ClsConditionBuilder
                ls_SQL = "SELECT tmID FROM Timesheet "
                oCBTmID.BaseQuery = ls_SQL
                oCBTmID.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dtDateRow.Item("hllDate"))
                oCBTmID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
                ls_SQL = oCBTmID.GetQuery
                lTmID = IIf(IsDBNull(oAccessTrans.GetSingleValue(ls_SQL)), 0, oAccessTrans.GetSingleValue(ls_SQL))

                If lTmID = 0 Then
                    ls_SQL = "INSERT INTO Timesheet(tmDate,empID,hllID,tmStatus_syscID,stmID) " & _
                             " VALUES('" & Format(dtDateRow.Item("hllDate"), "yyyy-MM-dd") & "'," & _
                             "" & gl_EmpID & "," & _
                                "" & dtDateRow("hllID") & "," & _
                             "" & eSysChild.Submitted & "," & _
                             "" & wl_StmID & ")"
                    oAccessTrans.InsertStatement(ls_SQL)
                End If
            Next

            'Timesheet record save for approved leave
            oCBTmID = New ClsConditionBuilder
            ' Same approved-leave lookup and leave-day writing as in wp_Add, with the same rule
            ' that the leave's full span is linked.
            ls_SQL = "SELECT rlID,rlFromDate,rlToDate FROM RequestLeave "
            oCBTmID.BaseQuery = ls_SQL
            oCBTmID.Add("rlToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value.Date)
            oCBTmID.Add("rlFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value.Date)
            oCBTmID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
            oCBTmID.Add("rlStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, eSysChild.Approved)
            ls_SQL = oCBTmID.GetQuery
            wl_RLID = IIf(IsDBNull(oAccessTrans.GetSingleValue(ls_SQL)), 0, oAccessTrans.GetSingleValue(ls_SQL))

            ls_SQL = "SELECT " & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "rlFromDate", "rlToDate") & " FROM RequestLeave WHERE rlID = " & wl_RLID

            wl_NoofDays = oAccessTrans.GetSingleValue(ls_SQL)

            ' With no approved leave (rlID 0) this commits and skips the leave days, as in wp_Add.
            If wl_RLID = 0 Then
                oAccessTrans.CommitTransaction()
                Exit Try
            End If
            wl_NoofDays = wl_NoofDays + 1

            ls_SQL = "SELECT rlFromDate FROM RequestLeave WHERE rlID = " & wl_RLID
            ' A null start is read as an empty string.
            ls_FromDate = IIf(IsDBNull(oAccessTrans.GetSingleValue(ls_SQL)), "", oAccessTrans.GetSingleValue(ls_SQL))
            Dim dtFromDate As DateTime = ls_FromDate

            dtNewDates.Columns.Add.ColumnName = "Date"
            dtNewDates.Columns("Date").DataType = GetType(Date)
            For iCounter = 0 To wl_NoofDays - 1
                dtRow = dtNewDates.NewRow
                dtRow("Date") = dtFromDate.AddDays(iCounter)
                dtNewDates.Rows.Add(dtRow)
            Next

            For Each dtDateRowLe As DataRow In dtNewDates.Rows
                oCBTmID = New ClsConditionBuilder
                ls_SQL = "SELECT tmID FROM Timesheet "
                oCBTmID.BaseQuery = ls_SQL
                oCBTmID.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dtDateRowLe.Item("Date"))
                oCBTmID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
                ls_SQL = oCBTmID.GetQuery

                wl_TmID = oAccessTrans.GetSingleValue(ls_SQL)

                ' Same insert-or-update choice as in wp_Add. A missing day gets a new row with the
                ' rlID; an existing row has the rlID, submission and status written over it.
                If wl_TmID = 0 Then
                    ls_SQL = "INSERT INTO Timesheet(tmDate,empID,rlID,tmStatus_syscID,stmID) " & _
                             " VALUES('" & Format(dtDateRowLe.Item("Date"), "yyyy-MM-dd") & "'," & _
                             "" & gl_EmpID & "," & _
                                "" & wl_RLID & "," & _
                             "" & eSysChild.Submitted & "," & _
                             "" & wl_StmID & ")"
                    oAccessTrans.InsertStatement(ls_SQL)
                ElseIf wl_TmID <> 0 Then
                    ls_SQL = "UPDATE Timesheet SET " & _
                              " stmID = " & wl_StmID & "," & _
                              " rlID = " & wl_RLID & "," & _
                              " empID = " & gl_EmpID & "," & _
                              " tmStatus_SyscID = " & eSysChild.Submitted & "" & _
                              " WHERE tmID = " & wl_TmID
                    oAccessTrans.UpdateStatement(ls_SQL)
                End If
            Next

            oAccessTrans.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            ' Undoes the whole edit, including the release of the old days, and shows the error.
            oAccessTrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills the list through wp_FillSubTms. It is called after save and delete, and on load when
    ''' no single submission was asked for.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            wp_FillSubTms()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads submission wl_StmID into the controls. Null columns fall back to gdt_SQLDate for
    ''' dates, empty text, an unticked box and status 0. When no row matches, the controls and
    ''' wl_Status are left as they were. For status 5 it also lists the employee's day rows of this
    ''' submission that have eSysChild.Rejected status in lbRejectedDates; each item shows tmDate
    ''' and carries tmID.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Dim ls_SQL As String
        Dim oTempTable As New DataTable
        Dim oDataTable As New DataTable
        Try
            ls_SQL = "SELECT stmID,stmDate,stmFromDate,stmToDate,stmNotes,stmExpense, stmStatus_syscID,stmStatusReason,stmLastRejectReason " & _
                     " FROM SubmitTimesheet WHERE stmID = " & wl_StmID
            clsDataStore.Access.FillStatement(ls_SQL, oTempTable)
            If oTempTable.Rows.Count > 0 Then
                If oTempTable.Rows(0).IsNull("stmDate") = True Then
                    Me.dtpSubDate.Value = ObjectForm.gdt_SQLDate
                Else
                    Me.dtpSubDate.Value = oTempTable.Rows(0).Item("stmDate")
                End If
                If oTempTable.Rows(0).IsNull("stmFromDate") = True Then
                    Me.dtpFromDate.Value = ObjectForm.gdt_SQLDate
                Else
                    Me.dtpFromDate.Value = oTempTable.Rows(0).Item("stmFromDate")
                End If
                If oTempTable.Rows(0).IsNull("stmToDate") = True Then
                    Me.dtpToDate.Value = ObjectForm.gdt_SQLDate
                Else
                    Me.dtpToDate.Value = oTempTable.Rows(0).Item("stmToDate")
                End If
                If oTempTable.Rows(0).IsNull("stmNotes") = True Then
                    Me.txtNotes.Text = ""
                Else
                    Me.txtNotes.Text = oTempTable.Rows(0).Item("stmNotes")
                End If
                If oTempTable.Rows(0).IsNull("stmExpense") = True Then
                    chkSubExpense.CheckState = CheckState.Unchecked
                Else
                    ' The stored check state is turned into the box's ticked flag.
                    chkSubExpense.Checked = oTempTable.Rows(0).Item("stmExpense")
                End If
                If oTempTable.Rows(0).IsNull("stmStatus_syscID") = True Then
                    wl_Status = 0
                Else
                    wl_Status = oTempTable.Rows(0).Item("stmStatus_syscID")
                End If
                If oTempTable.Rows(0).IsNull("stmStatusReason") = True Then
                    ws_StatusReason = ""
                    ws_LastRejectReason = ""
                    Me.txtRjReason.Text = ""
                Else
                    ws_StatusReason = oTempTable.Rows(0).Item("stmStatusReason")
                    ' Quotes are doubled for the SQL literal that wp_Edit and wp_EditExpense
                    ' build; the textbox gets the text as read.
                    ws_LastRejectReason = ws_StatusReason.Replace("'", "''")
                    Me.txtRjReason.Text = ws_StatusReason
                End If
            End If
            ' Status 5 shows the rejected-day controls; any other status hides them.
            If Me.wl_Status = 5 Then
                Me.lblRejectedDates.Visible = True
                Me.lbRejectedDates.Visible = True
                Me.lblRjRsn.Visible = True
                Me.txtRjReason.Visible = True

                ' Day rows of this submission for the employee that have Rejected status, oldest
                ' first.
                ls_SQL = "SELECT tmID,tmDate FROM Timesheet " & _
                              " WHERE empID = " & gl_EmpID & " AND tmStatus_syscID = " & eSysChild.Rejected & " AND stmID = " & wl_StmID & _
                              " ORDER BY tmDate "

                clsDataStore.Access.FillStatement(ls_SQL, oDataTable)

                Me.lbRejectedDates.DataSource = oDataTable
                Me.lbRejectedDates.DisplayMember = "tmDate"
                Me.lbRejectedDates.ValueMember = "tmID"

                If Me.lbRejectedDates.Items.Count > 0 Then
                    ' Starts with no day selected.
                    Me.lbRejectedDates.SelectedIndex = -1
                End If
            Else
                Me.lblRejectedDates.Visible = False
                Me.lbRejectedDates.Visible = False
                Me.txtRjReason.Visible = False
                Me.lblRjRsn.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
            oTempTable = Nothing
        End Try
    End Sub

#End Region


#End Region

#Region "Form Closed"
    ''' <summary>
    ''' Drops the form reference kept in ObjectForm.objfrmSubmitTimesheet once the form has closed.
    ''' </summary>
    Private Sub frmSubmitTimesheet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ObjectForm.objfrmSubmitTimesheet = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Form Load, Form Sizing events:"

    ''' <summary>
    ''' Load order: rights first, then the grid (one submission when StmID was set, otherwise the
    ''' full list), then column styles on the bound grid. After that come the date limits, the
    ''' edition tweaks, the expense box's state and finally the default date range.
    ''' </summary>
    Private Sub frmSubmitTimesheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wp_CheckRightsOnLoad()

            If wl_StmID > 0 Then
                wp_FillGridByStmID()
            Else
                wp_Fill()
            End If

            ' Styles refer to columns by position, so they rely on the eight columns the fill
            ' queries select, in this order: stmID, empID, stmDate, stmFromDate, stmToDate,
            ' syscName, stmNotes, stmExpense.
            wp_AddTblStyles()
            ' Neither picker can go past today; setting a later value raises an error.
            Me.dtpFromDate.MaxDate = Today.ToShortDateString
            Me.dtpToDate.MaxDate = Today.ToShortDateString
            ' Both the Basic and Enterprise editions hide the expense box and move the notes up
            ' into its place; any other edition keeps the box.
            Select Case modLogin.lg_Edition
                Case eProduct_Edition.Basic, eProduct_Edition.Enterprise
                    Select Case modLogin.lg_Edition
                        Case eProduct_Edition.Basic
                            Me.chkSubExpense.Visible = False
                            Me.lblNotes.Location = New Point(39, 435) 'chkSubExpense Visibility Fales 26 Up
                            Me.txtNotes.Location = New System.Drawing.Point(151, 440)
                        Case eProduct_Edition.Enterprise
                            Me.chkSubExpense.Visible = False
                            Me.lblNotes.Location = New Point(39, 435) 'chkSubExpense Visibility Fales 26 Up
                            Me.txtNotes.Location = New System.Drawing.Point(151, 440)
                    End Select
            End Select

            ' The expense box follows the expense-submit menu item of the main form: when that
            ' item is disabled, this box is disabled too.
            If My.Forms.frmMainEnterprise.tsmiExpenseSubmit.Enabled = False Then
                Me.chkSubExpense.Enabled = False
            End If

            Call wp_SetIcon()
            wp_SetEdition()
            ' Sets the default From and To dates last.
            wp_SetLastSumbittedTimesheet()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Works out the default range from the employee's latest stmToDate. When that date is today,
    ''' Save is disabled and the pickers are left alone. Otherwise From is locked to the next day
    ''' and To is set equal to it: a last end of 7 March gives 8 to 8 March. With no submissions,
    ''' both pickers show today and From stays editable.
    ''' </summary>
    Private Sub wp_SetLastSumbittedTimesheet()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String
            Dim ldt_Fromdate As Object

            ls_SQL = "SELECT MAX(stmToDate) AS [Last Submitted] FROM SubmitTimesheet " & _
                    " LEFT JOIN Employee ON SubmitTimesheet.empID = Employee.empID " & _
                    "WHERE(Employee.empID = " & gl_EmpID & ")"

            ldt_Fromdate = clsDataStore.Access.GetSingleValue(ls_SQL)

            ' Comparing with Today matches only a stored value with no time part.
            If Not IsDBNull(ldt_Fromdate) AndAlso ldt_Fromdate = Today Then
                btnSave.Enabled = False
            Else
                If Not IsDBNull(ldt_Fromdate) Then
                    ' AddDays is called late-bound on the object the query returned.
                    ldt_Fromdate = ldt_Fromdate.AddDays(1)
                    dtpFromDate.Value = ldt_Fromdate
                    dtpToDate.Value = dtpFromDate.Value
                    dtpFromDate.Enabled = False
                Else
                    dtpFromDate.Value = Today.ToShortDateString
                    dtpToDate.Value = dtpFromDate.Value
                    dtpFromDate.Enabled = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' The cursor is reset outside the Try, so it comes back even after an error message.
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "To create New SubTimesheet screen"


    ''' <summary>
    ''' Resets the form for a new submission and leaves no grid row highlighted.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            Call wp_Clear()
            Me.grdSubTms.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "To save New and Modified SubTimesheet"


    ''' <summary>
    ''' Save path: validation first, then wp_Add for a new submission (wl_StmID 0) or wp_Edit for a
    ''' loaded one. Both handle their own errors, so the form is cleared and the list reloaded
    ''' whether or not the write succeeded.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            If wf_Isvalid() = False Then
                Exit Sub
            End If

            If wl_StmID = 0 Then
                wp_Add()
            Else
                wp_Edit()
            End If

            Call wp_Clear()
            Call wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


#End Region

#Region "To delete SubTimesheet"


    ''' <summary>
    ''' Delete path; wp_Delete asks for confirmation and makes its own checks.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try

            Call wp_Delete()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Closing current Form"


    ''' <summary>
    ''' Closing raises FormClosed, which drops the shared form reference.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Grid Cick To update Form Controls"


    ''' <summary>
    ''' Loads the clicked submission. wp_Clear first resets the key and rights, the modify right
    ''' then sets toolbar item 2, and wp_Retrieve fills the controls from the row's stmID. Unless
    ''' the loaded status is 5, toolbar item 2 is then disabled, whatever the rights allowed.
    ''' </summary>
    Private Sub grdSubTms_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSubTms.CellClick
        Try

            If grdSubTms.RowCount > 0 Then

                Call wp_Clear()
                Call wp_CheckRightsOnGridClick()
                ' Reads the hidden stmID column of the current row.
                wl_StmID = grdSubTms.Item("stmID", grdSubTms.CurrentRow.Index).Value
                Call wp_Retrieve()

                If wl_Status <> 5 Then
                    Me.tsSubTimesheet.Items(2).Enabled = False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "From Date Value changed to get diff from ToDate"
    ''' <summary>
    ''' Keeps the inclusive day count of the picked range. From 1 March and To 7 March give a
    ''' difference of -6, which is negated to 6, plus 1, so 7. The difference is held in an Int16,
    ''' which fits ranges of up to 32767 days.
    ''' </summary>
    Private Sub dtpFromDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFromDate.ValueChanged
        Try
            Dim sDiffDate As Int16
            sDiffDate = DateDiff(DateInterval.Day, dtpToDate.Value, dtpFromDate.Value)
            wl_NoofDays = -sDiffDate
            wl_NoofDays = wl_NoofDays + 1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "To Date Value changed to get diff from FromDate"
    ''' <summary>
    ''' Same count as the From handler, so a change to either picker keeps wl_NoofDays current.
    ''' </summary>
    Private Sub dtpToDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpToDate.ValueChanged
        Try
            Dim sDiffDate As Int16
            sDiffDate = DateDiff(DateInterval.Day, dtpToDate.Value, dtpFromDate.Value)
            wl_NoofDays = -sDiffDate
            wl_NoofDays = wl_NoofDays + 1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "To view SubmitTimesheet Summary"

    ''' <summary>
    ''' Opens the summary dialog for the picked range, passing both dates as yyyy-MM-dd text.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim frmV As New frmSubTmsSummary

            frmV.FromDate = Format(Me.dtpFromDate.Value.Date, "yyyy-MM-dd")
            frmV.ToDate = Format(Me.dtpToDate.Value.Date, "yyyy-MM-dd")

            frmV.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "To search Submitted timesheet"

    ''' <summary>
    ''' Filters the list by the search pickers.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Call wp_Search()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "To show all Submitted timesheet"

    ''' <summary>
    ''' Shows the employee's full list again, dropping any search filter.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            wp_FillSubTms()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Button toolbar Click"

    ''' <summary>
    ''' Toolbar counterpart of btnView_Click, passing the same dates.
    ''' </summary>
    Private Sub tsbView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbView.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim frmV As New frmSubTmsSummary

            frmV.FromDate = Format(Me.dtpFromDate.Value.Date, "yyyy-MM-dd")
            frmV.ToDate = Format(Me.dtpToDate.Value.Date, "yyyy-MM-dd")

            frmV.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region


#Region "Fill gird Which contains Submitted timesheet"


    ''' <summary>
    ''' Lists the employee's submissions oldest first, with the status name joined from sysChild.
    ''' The LEFT JOIN keeps a submission even when its status code has no name. No row is selected
    ''' afterwards, so nothing looks loaded until a row is clicked.
    ''' </summary>
    Private Sub wp_FillSubTms()
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT SubmitTimesheet.stmID,SubmitTimesheet.empID, SubmitTimesheet.stmDate," & _
                            "SubmitTimesheet.stmFromDate, SubmitTimesheet.stmToDate,syschild.syscName," & _
                            "SubmitTimesheet.stmNotes, SubmitTimesheet.stmExpense" & _
                            " FROM SubmitTimesheet " & _
                            " LEFT JOIN sysChild " & _
                            " ON SubmitTimesheet.stmStatus_syscID = syschild.syscID " & _
                            " WHERE SubmitTimesheet.empID = " & gl_EmpID & _
                            " ORDER BY stmDate "
            Me.grdSubTms.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            Me.grdSubTms.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub


#End Region

#Region "To sets the properties for the SubmitTimesheet Listing"


    ''' <summary>
    ''' Styles the list by column position. Columns 0 and 1 (stmID and empID) and 7 (stmExpense) are
    ''' hidden; the rest get headers, fixed widths, read-only cells and left alignment. Adding or
    ''' reordering a column in the fill queries shifts every index here.
    ''' </summary>
    Private Sub wp_AddTblStyles()
        Try
            With grdSubTms
                ' FontStyle.Regular is 0, so the headers are plain bold.
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold Or FontStyle.Regular, GraphicsUnit.Point)

                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "Date"
                .Columns(2).Width = 110
                .Columns(2).Resizable = DataGridViewTriState.[False]
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "From Date"
                .Columns(3).Width = 110
                .Columns(3).Resizable = DataGridViewTriState.[False]
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "To Date"
                .Columns(4).Width = 110
                .Columns(4).Resizable = DataGridViewTriState.[False]
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Status"
                .Columns(5).Width = 150
                .Columns(5).Resizable = DataGridViewTriState.[False]
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Notes"
                .Columns(6).Width = 550
                .Columns(6).Resizable = DataGridViewTriState.[False]
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).Visible = False

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Under Mono the grid makes its columns anew at each binding, so each refill of the list gets
    ''' its column styles again.
    ''' </summary>
    Private Sub grdSubTms_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdSubTms.DataBindingComplete
        wp_AddTblStyles()
    End Sub


#End Region

#Region "Check before deleting"

    ''' <summary>
    ''' Passes a count of the Timesheet rows linked to this submission to CanDeleteStatements, which
    ''' makes the decision. On an exception the message is shown and the function returns False, the
    ''' default result of a Boolean function that never sets it.
    ''' </summary>
    Private Function wf_CheckCanDeleted() As Boolean
        Dim colValidate As New Collection
        Try
            colValidate.Add("SELECT COUNT(1) FROM Timesheet WHERE stmID = " & Me.wl_StmID)
            If clsDataStore.Access.CanDeleteStatements(colValidate) Then
                wf_CheckCanDeleted = True
            Else
                wf_CheckCanDeleted = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " wp_CheckCanDelete() ")
        End Try
    End Function

#End Region

#Region "To add the expense of current Submitted timesheet"
    ''' <summary>
    ''' Writes the expense submission for the picked range through OAccessTrans, so it must run
    ''' while wp_Add's transaction is open. It reads the employee's expenses in the range, inserts
    ''' one SubmitExpense row marked Submitted and links those expenses to it. Errors are rethrown
    ''' so that wp_Add rolls back.
    ''' </summary>
    Private Sub wp_AddExpense()
        Dim oCBExpID As New ClsConditionBuilder
        Dim ls_SQL, ls_SubDate, ls_FromDate, ls_ToDate As String
        Dim dtRow As DataRow
        Dim oDataTable As New DataTable
        Try
            ls_SubDate = "'" & Format(Me.dtpSubDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_FromDate = "'" & Format(Me.dtpFromDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_ToDate = "'" & Format(Me.dtpToDate.Value.Date, "yyyy-MM-dd") & "'"

            ls_SQL = "SELECT expID,expDate FROM Expense "

            oCBExpID.BaseQuery = ls_SQL
            oCBExpID.Add("expDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value.Date, Me.dtpToDate.Value.Date)
            oCBExpID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
            ls_SQL = oCBExpID.GetQuery
            ' This read goes through clsDataStore.Access, outside the transaction.
            clsDataStore.Access.FillStatement(ls_SQL, oDataTable)

            ls_SQL = "INSERT INTO SubmitExpense(seDate,empID,seFromDate,seToDate,seStatus_syscID)" & _
                                               " VALUES(" & ls_SubDate & "," & gl_EmpID & "," & ls_FromDate & "," & ls_ToDate & "," & eSysChild.Submitted & ")"



            ' The new seID links the expenses below.
            wl_SEID = OAccessTrans.InsertStatement(ls_SQL)


            ' One update runs per expense read, matched by date, so a date with two expenses is
            ' updated twice with the same values.
            For Each dtRow In oDataTable.Rows
                oCBExpID = New ClsConditionBuilder
                ls_SQL = "UPDATE Expense SET" & _
                              " seID = " & wl_SEID & "," & _
                              " expStatus_SyscID = " & eSysChild.Submitted & "" & _
                              ""
                oCBExpID.BaseQuery = ls_SQL

                ' Expense rows are matched by date and employee when they are relinked.
                oCBExpID.Add("expDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dtRow("expDate"))
                oCBExpID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
                ls_SQL = oCBExpID.GetQuery
                OAccessTrans.UpdateStatement(ls_SQL)
            Next
        Catch ex As Exception
            ' Passes the error up so the caller's Catch rolls the transaction back.
            Throw ex
        End Try
    End Sub

#End Region

#Region "To update the expense of current submitted timesheet"

    ''' <summary>
    ''' Rewrites the expense submission that overlaps the picked range, through OAccessTrans, which
    ''' wp_Edit has pointed at its own open transaction. The submission is set back to Submitted
    ''' with an empty status reason, and the earlier reason moves to seLastRejectReason. Its
    ''' expenses are released, and the employee's expenses in the range are linked again. When no
    ''' overlapping submission is found, wl_SEID is 0.
    ''' </summary>
    Private Sub wp_EditExpense()
        Dim oCBExpID As New ClsConditionBuilder
        Dim ls_SQL, ls_SubDate, ls_FromDate, ls_ToDate, ls_Reason As String
        Dim dtRow As DataRow
        Dim oDataTable As New DataTable
        Try
            ' Plain yyyy-MM-dd text; the quotes are added when the update is built.
            ls_SubDate = Format(Me.dtpSubDate.Value.Date, "yyyy-MM-dd")
            ls_FromDate = Format(Me.dtpFromDate.Value.Date, "yyyy-MM-dd")
            ls_ToDate = Format(Me.dtpToDate.Value.Date, "yyyy-MM-dd")
            ls_Reason = ""

            ls_SQL = "SELECT expID,expDate FROM Expense "

            oCBExpID.BaseQuery = ls_SQL
            oCBExpID.Add("expDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value)
            oCBExpID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
            ls_SQL = oCBExpID.GetQuery

            ' Read outside the transaction and before the release below, so expenses already
            ' linked are linked again.
            clsDataStore.Access.FillStatement(ls_SQL, oDataTable)
            ' The employee's expense submission overlapping this range is the one being
            ' resubmitted, since overlapping expense submissions are refused on add.
            oCBExpID = New ClsConditionBuilder
            oCBExpID.BaseQuery = "SELECT seID FROM SubmitExpense "
            oCBExpID.Add("seToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value.Date)
            oCBExpID.Add("seFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value.Date)
            oCBExpID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
            ls_SQL = oCBExpID.GetQuery
            wl_SEID = IIf(IsDBNull(OAccessTrans.GetSingleValue(ls_SQL)), 0, OAccessTrans.GetSingleValue(ls_SQL))

            ls_SQL = "UPDATE SubmitExpense SET" & _
                         " seDate = '" & ls_SubDate & "'," & _
                         " SeFromDate = '" & ls_FromDate & "'," & _
                         " SeToDate = '" & ls_ToDate & "'," & _
                         " seStatus_syscID = " & eSysChild.Submitted & "," & _
                         " seStatusReason = '" & ls_Reason & "'," & _
                         " seLastRejectReason = '" & ws_LastRejectReason & "'" & _
                         " WHERE seID = " & wl_SEID
            OAccessTrans.UpdateStatement(ls_SQL)
            ' As wp_Edit does for the days, the expenses outside the edited range are released.
            OAccessTrans.UpdateStatement("UPDATE Expense SET seID = 0, expStatus_SyscID = 0 WHERE seID = @p0", wl_SEID)

            For Each dtRow In oDataTable.Rows
                oCBExpID = New ClsConditionBuilder
                ls_SQL = "UPDATE Expense SET" & _
                              " seID = " & wl_SEID & "," & _
                              " expStatus_SyscID = " & eSysChild.Submitted & "" & _
                              ""

                oCBExpID.BaseQuery = ls_SQL
                oCBExpID.Add("expDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dtRow("expDate"))
                oCBExpID.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID)
                ls_SQL = oCBExpID.GetQuery
                OAccessTrans.UpdateStatement(ls_SQL)
            Next

        Catch ex As Exception
            ' Passes the error up so wp_Edit rolls back.
            Throw ex
        End Try
    End Sub


#End Region

#Region "Check Rights On Load"


    ''' <summary>
    ''' Applies the add right to toolbar items 0 and 2. Checked case by case, both items end up
    ''' enabled exactly when wb_Add is True; wb_Modify alone never enables them here. Profile -1
    ''' leaves the toolbar and the flags untouched.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()

        Try
            If ObjectForm.gl_ProfileID = -1 Then Exit Sub

            ' The three flags for the SubmitTimesheet module are read below after this call.
            gp_CheckModuleRights(eDataStore.SubmitTimesheet, wb_Add, wb_Modify, wb_Delete)

            If wb_Add = False Then
                Me.tsSubTimesheet.Items(0).Enabled = False
                Me.tsSubTimesheet.Items(2).Enabled = False
            ElseIf wb_Add = True Then
                Me.tsSubTimesheet.Items(0).Enabled = True
                Me.tsSubTimesheet.Items(2).Enabled = True
            End If

            If wb_Modify = False And wb_Add = False Then
                Me.tsSubTimesheet.Items(0).Enabled = False
                Me.tsSubTimesheet.Items(2).Enabled = False
            ElseIf wb_Modify = True And wb_Add = True Then
                Me.tsSubTimesheet.Items(0).Enabled = True
                Me.tsSubTimesheet.Items(2).Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Check rights for update and delete modules on grid click"


    ''' <summary>
    ''' Toolbar item 2 follows the modify right loaded by the last wp_CheckRightsOnLoad, which
    ''' wp_Clear has just run in the click handler. Profile -1 leaves the item as wp_Clear set it.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()

        Try
            If ObjectForm.gl_ProfileID = -1 Then Exit Sub

            If wb_Modify = True Then
                Me.tsSubTimesheet.Items(2).Enabled = True
            ElseIf wb_Modify = False Then
                Me.tsSubTimesheet.Items(2).Enabled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

#Region "To fill Grid By stmID"


    ''' <summary>
    ''' Same columns as wp_FillSubTms, but only the one submission named by wl_StmID, whichever
    ''' employee it belongs to.
    ''' </summary>
    Private Sub wp_FillGridByStmID()
        Dim ls_SQL As String

        Try
            ls_SQL = "SELECT SubmitTimesheet.stmID,SubmitTimesheet.empID, SubmitTimesheet.stmDate," & _
                           "SubmitTimesheet.stmFromDate, SubmitTimesheet.stmToDate,syschild.syscName," & _
                           "SubmitTimesheet.stmNotes, SubmitTimesheet.stmExpense" & _
                           " FROM SubmitTimesheet " & _
                           " LEFT JOIN sysChild " & _
                           " ON SubmitTimesheet.stmStatus_syscID = syschild.syscID " & _
                           " WHERE SubmitTimesheet.stmID = " & wl_StmID

            Me.grdSubTms.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

#Region "Search the timesheet Between given dates"


    ''' <summary>
    ''' Filters the employee's submissions by whichever search pickers are ticked. From alone
    ''' matches an exact stmFromDate, To alone an exact stmToDate, and both keep only submissions
    ''' lying wholly inside the range. With 1 to 31 March, a submission of 25 March to 2 April is
    ''' left out because it ends after 31 March. With neither ticked, the full list shows.
    ''' </summary>
    Private Sub wp_Search()
        Dim oCB As New ClsConditionBuilder
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT SubmitTimesheet.stmID,SubmitTimesheet.empID, SubmitTimesheet.stmDate," & _
                           "SubmitTimesheet.stmFromDate, SubmitTimesheet.stmToDate,syschild.syscName," & _
                           "SubmitTimesheet.stmNotes, SubmitTimesheet.stmExpense" & _
                           " FROM SubmitTimesheet " & _
                           " LEFT JOIN sysChild " & _
                           " ON SubmitTimesheet.stmStatus_syscID = syschild.syscID " & _
                           " WHERE SubmitTimesheet.empID = " & gl_EmpID

            oCB.BaseQuery = ls_SQL

            If Me.dtpSFromDate.Checked = True And Me.dtpSToDate.Checked = False Then
                oCB.Add("stmFromDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Me.dtpSFromDate.Value.Date)
            End If
            If Me.dtpSFromDate.Checked = False And Me.dtpSToDate.Checked = True Then
                oCB.Add("stmToDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Me.dtpSToDate.Value.Date)
            End If
            If Me.dtpSFromDate.Checked = True And Me.dtpSToDate.Checked = True Then
                oCB.Add("stmFromDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpSFromDate.Value.Date)
                oCB.Add("stmToDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpSToDate.Value.Date)
            End If

            ls_SQL = oCB.GetQuery
            ' ORDER BY is appended after GetQuery so it follows the conditions the builder adds.
            ls_SQL &= " ORDER BY stmDate"

            Me.grdSubTms.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            Me.grdSubTms.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

#Region "to show the summary search grid "
    ''' <summary>
    ''' Toggles the search panel.
    ''' </summary>
    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click

        Me.Cursor = Cursors.WaitCursor

        Try
            Call wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Shows the search panel 600 pixels in from the toolbar's right edge and 10 below its top,
    ''' with focus on the From search picker. When the panel is already shown, focus moves back to
    ''' dtpSubDate and the panel is hidden.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Me.Cursor = Cursors.WaitCursor

        Try
            If Me.grpsearch.Visible = False Then
                Me.grpsearch.Visible = True
                Me.grpsearch.Expanded = True

                Me.grpsearch.Location = New Point(Me.tsSubTimesheet.Right - 600, Me.tsSubTimesheet.Top + 10)

                Me.grpsearch.Focus()
                Me.dtpSFromDate.Focus()
            Else
                Me.dtpSubDate.Focus()
                Me.grpsearch.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "New Sub for db transaction start"
    ''' <summary>
    ''' Renderers are set after InitializeComponent, which creates the toolbar and menu they apply
    ''' to.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        tsSubTimesheet.Renderer = New ClsToolbarRenderer
        cmsToDate.Renderer = New ClsToolbarRenderer
        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "Close the search groupbox"
    ''' <summary>
    ''' Hides the search panel and leaves the list as it is.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.grpsearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Group box mouse down & move for drag and drop"
    ''' <summary>
    ''' Mouse position inside grpsearch when the left button went down; MouseMove shifts the panel
    ''' by how far the mouse has moved from it. Pressed at (10, 5) and moved to (14, 8), the panel
    ''' shifts by (4, 3).
    ''' </summary>
    Private DragStartPoint As Point
    Private Sub grpsearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseDown
        Me.Cursor = Cursors.WaitCursor

        Try
            DragStartPoint = New Point(0, 0)
            ' Other buttons leave the start point at (0, 0).
            If e.Button = Windows.Forms.MouseButtons.Left Then DragStartPoint = e.Location
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grpsearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseMove
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Moves the panel only while the left button is held. As the panel moves under the
            ' cursor, the mouse returns to about the start point, so the panel keeps pace with it.
            If e.Button = Windows.Forms.MouseButtons.Left Then grpsearch.Location += e.Location - DragStartPoint
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    ''' <summary>
    ''' Sets the two-line title text.
    ''' </summary>
    Private Sub wp_SetIcon()
        Try
            Me.tsptitle.Text = "My" & vbCrLf & "Submit Timesheet"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)

        End Try
    End Sub

    ''' <summary>
    ''' Opens the quick To-date menu 20 pixels right of and below the button's corner.
    ''' </summary>
    Private Sub btnTSSubmitToDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTSSubmitToDate.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.cmsToDate.Show(Me.btnTSSubmitToDate, 20, 20)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Makes a seven-day range: From 1 March gives To 7 March. A To later than today is refused by
    ''' the picker's MaxDate; the error is shown and To keeps its old value.
    ''' </summary>
    Private Sub tsmiWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.dtpToDate.Value = DateAdd(DateInterval.Day, 6, Me.dtpFromDate.Value.Date)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Makes a range of one month less a day: From 15 January gives 15 February, then 14 February.
    ''' Each assignment fires the To handler. When a month ahead passes today, the first assignment
    ''' is refused by MaxDate and the error is shown.
    ''' </summary>
    Private Sub tsmiMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMonth.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.dtpToDate.Value = DateAdd(DateInterval.Month, 1, Me.dtpFromDate.Value.Date)
            Me.dtpToDate.Value = DateAdd(DateInterval.Day, -1, Me.dtpToDate.Value.Date)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Hides the quick To-date button for every edition except Enterprise.
    ''' </summary>
    Private Sub wp_SetEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition <> eProduct_Edition.Enterprise Then
                btnTSSubmitToDate.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
End Class

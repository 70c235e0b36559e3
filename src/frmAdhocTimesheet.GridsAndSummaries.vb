' Loads and refreshes what the adhoc timesheet form shows beside its calendar: an in-memory day
' table of timesheet detail rows, the link, attachment, FTP, overtime-reason and expense grids for
' the current timesheet or active day, and the project and task summary grids. The day table built
' by wp_DayTable is the shared source that wp_FillGridProSummary and wp_FillGridTaskSummary group
' into the tables created and bound by wp_ProSummary, so those two setup methods must run before
' either summary fill. The fill methods query through clsDataStore.Access using wl_TmID, wl_EmpID
' and the month view's active day. wp_AddTableStyles addresses grid columns by position, so it
' only works once the grids are bound with the column order the queries select. Each method wraps
' its work in Try and reports any exception in a "TimeTracker" message box instead of rethrowing.
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win
Imports Microsoft.Office.Interop

Partial Public Class frmAdhocTimesheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Variable Declarations "
#End Region

#Region " Private Functions "

    'Description: Create DatTable which will be using for binding the data and holding the data.
    Private Sub wp_DayTable()
        ' Each row holds one timesheet detail entry. Numeric and text columns get defaults of 0,
        ' "" or False, so a new row never holds nulls there. tmDate, FromTime and ToTime have no
        ' default and stay DBNull until they are set.
        Try
            ' Assigning a new table drops every row held before, and anything still bound to the
            ' old instance keeps pointing at it.
            odt_DayTable = New DataTable

            With odt_DayTable
                .Columns.Add().ColumnName = "TshStaticID"
                .Columns("TshStaticID").DataType = GetType(Long)
                ' TshStaticID is the primary key and numbers itself 1, 2, 3… as rows are added.
                ' This gives every in-memory row a unique key even while TmdID is still its
                ' default 0.
                .PrimaryKey = New DataColumn() {.Columns("TshStaticID")}
                .Columns("TshStaticID").AutoIncrement = True
                .Columns("TshStaticID").AutoIncrementSeed = 1


                .Columns.Add().ColumnName = "TmdID"
                .Columns("TmdID").DataType = GetType(Long)
                .Columns("TmdID").DefaultValue = 0

                .Columns.Add().ColumnName = "TmID"
                .Columns("TmID").DataType = GetType(Long)
                .Columns("TmID").DefaultValue = 0

                .Columns.Add().ColumnName = "tmDate"
                .Columns("tmDate").DataType = GetType(Date)

                .Columns.Add().ColumnName = "tmOTHours"
                .Columns("tmOTHours").DataType = GetType(Double)
                .Columns("tmOTHours").DefaultValue = 0

                .Columns.Add().ColumnName = "empID"
                .Columns("empID").DataType = GetType(Long)
                .Columns("empID").DefaultValue = 0

                .Columns.Add().ColumnName = "Notes"
                .Columns("Notes").DataType = GetType(String)
                .Columns("Notes").DefaultValue = ""

                .Columns.Add().ColumnName = "tmdtNotes"
                .Columns("tmdtNotes").DataType = GetType(String)
                .Columns("tmdtNotes").DefaultValue = ""

                .Columns.Add().ColumnName = "FromTime"
                .Columns("FromTime").DataType = GetType(Date)

                .Columns.Add().ColumnName = "ToTime"
                .Columns("ToTime").DataType = GetType(Date)

                .Columns.Add().ColumnName = "TmdNoOfHours"
                .Columns("TmdNoOfHours").DataType = GetType(Double)
                .Columns("TmdNoOfHours").DefaultValue = 0

                .Columns.Add().ColumnName = "ProjectID"
                .Columns("ProjectID").DataType = GetType(Long)
                .Columns("ProjectID").DefaultValue = 0

                .Columns.Add().ColumnName = "ProjectName"
                .Columns("ProjectName").DataType = GetType(String)
                .Columns("ProjectName").DefaultValue = ""

                .Columns.Add().ColumnName = "WorkID"
                .Columns("WorkID").DataType = GetType(Long)
                .Columns("WorkID").DefaultValue = 0

                .Columns.Add().ColumnName = "WorkName"
                .Columns("WorkName").DataType = GetType(String)
                .Columns("WorkName").DefaultValue = ""

                .Columns.Add().ColumnName = "TaskID"
                .Columns("TaskID").DataType = GetType(Long)
                .Columns("TaskID").DefaultValue = 0

                .Columns.Add().ColumnName = "TaskName"
                .Columns("TaskName").DataType = GetType(String)
                .Columns("TaskName").DefaultValue = ""

                .Columns.Add().ColumnName = "tsIncludeInWrkHrs"
                .Columns("tsIncludeInWrkHrs").DataType = GetType(Boolean)
                .Columns("tsIncludeInWrkHrs").DefaultValue = False

                .Columns.Add().ColumnName = "SubTaskID"
                .Columns("SubTaskID").DataType = GetType(Long)
                .Columns("SubTaskID").DefaultValue = 0

                .Columns.Add().ColumnName = "SubTaskName"
                .Columns("SubTaskName").DataType = GetType(String)
                .Columns("SubTaskName").DefaultValue = ""

                ' Rows are flagged through this column rather than removed. Both summary methods
                ' keep only rows whose IsDeleted is false, so the False default makes a new row
                ' count toward the totals.
                .Columns.Add().ColumnName = "IsDeleted"
                .Columns("IsDeleted").DataType = GetType(Boolean)
                .Columns("IsDeleted").DefaultValue = False
            End With
        Catch ex As Exception
            'Showing the error message when the exception is thrown
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides explorer bar groups by index. Group 1 follows DMSEnable, group 2 follows
    ''' LinkEnable and group 3 follows FTPEnable, and group 0 is never touched. The indices are
    ''' positional, so reordering the groups changes which panel each flag controls.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            If BasCommon.LinkEnable = True Then
                Me.uebMyTimesheet.Groups(2).Visible = True
            Else
                Me.uebMyTimesheet.Groups(2).Visible = False
            End If

            If BasCommon.FTPEnable = True Then
                Me.uebMyTimesheet.Groups(3).Visible = True
            Else
                Me.uebMyTimesheet.Groups(3).Visible = False
            End If

            If BasCommon.DMSEnable = True Then
                Me.uebMyTimesheet.Groups(1).Visible = True
            Else
                Me.uebMyTimesheet.Groups(1).Visible = False
            End If
        Catch ex As Exception
            'Showing the error message when the exception is thrown
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    'Fill Grid with Link details
    Private Sub wp_FillLink()
        Dim ls_Sql As String
        Try
            ' Fetches the link rows for the current timesheet. The selected column order matters:
            ' wp_AddTableStyles hides columns 0 and 1 (the IDs) and labels columns 2 to 4 by
            ' position.
            ls_Sql = "SELECT ltmID,tmID,ltmFilePath,ltmFileName,ltmNotes  FROM LinkTimesheet " & _
                        "WHERE tmID = " & wl_TmID
            grdLink.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Sql = Nothing
        End Try
    End Sub

    'Fill Grid with Attachment details
    Private Sub wp_FillAttachment()
        Dim ls_Sql As String
        Try
            ' Same pattern as the link grid. wp_AddTableStyles hides atmID and tmID and labels
            ' only columns 2 and 3.
            ls_Sql = "SELECT atmID,tmID,atmFileName,atmNotes  FROM AttachmentTimesheet " & _
                      "WHERE tmID = " & wl_TmID

            grdAttachment.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Sql = Nothing
        End Try
    End Sub

    'Fill Grid with FTP details
    Private Sub wp_FillFTP()
        Dim ls_Sql As String
        Try
            ' FTP rows for the current timesheet. Their row count feeds wp_CountAtt when
            ' wb_FTP_Enable is set.
            ls_Sql = "SELECT ftmID,tmID,ftmFileName,ftmNotes  FROM FtpTimesheet " & _
                        "WHERE tmID = " & wl_TmID

            grdFTP.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Sql = Nothing
        End Try
    End Sub


    'Fill Grid with OTReason
    Private Sub wp_FillOTReason()

        Try
            ' The LEFT JOIN keeps reasons whose ortReason_usrcID has no matching usrChild row;
            ' those show an empty usrcName. wp_AddTableStyles does not style this grid, so all six
            ' columns appear under their field names.
            Dim ls_Sql As String = "SELECT ortID,tmID,ortReason_usrcID,usrcName,ortDescription,ortHours " & _
                     " FROM OTReasonTimesheet LEFT JOIN usrChild " & _
                     " ON OTReasonTimesheet.ortReason_usrcID = usrChild.usrcID " & _
                     " WHERE tmID = " & wl_TmID

            grdOTReason.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    'Load Expense Data in Grid
    Private Sub wp_FillGrdExp()
        ' Binds the active day's expense lines for the employee to grdExpense, totals their
        ' amounts into lblimgExpense and, when an expense exists, stores in wl_SEID the submission
        ' whose date range covers that day.
        Dim ldat_Date As String
        Dim lQuery As String
        Dim oCB As New ClsConditionBuilder
        Dim odt_Expense As New DataTable
        Dim odr_DataRow As DataRow
        Dim ldb_Amt As Double
        Dim wl_ExpID As Long

        Try
            'Get Active date of the month view 
            ldat_Date = Format(Me.umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
            ' ''Append the condition creteria to the query ..
            lQuery = "SELECT ExpenseDetail.expID,usrChild.usrcName,exdAmount, exdDescription " & _
                           "FROM (ExpenseDetail LEFT JOIN Expense ON Expense.expID = ExpenseDetail.expID) " & _
                           " LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID "
            ''Add the base query to the builder
            oCB.BaseQuery = lQuery
            ''Add the date condition..
            oCB.Add("expDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ldat_Date, Nothing, True)
            ''Add the del condition..
            oCB.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            ' The resulting columns are expID, usrcName, exdAmount and exdDescription, in that
            ' order. wp_AddTableStyles hides column 0 and shows usrcName as the expense type.
            lQuery = oCB.GetQuery()
            ''Fill the grid with  data
            clsDataStore.Access.FillStatement(lQuery, odt_Expense)
            Me.grdExpense.DataSource = odt_Expense
            'get the total expenses for the day
            For Each odr_DataRow In odt_Expense.Rows
                ' Sums the amounts with late binding, starting from 0. For example, amounts 12.5
                ' and 7.5 give a label of "20". A DBNull amount makes the addition throw, so the
                ' catch shows the message and the label keeps its previous text.
                ldb_Amt = ldb_Amt + odr_DataRow("exdAmount")
            Next
            'set the text fro the label
            If odt_Expense.Rows.Count > 0 Then
                Me.lblimgExpense.Text = CStr(ldb_Amt)
            End If
            'load invoices
            If Me.grdExpense.RowCount > 0 Then
                ' Only the first row's expID is checked, because every row already shares the same
                ' day and employee filter.
                wl_ExpID = CLng(odt_Expense.Rows.Item(0)("expID"))
                If wl_ExpID > 0 Then
                    ''load SEid
                    oCB = New ClsConditionBuilder
                    lQuery = "SELECT SEID FROM SubmitExpense"
                    ''Add the base query to the builder
                    oCB.BaseQuery = lQuery
                    ''Add the date condition..
                    oCB.Add("seToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, ldat_Date, Nothing, True)
                    ''Add the date condition..
                    oCB.Add("seFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, ldat_Date, Nothing, True)
                    ''Add the del condition..
                    oCB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
                    lQuery = oCB.GetQuery()
                    Me.wl_SEID = CLng(clsDataStore.Access.GetSingleValue(lQuery))


                End If
            Else
                lblimgExpense.Text = CStr(0)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Must run after the grids are filled, because it counts their rows. In FTP mode only FTP rows
    ''' count; otherwise the count is attachments plus links, so 2 attachments and 3 links show "5".
    ''' </summary>
    Private Sub wp_CountAtt()
        Try
            Dim ll_Att As Long
            If Me.wb_FTP_Enable = True Then
                ll_Att = grdFTP.RowCount
            Else
                ll_Att = Me.grdAttachment.RowCount + Me.grdLink.RowCount
            End If

            Me.lblAtt.Text = ll_Att
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    'get the expense status
    Private Sub wp_GetExpenseStatus()
        Dim oCB As New ClsConditionBuilder
        Dim lQuery, ldat_Date As String
        Try
            ' Looks up the status of the employee's expense submission whose seDate equals the
            ' active day.
            ldat_Date = Format(Me.umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
            lQuery = "SELECT seStatus_syscID FROM SubmitExpense"
            oCB.BaseQuery = lQuery
            oCB.Add("seDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ldat_Date, Nothing, True)
            oCB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)

            lQuery = oCB.GetQuery()
            ' IIf evaluates both branches, so GetSingleValue runs twice: once for the DBNull test
            ' and once for the value. A null status becomes 0.
            wl_ExpStsID = IIf(IsDBNull((clsDataStore.Access.GetSingleValue(lQuery))), 0, (clsDataStore.Access.GetSingleValue(lQuery)))
            ' Maps status 4 to "Submitted", 6 to "Approved" and 5 to "Rejected". Any other value,
            ' including the 0 used for no submission, hides the label.
            If wl_ExpStsID = 4 Then
                lblExpStatus.Visible = True
                lblExpStatus.Text = "Submitted"
            ElseIf wl_ExpStsID = 6 Then
                lblExpStatus.Visible = True
                lblExpStatus.Text = "Approved"
            ElseIf wl_ExpStsID = 5 Then
                lblExpStatus.Visible = True
                lblExpStatus.Text = "Rejected"
            Else
                lblExpStatus.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' First gives six grids a bold header font, then configures columns by index. Every grid must
    ''' already be bound with the expected columns, including the summary grids through
    ''' wp_ProSummary. If an index is missing it throws, and the catch skips all remaining styling.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        'Datagrid Style
        Try
            '***********Format heading**************
            With Me.grdProjectSummary
                .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            End With
            With Me.grdTaskSummary
                .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            End With

            With Me.grdLink
                .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            End With

            With Me.grdExpense
                .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            End With

            With Me.grdAttachment
                .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            End With

            With Me.grdFTP
                .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            End With

            '***********************

            'grdProjectSummary 
            With Me.grdProjectSummary
                ' Columns come from wp_ProSummary's table: 0 is ProjectID (hidden), 1 is the name
                ' and 2 is the rounded hours.
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Project Name"
                .Columns(1).Width = 120
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Hours Worked"
                .Columns(2).Width = 120
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

            With Me.grdTaskSummary
                ' Same layout as the project summary, with TaskID hidden in column 0.
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Task Name"
                .Columns(1).Width = 120
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Hours Worked"
                .Columns(2).Width = 120
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

            With Me.grdLink
                ' Hides ltmID and tmID and shows only path, name and notes.
                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "File Path"
                .Columns(2).Width = 120
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "File Name"
                .Columns(3).Width = 120
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Notes"
                .Columns(4).Width = 120
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

            With Me.grdAttachment
                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "File Name"
                .Columns(2).Width = 120
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Notes"
                .Columns(3).Width = 120
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

            With Me.grdExpense
                ' Hides expID. The usrcName joined from usrChild appears as the expense type.
                .Columns(0).Visible = False

                .Columns(1).HeaderText = "Expense Type"
                .Columns(1).Width = 120
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Amount"
                .Columns(2).Width = 120
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).HeaderText = "Description"
                .Columns(3).Width = 120
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

            With Me.grdFTP
                ' Hides ftmID and tmID, matching the attachment grid layout.
                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "File Name"
                .Columns(2).Width = 120
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Notes"
                .Columns(3).Width = 120
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Creates the empty summary tables and binds them to their grids. The fill methods later clear
    ''' and refill these same instances, so the bindings stay in place. Summary IDs are Double,
    ''' while the day table stores Long IDs; copied values widen.
    ''' </summary>
    Private Sub wp_ProSummary()
        Try
            Me.odt_ProSummary = New DataTable
            With Me.odt_ProSummary.Columns
                .Add("ProjectID", GetType(Double))
                .Add("ProjectName", GetType(String))
                .Add("TmdNoOfHours", GetType(Double))
            End With

            grdProjectSummary.DataSource = odt_ProSummary

            Me.odt_TaskSummary = New DataTable
            With Me.odt_TaskSummary.Columns
                .Add("TaskID", GetType(Double))
                .Add("TaskName", GetType(String))
                .Add("TmdNoOfHours", GetType(Double))
            End With

            grdTaskSummary.DataSource = odt_TaskSummary
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    'Description:When defualting the starttime and stoptime, automatically update the grdProjectSummary.

    Private Sub wp_FillGridProSummary()
        Dim odrArrRow() As DataRow = Nothing
        Dim odrProArrRow() As DataRow = Nothing
        Dim ll_ProjectID As Double = 0
        Dim odrRowPro As DataRow
        Dim i, il_ProIndex As Integer
        Try
            'Clear ODTProSummary prior to updating the grid
            Me.odt_ProSummary.Clear()
            For i = 0 To Me.odt_DayTable.Rows.Count - 1
                ' Deleted rows neither trigger a group nor update ll_ProjectID. Because
                ' ll_ProjectID starts at 0, leading rows with ProjectID 0 are skipped.
                If Me.odt_DayTable.Rows(i)("ProjectID") <> ll_ProjectID AndAlso _
                    Me.odt_DayTable.Rows(i)("IsDeleted").ToString.Trim.ToUpper = "FALSE" Then
                    ll_ProjectID = Me.odt_DayTable.Rows(i)("ProjectID")

                    'Update the ProSummary table
                    odrArrRow = Me.odt_DayTable.Select("ProjectID = " & ll_ProjectID & " AND IsDeleted = 'FALSE'")
                    'If the project detail exists
                    odrProArrRow = Me.odt_ProSummary.Select("ProjectID = " & ll_ProjectID)
                    If odrArrRow.Length > 0 Then
                        If odrProArrRow.Length > 0 Then
                            For il_ProIndex = 0 To odrProArrRow.Length - 1
                                ' Summary rows are Unchanged after the AcceptChanges below, so
                                ' Delete marks them deleted and this AcceptChanges removes them
                                ' from the table for good.
                                odrProArrRow(il_ProIndex).Delete()
                            Next
                            Me.odt_ProSummary.AcceptChanges()
                        End If

                        odrRowPro = Me.odt_ProSummary.NewRow()
                        odrRowPro("ProjectID") = odrArrRow(0)("ProjectID")
                        odrRowPro("ProjectName") = odrArrRow(0)("ProjectName")
                        ' Compute sums hours over every non-deleted row of the project, not just
                        ' the adjacent run. odrArrRow being non-empty guarantees Compute has at
                        ' least one row, so the result is a number. Rounding turns 1.333 + 2.5 =
                        ' 3.833 into 3.83.
                        odrRowPro("TmdNoOfHours") = Me.odt_DayTable.Compute("SUM(TmdNoOfHours)", "ProjectID = " & odrArrRow(0)("ProjectID") & " AND IsDeleted = 'FALSE'") 'sum as grouped by project
                        odrRowPro("TmdNoOfHours") = Math.Round(CDbl(odrRowPro("TmdNoOfHours")), 2)
                        ' Project 0 never gets a summary row, even when reached through another
                        ' project's change.
                        If odrRowPro("ProjectID") <> 0 Then
                            Me.odt_ProSummary.Rows.Add(odrRowPro)
                        End If

                        odrRowPro = Nothing

                        ' Committing here keeps every summary row Unchanged, so a later pass can
                        ' delete it outright.
                        Me.odt_ProSummary.AcceptChanges()
                    End If
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            'Dispose arrayRow
            odrArrRow = Nothing
            odrProArrRow = Nothing
        End Try
    End Sub

    'Description:When defualting the starttime and stoptime, automatically update the grdTaskSummary.

    Private Sub wp_FillGridTaskSummary()
        Dim odrArrRow() As DataRow = Nothing
        Dim odrTArrRow() As DataRow = Nothing
        Dim ll_TaskID As Double = 0
        Dim odrRowTask As DataRow
        Dim i, il_TaskIndex As Integer

        Try
            'Clear ODTTaskSummary prior to updating the grid
            Me.odt_TaskSummary.Clear()
            ' Mirrors the project summary keyed on TaskID, with the same row-order grouping,
            ' replacement of repeated tasks, skipping of deleted rows and exclusion of task 0.
            For i = 0 To Me.odt_DayTable.Rows.Count - 1
                If Me.odt_DayTable.Rows(i)("TaskID") <> ll_TaskID AndAlso _
                    Me.odt_DayTable.Rows(i)("IsDeleted").ToString.Trim.ToUpper = "FALSE" Then
                    ll_TaskID = Me.odt_DayTable.Rows(i)("TaskID")

                    'Update the TaskSummary table
                    odrArrRow = Me.odt_DayTable.Select("TaskID = " & ll_TaskID & " AND IsDeleted='FALSE'")
                    'If the task detail exists
                    odrTArrRow = Me.odt_TaskSummary.Select("TaskID = " & ll_TaskID)
                    If odrArrRow.Length > 0 Then

                        If odrTArrRow.Length > 0 Then
                            For il_TaskIndex = 0 To odrTArrRow.Length - 1
                                odrTArrRow(il_TaskIndex).Delete()
                            Next
                            Me.odt_TaskSummary.AcceptChanges()
                        End If

                        odrRowTask = Me.odt_TaskSummary.NewRow()
                        odrRowTask("TaskID") = odrArrRow(0)("TaskID")
                        odrRowTask("TaskName") = odrArrRow(0)("TaskName")
                        ' Sums all non-deleted hours for the task and rounds the result to two
                        ' decimals, as in the project summary.
                        odrRowTask("TmdNoOfHours") = Me.odt_DayTable.Compute("SUM(TmdNoOfHours)", "TaskID = " & odrArrRow(0)("TaskID") & " AND IsDeleted = 'FALSE'") 'sum as grouped by task
                        odrRowTask("TmdNoOfHours") = Math.Round(CDbl(odrRowTask("TmdNoOfHours")), 2)
                        If odrRowTask("TaskID") <> 0 Then
                            Me.odt_TaskSummary.Rows.Add(odrRowTask)
                        End If

                        odrRowTask = Nothing

                        ' Keeps task summary rows Unchanged so a repeated task's row can be
                        ' deleted and replaced on a later pass.
                        Me.odt_TaskSummary.AcceptChanges()
                    End If
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            'Dispose arrayRow
            odrArrRow = Nothing
            odrTArrRow = Nothing
        End Try
    End Sub

#End Region

End Class

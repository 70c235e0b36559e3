' Builds and fills the detail grids of a timesheet form. The fill methods load the link,
' attachment, FTP and overtime-reason grids by wl_TmID, and load the expense grid by wl_EmpID and
' the active day of umvmMonth. Project and task totals come from in-memory tables rather than the
' database. wp_DayTable and wp_ProSummary must run before wp_FillGridProSummary, because they
' create the odt_ tables it reads and writes. wp_AddTableStyles addresses columns by position, so
' it needs every styled grid already bound with the expected column order. Every method catches
' any exception and shows its message in a critical message box instead of passing it on.
Partial Public Class frmRMTimesheetDetails
  Inherits System.Windows.Forms.Form
  Implements IMaster

#Region "DataStructure"
#End Region

#Region "Variables Declare here"
#End Region

#Region "Private Sub"

  ''' <summary>
  ''' Replaces odt_DayTable with a new empty table that holds one row per time entry. Columns with a
  ''' DefaultValue give new rows 0, an empty string or False when no value is set. tmDate, FromTime
  ''' and ToTime have no default, so they stay DBNull until assigned.
  ''' </summary>
  Private Sub wp_DayTable()
    Try
      odt_DayTable = New DataTable()
      'Day WorkTable
      odt_DayTable.Columns.Add().ColumnName = "TshStaticID"
      ' The column becomes Long before it is made the primary key and set to auto-increment, so
      ' generated keys count up from 1 as Long values.
      odt_DayTable.Columns("TshStaticID").DataType = GetType(Long)
      odt_DayTable.PrimaryKey = New DataColumn() {odt_DayTable.Columns("TshStaticID")}
      odt_DayTable.Columns("TshStaticID").AutoIncrement = True
      odt_DayTable.Columns("TshStaticID").AutoIncrementSeed = 1
      odt_DayTable.Columns.Add().ColumnName = "TmdID"
      odt_DayTable.Columns("TmdID").DataType = GetType(Long)
      odt_DayTable.Columns("TmdID").DefaultValue = 0
      odt_DayTable.Columns.Add().ColumnName = "TmID"
      odt_DayTable.Columns("TmID").DataType = GetType(Long)
      odt_DayTable.Columns("TmID").DefaultValue = 0
      odt_DayTable.Columns.Add().ColumnName = "tmDate"
      odt_DayTable.Columns("tmDate").DataType = GetType(Date)
      odt_DayTable.Columns.Add().ColumnName = "tmOTHours"
      odt_DayTable.Columns("tmOTHours").DataType = GetType(Double)
      odt_DayTable.Columns("tmOTHours").DefaultValue = 0
      odt_DayTable.Columns.Add().ColumnName = "empID"
      odt_DayTable.Columns("empID").DataType = GetType(Long)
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
      odt_DayTable.Columns("TmdNoOfHours").DataType = GetType(Double)
      odt_DayTable.Columns("TmdNoOfHours").DefaultValue = 0
      odt_DayTable.Columns.Add().ColumnName = "ProjectID"
      odt_DayTable.Columns("ProjectID").DataType = GetType(Long)
      odt_DayTable.Columns("ProjectID").DefaultValue = 0
      odt_DayTable.Columns.Add().ColumnName = "ProjectName"
      odt_DayTable.Columns("ProjectName").DataType = GetType(String)
      odt_DayTable.Columns("ProjectName").DefaultValue = ""
      odt_DayTable.Columns.Add().ColumnName = "WorkID"
      odt_DayTable.Columns("WorkID").DataType = GetType(Long)
      odt_DayTable.Columns("WorkID").DefaultValue = 0
      odt_DayTable.Columns.Add().ColumnName = "WorkName"
      odt_DayTable.Columns("WorkName").DataType = GetType(String)
      odt_DayTable.Columns("WorkName").DefaultValue = ""
      odt_DayTable.Columns.Add().ColumnName = "TaskID"
      odt_DayTable.Columns("TaskID").DataType = GetType(Long)
      odt_DayTable.Columns("TaskID").DefaultValue = 0
      odt_DayTable.Columns.Add().ColumnName = "TaskName"
      odt_DayTable.Columns("TaskName").DataType = GetType(String)
      odt_DayTable.Columns("TaskName").DefaultValue = ""
      odt_DayTable.Columns.Add().ColumnName = "tsIncludeInWrkHrs"
      odt_DayTable.Columns("tsIncludeInWrkHrs").DataType = GetType(Boolean)
      odt_DayTable.Columns("tsIncludeInWrkHrs").DefaultValue = False
      odt_DayTable.Columns.Add().ColumnName = "SubTaskID"
      odt_DayTable.Columns("SubTaskID").DataType = GetType(Long)
      odt_DayTable.Columns("SubTaskID").DefaultValue = 0
      odt_DayTable.Columns.Add().ColumnName = "SubTaskName"
      odt_DayTable.Columns("SubTaskName").DataType = GetType(String)
      odt_DayTable.Columns("SubTaskName").DefaultValue = ""
      ' Rows are flagged here instead of being removed. wp_FillGridProSummary leaves out any row
      ' whose flag is True.
      odt_DayTable.Columns.Add().ColumnName = "IsDeleted"
      odt_DayTable.Columns("IsDeleted").DataType = GetType(Boolean)
      odt_DayTable.Columns("IsDeleted").DefaultValue = False

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub

  ''' <summary>
  ''' Groups 1 to 3 are first shown or hidden from the BasCommon flags: DMS controls group 1, Link
  ''' controls group 2 and FTP controls group 3. The edition check runs afterwards, so for editions
  ''' 4 and 5 it overrides the flags for groups 2 and 3. Group 1 is never touched by the edition
  ''' check. For other editions, groups 4 and 5 keep whatever visibility they already had.
  ''' </summary>
  Private Sub wp_SetControlEdition()
    Try
      'Please comment accourding to Edation
      If BasCommon.LinkEnable Then
        uebMyTimesheet.Groups(2).Visible = True
      Else
        uebMyTimesheet.Groups(2).Visible = False
      End If
      If BasCommon.FTPEnable Then
        uebMyTimesheet.Groups(3).Visible = True
      Else
        uebMyTimesheet.Groups(3).Visible = False
      End If
      If BasCommon.DMSEnable Then
        uebMyTimesheet.Groups(1).Visible = True
      Else
        uebMyTimesheet.Groups(1).Visible = False
      End If

      ' Editions 4 and 5 hide the notes, overtime, expense and attachment controls. The total and
      ' leave controls then move up into the freed space.
      Select Case modLogin.lg_Edition
        Case 4 To 5
          uebMyTimesheet.Groups(2).Visible = False
          uebMyTimesheet.Groups(3).Visible = False
          uebMyTimesheet.Groups(4).Visible = False
          uebMyTimesheet.Groups(5).Visible = False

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
          lblLeave.Location = New Point(40, 255)
          lblLeave.Width = 120
      End Select

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub

  ''' <summary>
  ''' Binds the LinkTimesheet rows of the current timesheet straight to the grid. The select order
  ''' ltmID, tmID, path, name, notes is what wp_AddTableStyles expects: it hides columns 0 and 1 and
  ''' gives titles to columns 2 to 4.
  ''' </summary>
  Private Sub wp_FillLink()
    Dim ls_sql As String
    Try
      ls_sql = "SELECT ltmID,tmID,ltmFilePath,ltmFileName,ltmNotes " & _
                " FROM LinkTimesheet WHERE tmID = " & wl_TmID
      grdLink.DataSource = clsDataStore.Access.FillStatement(ls_sql)
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    Finally
      ls_sql = Nothing
    End Try
  End Sub

  ''' <summary>
  ''' Binds the AttachmentTimesheet rows of the current timesheet. wp_AddTableStyles hides the two
  ''' ID columns and gives titles to the file name and notes columns by their positions.
  ''' </summary>
  Private Sub wp_FillAttachment()
    Dim ls_sql As String
    Try
      ls_sql = "SELECT atmID,tmID,atmFileName,atmNotes " & _
                " FROM AttachmentTimesheet WHERE tmID = " & wl_TmID
      grdAttachment.DataSource = clsDataStore.Access.FillStatement(ls_sql)
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    Finally
      ls_sql = Nothing
    End Try
  End Sub

  ''' <summary>
  ''' Binds the FtpTimesheet rows of the current timesheet, using the same four-column layout as the
  ''' attachment grid.
  ''' </summary>
  Private Sub wp_FillFTP()
    Dim ls_sql As String
    Try
      ls_sql = "SELECT ftmID,tmID,ftmFileName,ftmNotes " & _
                " FROM FtpTimesheet WHERE tmID = " & wl_TmID
      grdFTP.DataSource = clsDataStore.Access.FillStatement(ls_sql)
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    Finally
      ls_sql = Nothing
    End Try
  End Sub

  ''' <summary>
  ''' Because of the LEFT JOIN, an overtime reason whose usrcID has no match in usrChild still
  ''' appears, with an empty usrcName.
  ''' </summary>
  Private Sub wp_FillOTReason()
    Dim ls_sql As String
    Try
      ls_sql = "SELECT ortID,tmID,ortReason_usrcID,usrcName,ortDescription,ortHours " & _
               " FROM OTReasonTimesheet LEFT JOIN usrChild " & _
               " ON OTReasonTimesheet.ortReason_usrcID = usrChild.usrcID " & _
               " WHERE tmID = " & wl_TmID
      grdOTReason.DataSource = clsDataStore.Access.FillStatement(ls_sql)
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub

  ''' <summary>
  ''' Works in two steps. It loads the current employee's expense details for the active calendar
  ''' day and sums their amounts into lblimgExpense. If any rows came back, it then looks up the
  ''' SubmitExpense period whose from and to dates enclose that day and stores its SEID in wl_SEID.
  ''' For example, amounts of 12.5 and 7.5 set the label to 20. With no rows the label is set to 0
  ''' and wl_SEID is left as it was.
  ''' </summary>
  Private Sub wp_FillGrdExp()
    Dim ls_sql, ls_date As String
    Dim dr As DataRow
    Dim i As Double
    Dim tempID As Long

    Dim dta As New DataTable
    Dim lClsWhrSQL As New ClsConditionBuilder
    Try
      ' The date is passed on as a yyyy-MM-dd string, and the condition builder is told to treat
      ' it as a date.
      ls_date = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
      ls_sql = "SELECT ExpenseDetail.expID,usrChild.usrcName,exdAmount, exdDescription " & _
               "FROM (ExpenseDetail LEFT JOIN Expense ON Expense.expID = ExpenseDetail.expID)  " & _
               "LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID "
      lClsWhrSQL.BaseQuery = ls_sql
      lClsWhrSQL.Add("expDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ls_date, Nothing, True)
      lClsWhrSQL.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
      ls_sql = lClsWhrSQL.GetQuery
      clsDataStore.Access.FillStatement(ls_sql, dta)
      grdExpense.DataSource = dta
      For Each dr In dta.Rows
        i = i + dr("exdAmount")
      Next
      If dta.Rows.Count > 0 Then
        lblimgExpense.Text = i
      End If
      If grdExpense.RowCount > 0 Then
        ' Only the first row's expID is checked. The first query restricted every row to the same
        ' day and employee, and a value of 0 or less skips the period lookup.
        tempID = dta.Rows(0)("expID")
        If tempID > 0 Then
          lClsWhrSQL = New ClsConditionBuilder
          ls_sql = "SELECT SEID FROM SubmitExpense"
          lClsWhrSQL.BaseQuery = ls_sql
          ' Together with the next condition, this selects the submission period where seFromDate
          ' is on or before the day and seToDate is on or after it.
          lClsWhrSQL.Add("seToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, ls_date, Nothing, True)
          lClsWhrSQL.Add("seFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, ls_date, Nothing, True)
          lClsWhrSQL.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
          ls_sql = lClsWhrSQL.GetQuery
          wl_SEID = clsDataStore.Access.GetSingleValue(ls_sql)
        End If
      Else
        lblimgExpense.Text = 0
      End If
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub

  ''' <summary>
  ''' When FTP is enabled, the count comes only from FTP rows. Otherwise it is attachment rows plus
  ''' link rows, so 2 attachments and 1 link show 3. The grids must be filled before this runs, or
  ''' the count will be stale.
  ''' </summary>
  Private Sub wp_CountAtt()
    Dim ll_Count As Long
    Try
      If wb_FTP_Enable Then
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
  ''' Unlike wp_FillGrdExp, which matches a date range, this method matches the active day exactly
  ''' against seDate.
  ''' </summary>
  Private Sub wp_GetExpenseStatus()
    Dim ls_sql, ls_Date As String
    Dim lClsWhrSQL As New ClsConditionBuilder
    Try
      ls_Date = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
      ls_sql = "SELECT seStatus_syscID FROM SubmitExpense"
      lClsWhrSQL.BaseQuery = ls_sql
      lClsWhrSQL.Add("seDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
      lClsWhrSQL.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
      ls_sql = lClsWhrSQL.GetQuery
      ' IIf evaluates both of its arguments, so the query runs twice each time. A DBNull result
      ' becomes 0, which falls through to the branch that hides the label.
      wl_ExpStsID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_sql)), 0, clsDataStore.Access.GetSingleValue(ls_sql))
      If wl_ExpStsID = 4 Then 'submitted
        lblExpStatus.Visible = True
        lblExpStatus.Text = "Submitted"

      ElseIf wl_ExpStsID = 6 Then 'Approved
        lblExpStatus.Visible = True
        lblExpStatus.Text = "Approved"

      ElseIf wl_ExpStsID = 5 Then 'Rejected
        lblExpStatus.Visible = True
        lblExpStatus.Text = "Rejected"

      Else ' No status
        lblExpStatus.Visible = False
      End If
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub

  ''' <summary>
  ''' Every grid gets its own bold 9 point Tahoma header font. Column indexes refer to the select
  ''' order of the fill methods and to the columns created in wp_ProSummary. If any of those orders
  ''' change, the wrong columns will be hidden or titled.
  ''' </summary>
  Private Sub wp_AddTableStyles()
    Try
      grdProjectSummary.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
      grdTaskSummary.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
      grdLink.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
      grdExpense.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
      grdAttachment.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
      grdFTP.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

      ' Column 0 is ProjectID, which stays hidden. The name and hours columns are read-only.
      With grdProjectSummary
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

      With grdTaskSummary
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

      ' Columns 0 and 1 are ltmID and tmID.
      With grdLink
        .Columns(0).Visible = False
        .Columns(1).Visible = False
        .Columns(2).HeaderText = "File Path"
        .Columns(2).Width = 100
        .Columns(2).ReadOnly = True
        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        .Columns(3).HeaderText = "File Name"
        .Columns(3).Width = 100
        .Columns(3).ReadOnly = True
        .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        .Columns(4).HeaderText = "Notes"
        .Columns(4).Width = 100
        .Columns(4).ReadOnly = True
        .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

      End With

      With grdAttachment
        .Columns(0).Visible = False
        .Columns(1).Visible = False

        .Columns(2).HeaderText = "File Name"
        .Columns(2).Width = 113
        .Columns(2).ReadOnly = True
        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        .Columns(3).HeaderText = "Notes"
        .Columns(3).Width = 112
        .Columns(3).ReadOnly = True
        .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

      End With

      ' Column 0 is expID. Columns 1 to 3 are usrcName, exdAmount and exdDescription, in the order
      ' of the expense query.
      With grdExpense
        .Columns(0).Visible = False

        .Columns(1).HeaderText = "Expense Type"
        .Columns(1).Width = 120
        .Columns(1).ReadOnly = True
        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        .Columns(2).HeaderText = "Amount"
        .Columns(2).Width = 100
        .Columns(2).ReadOnly = True
        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        .Columns(3).HeaderText = "Description"
        .Columns(3).Width = 100
        .Columns(3).ReadOnly = True
        .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

      End With

      With grdFTP
        .Columns(0).Visible = False
        .Columns(1).Visible = False

        .Columns(2).HeaderText = "File Name"
        .Columns(2).Width = 110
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
  ''' Creates the two empty summary tables and binds them, so the summary grids have their three
  ''' columns before wp_AddTableStyles styles them. The ID columns here are Double, although
  ''' odt_DayTable stores IDs as Long.
  ''' </summary>
  Private Sub wp_ProSummary()
    Try
      odt_ProSummary = New DataTable
      With odt_ProSummary.Columns
        .Add("ProjectID", GetType(Double))
        .Add("ProjectName", GetType(String))
        .Add("TmdNoOfHours", GetType(Double))
      End With
      grdProjectSummary.DataSource = odt_ProSummary

      odt_TaskSummary = New DataTable
      With odt_TaskSummary.Columns
        .Add("TaskID", GetType(Double))
        .Add("TaskName", GetType(String))
        .Add("TmdNoOfHours", GetType(Double))
      End With
      grdTaskSummary.DataSource = odt_TaskSummary

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub

  ''' <summary>
  ''' Rebuilds the project totals from odt_DayTable; odt_TaskSummary is not touched here. ldb_ID
  ''' remembers only the last project handled, so a project that shows up again after another
  ''' project is recomputed. The delete-then-add step keeps a single row per project. For example,
  ''' rows P1 2h, P1 1.5h, P2 3h, P1 0.25h give P1 = 3.75 at row 0, skip row 1, give P2 = 3 at row
  ''' 2, then replace P1 with 3.75 again at row 3.
  ''' </summary>
  Private Sub wp_FillGridProSummary()
    Dim rows1() As DataRow = Nothing
    Dim rows2() As DataRow = Nothing
    Dim ldb_ID As Double = 0
    Dim row0 As DataRow
    Dim i As Integer
    Try
      Dim uRowcount As Integer
      odt_ProSummary.Clear()
      For uRowcount = 0 To odt_DayTable.Rows.Count - 1
        ' A Boolean False turns into the string "False", so the upper-cased text test keeps only
        ' rows that are not flagged as deleted. Because ldb_ID starts at 0, leading rows with
        ' ProjectID 0 are skipped.
        If odt_DayTable.Rows(uRowcount)("ProjectID") <> ldb_ID AndAlso _
          odt_DayTable.Rows(uRowcount)("IsDeleted").ToString.Trim.ToUpper = "FALSE" Then
          ldb_ID = odt_DayTable.Rows(uRowcount)("ProjectID")

          '************Updating odt_ProSummary Datatable***************
          'selecting grid update table "odt_DayTable"
          rows1 = odt_DayTable.Select("ProjectID = " & ldb_ID & " AND IsDeleted = 'FALSE'")
          'selecting grid summary table "odt_ProSummary"
          rows2 = odt_ProSummary.Select("ProjectID = " & ldb_ID)
          If rows1.Length > 0 Then 'checking selected rows in grid update table 
            If rows2.Length > 0 Then 'checking selected rows in grid summary table
              For i = 0 To rows2.Length - 1
                ' Delete only marks the rows. The AcceptChanges that follows removes them, so the
                ' old total is gone before the new one is added.
                rows2(i).Delete()
              Next
              odt_ProSummary.AcceptChanges()
            End If
            row0 = odt_ProSummary.NewRow

            row0("ProjectID") = rows1(0).Item("ProjectID")
            row0("ProjectName") = rows1(0).Item("ProjectName")
            ' The sum is taken over all of the project's rows that are not deleted, not just the
            ' current row. The next line rounds it to two places, so 1.333 + 2 becomes 3.33.
            row0("TmdNoOfHours") = odt_DayTable.Compute("SUM(TmdNoOfHours)", "ProjectID = " & rows1(0).Item("ProjectID") & " AND IsDeleted = 'FALSE'")
            row0("TmdNoOfHours") = Math.Round(CDbl(row0("TmdNoOfHours")), 2)
            ' Entries with no project, ProjectID 0, never get a summary row.
            If row0("ProjectID") <> 0 Then
              odt_ProSummary.Rows.Add(row0)
            End If
            row0 = Nothing
            odt_ProSummary.AcceptChanges()
          End If
        End If
      Next
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    Finally
      rows1 = Nothing
      rows2 = Nothing
    End Try
  End Sub

#End Region

End Class

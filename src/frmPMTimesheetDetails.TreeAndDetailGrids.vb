' Builds the project-manager tree and fills the detail panels of the timesheet form. It marks
' holidays on the calendar, creates the schema of the in-memory day table, shows or hides panels
' by edition and feature switches, and loads the link, attachment, FTP and expense grids. The
' methods share form-level state set elsewhere: wl_TmID, wl_EmpID, gl_EmpID, wi_Month, wl_Year and
' lg_Edition are read, and odt_Holiday, odt_DayTable and wl_SEID are written. wp_CountAtt reads
' grid row counts, so the grid fill methods must run before it. Every method catches its own
' exceptions and shows them in a message box without rethrowing, so callers continue after a
' failure.
Imports ObjectForm
Imports clsDataStore
Imports ClsAdd

Partial Public Class frmPMTimesheetDetails
    Inherits System.Windows.Forms.Form

#Region " Class Level Variables & Properties "

#End Region

#Region " FillTreeView "

    ''' <summary>
    ''' load the procedures for filling the tree view 
    ''' <Rev.No> Rev.No. 1 </Rev.No> 
    ''' </summary>
    Private Sub wp_FillTreview()

        ''----------------------------
        ''<Rev.No> Rev.No. 1 Start</Rev.No>
        ''----------------------------

        Try

            ' BeginUpdate stops the tree from repainting while nodes are added. EndUpdate is
            ' called both at the end of the Try and in the Catch, so a failed query does not leave
            ' the tree frozen.
            tvPMTimesheet.BeginUpdate()
            Dim lrw_Project As DataRow
            Dim lrw_Employee As DataRow
            Dim ll_ProID As Long = 0
            Dim ls_sql As String

            ''---- start tree
            Dim tnParentCompany As TreeNode

            ' Nodes are not cleared here, so each call appends another root. The root's tag "PM"
            ' sets it apart from project nodes, tagged "P" plus the id, and employee nodes, tagged
            ' with the bare employee id.
            tnParentCompany = tvPMTimesheet.Nodes.Add("Project Manager View")
            tnParentCompany.Tag = "PM"

            tnParentCompany.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ''---- load the project under project manager
            ls_sql = "SELECT Project.PMID, Project.PMName, Employee.empName " & _
                     "FROM Project  LEFT JOIN Employee" & _
                     " on Project.empID=Employee.empID" & _
                     " WHERE Project.empID = " & ObjectForm.gl_EmpID & " ORDER BY Project.PMName "

            ' Keeps only projects whose Project.empID is the signed-in manager gl_EmpID, ordered
            ' by project name. The LEFT JOIN supplies the manager's name from Employee for the
            ' node caption.
            Dim ldt_ProjectTable As DataTable = Access.FillStatement(ls_sql)

            ''---- load the employees under the project manager
            ls_sql = "SELECT EP.epID, EP.PMID as ProjectID,E.empName,E.empID as EmployeeID,empIsActive" & _
                    " FROM ((EmployeeProject EP INNER JOIN Employee E ON EP.empID = E.empID) " & _
                            "INNER JOIN Project P ON P.PMID=EP.PMID) " & _
                     "WHERE P.empID = " & ObjectForm.gl_EmpID & " and empIsActive =" & ClsValueParser.BooleanValue(True)

            ' The employees of all this manager's projects are fetched in one query and split per
            ' project in memory below with DataTable.Select. Only active employees are kept, and
            ' the true literal comes from ClsValueParser.BooleanValue.
            Dim ldt_EmployeeTable As DataTable = Access.FillStatement(ls_sql)

            Dim larrRows() As DataRow
            For Each lrw_Project In ldt_ProjectTable.Rows

                ' PMID is converted to Long here. The same value is then used in the node tag and
                ' in the Select filter strings below.
                ll_ProID = lrw_Project("PMID")
                ' The node is created with the project name and renamed on the next line to the
                ' form "PMName (empName)", so the caption also shows the manager.
                Dim tnChildNode As TreeNode = tnParentCompany.Nodes.Add(lrw_Project("PMName"))
                tnChildNode.Text = lrw_Project("PMName") & " (" & lrw_Project("empName") & ")"
                ' For example, PMID 12 gives the tag "P12". Code handling clicks can use the
                ' leading "P" to tell project nodes from employee nodes, whose tags are plain
                ' numbers.
                tnChildNode.Tag = "P" & ll_ProID
                tnChildNode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
                Dim larrRows1() = ldt_EmployeeTable.Select("ProjectID =" & ll_ProID & " and epID=0")
                ' For PMID 12 the filter is "ProjectID =12 and epID>0", sorted by empName. Rows
                ' with epID 0 are not placed under the project.
                larrRows = ldt_EmployeeTable.Select("ProjectID =" & ll_ProID & " and epID>0", "empName ASC")
                For Each lrw_Employee In larrRows
                    ' The node is first added with the employee id as its text, then renamed to
                    ' the employee's name. The id stays in Tag for later lookups.
                    Dim tnTmpNode As TreeNode = tnChildNode.Nodes.Add(lrw_Employee("employeeID"))
                    tnTmpNode.Text = lrw_Employee("empName")
                    tnTmpNode.Tag = lrw_Employee("employeeID")

                Next

            Next

            ''End tree
            tvPMTimesheet.EndUpdate()

        Catch lex_Ex As Exception
            ' EndUpdate is repeated on the error path so that a partly built tree still repaints
            ' before the error message is shown.
            tvPMTimesheet.EndUpdate()
            MsgBox(lex_Ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Standard edition variant. The project level matches the method above, but the only
    ''' employee under each project is the signed-in user.
    ''' </summary>
    Private Sub wp_FillTreview_Standard()

        ''----------------------------
        ''<Rev.No> Rev.No. 1 Start</Rev.No>
        ''----------------------------

        Try

            tvPMTimesheet.BeginUpdate()
            Dim lrw_Project As DataRow
            Dim lrw_Employee As DataRow
            Dim ll_ProID As Long = 0
            Dim ls_sql As String

            ''---- start tree
            Dim tnParentCompany As TreeNode

            ' Builds the same root as wp_FillTreview, again without clearing existing nodes, so
            ' the tag scheme "PM" / "P"+id / employee id is the same in both tree variants.
            tnParentCompany = tvPMTimesheet.Nodes.Add("Project Manager View")
            tnParentCompany.Tag = "PM"

            tnParentCompany.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ''---- load the project under project manager
            ls_sql = "SELECT Project.PMID, Project.PMName, Employee.empName " & _
                     "FROM Project  LEFT JOIN Employee" & _
                     " on Project.empID=Employee.empID" & _
                     " WHERE Project.empID = " & ObjectForm.gl_EmpID & " ORDER BY Project.PMName "

            ' This project query is the same as the one in wp_FillTreview: the signed-in manager's
            ' projects, ordered by name.
            Dim ldt_ProjectTable As DataTable = Access.FillStatement(ls_sql)

            ''---- load the employees under the project manager
            ls_sql = "SELECT E.EMPID as EmployeeID,E.EMPNAME FROM Employee e" & _
                     " WHERE E.empIsActive =" & ClsValueParser.BooleanValue(True)
            ' Unlike the other variant, this query loads every active employee, not only those
            ' linked to the manager's projects. The project filtering happens on the Select below
            ' instead.
            ls_sql &= " ORDER BY empName "

            Dim ldt_EmployeeTable As DataTable = Access.FillStatement(ls_sql)

            For Each lrw_Project In ldt_ProjectTable.Rows

                ll_ProID = lrw_Project("PMID")
                Dim tnChildNode As TreeNode = tnParentCompany.Nodes.Add(lrw_Project("PMName"))
                tnChildNode.Text = lrw_Project("PMName") & " (" & lrw_Project("empName") & ")"
                tnChildNode.Tag = "P" & ll_ProID
                tnChildNode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
                ' The filter uses only gl_EmpID and is the same for every project, so each project
                ' gets at most one child: the signed-in user. That child appears only if the user
                ' is active.
                Dim larrRows() = ldt_EmployeeTable.Select(" EmployeeID=" & gl_EmpID)

                For Each lrw_Employee In larrRows
                    Dim tnTmpNode As TreeNode = tnChildNode.Nodes.Add(lrw_Employee("employeeID"))
                    tnTmpNode.Text = lrw_Employee("empName")
                    tnTmpNode.Tag = lrw_Employee("employeeID")

                Next

            Next

            ''End tree
            tvPMTimesheet.EndUpdate()

        Catch lex_Ex As Exception
            tvPMTimesheet.EndUpdate()
            MsgBox(lex_Ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''----------------------------
    ''<Rev.No> Rev.No. 1 End</Rev.No>
    ''----------------------------

#End Region

#Region " Active Holiday "

    ''' <summary>
    ''' Get all the holidays and set the background color of the holiday dates in the calander
    ''' <Rev.No> Rev.No. 1 </Rev.No> 
    ''' </summary>
    Private Sub wp_ActiveHoliday(ByVal Mnth As Integer, ByVal year As Long)
        ' Mnth (1–12) and year are written straight into the query text. Each matching date is
        ' then coloured on the calendar.
        Try
            Dim ls_Query As String
            'Get all the holiday of the mOnth and mark it in the calander
            If lg_Edition = ec_Edition.Standard Then
                ' In the Standard edition, holidays come from every active holiday list for the
                ' given month and year, with no link to an employee.
                ls_Query = "SELECT hllDate,hllName FROM HolidayList  LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID" & _
                            " WHERE hlIsActive = " & ClsValueParser.BooleanValue(True) & _
                            " AND MONTH(hllDate) = " & Mnth & _
                            " AND Year(hllDate)=" & year
            Else
                ' In the other editions, only dates from the holiday list assigned to employee
                ' wl_EmpID through Employee.hlID are selected.
                ls_Query = "SELECT hllDate,hllName" &
                            " FROM (HolidayList  LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID)" &
                            " LEFT JOIN Employee ON Holiday.hlID = Employee.hlID " &
                            " WHERE MONTH(hllDate) = " & Mnth &
                            " AND Year(hllDate)=" & year &
                            " AND empID = " & wl_EmpID
            End If
            ' The rows are loaded into the form-level odt_Holiday, so other code on the form can
            ' read the same holiday rows after this call.
            Access.FillStatement(ls_Query, odt_Holiday)
            For Each dr As DataRow In odt_Holiday.Rows
                ' Each holiday date gets an orange fore colour, and the holiday name is stored in
                ' that day look's Tag, where other code can read it back.
                UltraCalendarLook1.GetDayLook(dr("HllDate"), True).Appearance.ForeColor = Color.Orange
                UltraCalendarLook1.GetDayLook(dr("HllDate"), True).Tag = dr("hllName")
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' This overload takes its month and year from the form fields wi_Month and wl_Year, not from
    ''' today's date, so those fields must be set before it is called.
    ''' </summary>
    Private Sub wp_ActiveHoliday()
        Try
            Dim ToYear As Long = Today.Year
            Dim ToMonth As Integer = Today.Month
            wp_ActiveHoliday(wi_Month, wl_Year)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " DayTable "

    ''' <summary>
    ''' This will initilize the table.
    ''' </summary>
    Private Sub wp_DayTable()
        Try

            ' A new table replaces any earlier one, so all rows held in odt_DayTable are dropped
            ' each time this runs.
            odt_DayTable = New DataTable

            odt_DayTable.Columns.Add().ColumnName = "TshStaticID"
            odt_DayTable.Columns("TshStaticID").DataType = GetType(Long)
            ' TshStaticID is the primary key and auto-increments from 1, so each added row gets a
            ' unique local id without a value being supplied.
            odt_DayTable.PrimaryKey = New DataColumn() {odt_DayTable.Columns("TshStaticID")}
            odt_DayTable.Columns("TshStaticID").AutoIncrement = True
            odt_DayTable.Columns("TshStaticID").AutoIncrementSeed = 1

            odt_DayTable.Columns.Add().ColumnName = "TmdID"
            odt_DayTable.Columns("TmdID").DataType = GetType(Long)
            ' Id columns such as TmdID default to 0, so rows can be added without setting every
            ' key.
            odt_DayTable.Columns("TmdID").DefaultValue = 0

            odt_DayTable.Columns.Add().ColumnName = "TmID"
            odt_DayTable.Columns("TmID").DataType = GetType(Long)
            odt_DayTable.Columns("TmID").DefaultValue = 0

            odt_DayTable.Columns.Add().ColumnName = "tmDate"
            ' tmDate, FromTime and ToTime have no default, so they hold DBNull until a value is
            ' assigned.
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
            ' The hour columns TmdNoOfHours and tmOTHours are Double and default to 0, so a new
            ' row adds nothing to hour sums until it is filled in.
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

            odt_DayTable.Columns.Add().ColumnName = "IsDeleted"
            odt_DayTable.Columns("IsDeleted").DataType = GetType(Boolean)
            ' IsDeleted defaults to False for every new row.
            odt_DayTable.Columns("IsDeleted").DefaultValue = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Set Control Edition "
    ''' <summary>
    ''' Hide/Show elements according to edition.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try

            ' Groups 1 to 3 are first shown or hidden from the global feature switches. The
            ' edition Select below then overrides them, so the order of these two steps matters.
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

            ' Standard hides groups 1–5 whatever the switches say. Freelancer and Light hide
            ' groups 2–5 but leave group 1 as DMSEnable set it. Any other edition keeps the switch
            ' results and leaves groups 4 and 5 as they are.
            Select Case lg_Edition
                Case ec_Edition.Standard 'Standard
                    uebMyTimesheet.Groups(1).Visible = False ' attachment
                    uebMyTimesheet.Groups(2).Visible = False 'link
                    uebMyTimesheet.Groups(3).Visible = False 'FTP
                    uebMyTimesheet.Groups(4).Visible = False 'Leave
                    uebMyTimesheet.Groups(5).Visible = False 'Attn
                    lblNotes.Visible = False 'NO NOTES SECTION
                    uteNotes.Visible = False 'NO NOTES SECTION
                    btnNotes.Visible = False
                    llOtHrs.Visible = False 'No overtime hrs link
                    lblAtt.Visible = False
                    lblimgExpense.Visible = False
                    lblLeave.Visible = False
                    pbAttachment.Visible = False
                    pbExpense.Visible = False
                    pbLeave.Visible = False
                    ' With the notes and icon controls hidden, lblTotal is moved to fill the gap
                    ' they leave.
                    lblTotal.Location = New Point(4, 209)
                Case ec_Edition.Freelancer 'freelancer
                    uebMyTimesheet.Groups(2).Visible = False
                    uebMyTimesheet.Groups(3).Visible = False
                    uebMyTimesheet.Groups(4).Visible = False
                    uebMyTimesheet.Groups(5).Visible = False
                    lblNotes.Visible = False 'NO NOTES SECTION
                    uteNotes.Visible = False 'NO NOTES SECTION
                    btnNotes.Visible = False
                    llOtHrs.Visible = False 'No overtime hrs link
                    lblimgExpense.Visible = False
                    lblTotal.Location = New Point(20, 209)
                    lblimgExpense.Visible = False
                    pbExpense.Visible = False
                    lblAtt.Visible = False
                    pbAttachment.Visible = False
                    ' In Freelancer and Light the expense and attachment icons are hidden, so the
                    ' leave icon and label are moved and widened to stand in their place.
                    pbLeave.Location = New Point(20, 260)
                    lblLeave.Location = New Point(40, 255)
                    lblLeave.Width = 120
                ' The Light branch sets the same controls to the same values as the Freelancer
                ' branch.
                Case ec_Edition.Light
                    uebMyTimesheet.Groups(2).Visible = False
                    uebMyTimesheet.Groups(3).Visible = False
                    uebMyTimesheet.Groups(4).Visible = False
                    uebMyTimesheet.Groups(5).Visible = False
                    lblNotes.Visible = False
                    uteNotes.Visible = False 'NO NOTES SECTION
                    btnNotes.Visible = False
                    llOtHrs.Visible = False 'No overtime hrs link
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
#End Region

#Region " fill grid "

    ''' <summary>
    ''' Binds a new table to grdLink on every call. The table holds the link rows of the current
    ''' timesheet wl_TmID.
    ''' </summary>
    Private Sub wp_FillLink()
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT ltmID,tmID,ltmFilePath,ltmFileName,ltmNotes " & _
                            " FROM LinkTimesheet WHERE tmID = " & wl_TmID

            grdLink.DataSource = Access.FillStatement(ls_SQL)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds a new table to grdAttachment on every call. The table holds the attachment rows of the
    ''' current timesheet wl_TmID.
    ''' </summary>
    Private Sub wp_FillAttachment()
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT atmID,tmID,atmFileName,atmNotes " & _
                            " FROM AttachmentTimesheet WHERE tmID = " & wl_TmID

            grdAttachment.DataSource = Access.FillStatement(ls_SQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds a new table to grdFTP on every call. The table holds the FTP file rows of the current
    ''' timesheet wl_TmID.
    ''' </summary>
    Private Sub wp_FillFTP()
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT ftmID,tmID,ftmFileName,ftmNotes " & _
                            " FROM FtpTimesheet WHERE tmID = " & wl_TmID

            grdFTP.DataSource = Access.FillStatement(ls_SQL)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub

    Private Sub wp_FillGrdExp()
        Dim ldt_Expense As New DataTable
        Dim ls_SQL As String
        Dim lrow_Expense As DataRow
        Dim ldbl_Value As Double
        Dim lcls_Query As New ClsConditionBuilder


        Try
            ' The day currently active in umvmMonth is formatted as yyyy-MM-dd. It is passed to
            ' the condition builder as a date-typed value.
            Dim ls_CurrentDay As String = Format(umvmMonth.CalendarInfo.ActiveDay.Date(), "yyyy-MM-dd")

            ls_SQL = "SELECT ExpenseDetail.expID,usrChild.usrcName,exdAmount, exdDescription" & _
                    " FROM (ExpenseDetail LEFT JOIN Expense ON Expense.expID = ExpenseDetail.expID) " & _
                         " LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID "

            lcls_Query.BaseQuery = ls_SQL
            lcls_Query.Add("expDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ls_CurrentDay, Nothing, True)
            lcls_Query.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            ' GetQuery combines the base query with the date and employee conditions added above,
            ' selecting the expense lines of wl_EmpID for that one day.
            ls_SQL = lcls_Query.GetQuery
            Access.FillStatement(ls_SQL, ldt_Expense)

            grdExpense.DataSource = ldt_Expense

            For Each lrow_Expense In ldt_Expense.Rows
                ' Sums exdAmount over all rows. For example, lines of 12.5 and 7.5 show 20 in
                ' lblimgExpense.
                ldbl_Value += lrow_Expense("exdAmount")
            Next lrow_Expense
            If ldt_Expense.Rows.Count > 0 Then
                lblimgExpense.Text = ldbl_Value
            End If
            ' The branch is chosen from the grid's RowCount, not the table's row count. When the
            ' grid has no rows, the label is reset to 0.
            If grdExpense.RowCount > 0 Then
                ' Only the first row's expID is checked. A value above 0 means the day has a
                ' stored expense, and only then is a submission looked up.
                Dim ll_ExpID As Long = ldt_Expense.Rows(0)("expID")
                If ll_ExpID > 0 Then
                    lcls_Query = New ClsConditionBuilder
                    ls_SQL = "SELECT SEID FROM SubmitExpense"
                    lcls_Query.BaseQuery = ls_SQL
                    lcls_Query.Add("seToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, ls_CurrentDay, Nothing, True)
                    lcls_Query.Add("seFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, ls_CurrentDay, Nothing, True)
                    lcls_Query.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
                    ls_SQL = lcls_Query.GetQuery
                    ' Finds the SubmitExpense whose seFromDate to seToDate range contains the
                    ' active day for this employee. The result is stored in the form-level
                    ' wl_SEID.
                    wl_SEID = clsDataStore.Access.GetSingleValue(ls_SQL)
                End If
            Else
                lblimgExpense.Text = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

#Region " WP_Count "
    ''' <summary>
    ''' It will count the total attachment of timesheet
    ''' </summary>
    Private Sub wp_CountAtt()
        Try
            Dim rowCount As Long
            ' When FTP is enabled, only FTP rows are counted. Otherwise attachments and links are
            ' added together, for example 2 + 3 gives 5. The grids must already be filled for the
            ' count to be current.
            If wb_FTP_Enable Then
                rowCount = grdFTP.RowCount
            Else
                rowCount = grdAttachment.RowCount + grdLink.RowCount
            End If
            lblAtt.Text = rowCount

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

End Class

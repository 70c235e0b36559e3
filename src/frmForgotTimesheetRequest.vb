''' <summary>
''' Lets the signed-in employee (gl_EmpID) file, list, search and edit requests to reopen the
''' timesheet for a past date, stored in ForgotTimesheetRequest. Load applies module rights, fills
''' the grid and styles its columns. A grid click clears the form, sets wl_FtrID and calls
''' wp_Retrieve, which loads the fields and wl_Status. Save runs wf_Isvalid, which first calls
''' wp_GetStmID to refresh wl_StmID and wl_StatusID for the chosen date. It then inserts when
''' wl_FtrID is 0 and updates otherwise, and after a successful write clears the form and refills
''' the grid. Toolbar items 0, 2 and 4 are enabled or disabled from the rights flags and the loaded
''' request's status.
''' </summary>
Public Class frmForgotTimesheetRequest
    Implements IMaster
#Region "Variables"
    ''' <summary>
    ''' Id of the request loaded from the grid, or 0 for a new one. wp_Clear resets it, a grid click
    ''' sets it, and btnSave_Click uses it to choose between insert and update.
    ''' </summary>
    Private wl_FtrID As Long
    ''' <summary>
    ''' Status id of the loaded request, read by wp_Retrieve, or 0 when none is loaded or the column
    ''' is null. When it is 5, wf_Isvalid skips both database checks.
    ''' </summary>
    Private wl_Status As Long
    ''' <summary>
    ''' Status of the SubmitTimesheet row whose date range covers dtpDate, set by wp_GetStmID. It is
    ''' 0 when no such row exists.
    ''' </summary>
    Private wl_StatusID As Long
    Private wl_StmID As Long
    ''' <summary>
    ''' Module rights filled by wp_CheckRightsOnLoad and kept so that wp_CheckRightsOnGridClick can
    ''' use wb_Modify later.
    ''' </summary>
    Private wb_Add As Boolean
    Private wb_Modify As Boolean
    Private wb_Delete As Boolean
    ''' <summary>
    ''' Set by the Catch blocks of wp_Add and wp_Edit, since they swallow their own errors.
    ''' btnSave_Click resets it before the write and reads it afterwards.
    ''' </summary>
    Private wb_SaveFailed As Boolean
    ''' <summary>
    ''' Point inside grpsearch where the left button went down. MouseMove measures the drag from it.
    ''' </summary>
    Private dragStartPoint As Point = New Point(0, 0)
#End Region

#Region "Procedures and functions implemented"

    ''' <summary>
    ''' Returns True only if every check passes. Unless the loaded request has status 5, no request
    ''' may exist yet for this employee and date, and the covering submitted timesheet must not have
    ''' status 4, 5 or 6. In every case the reason must be non-blank. Any exception yields False, so
    ''' nothing is saved.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Dim ldt_Temp As New DataTable
        Dim lobj_ConditionBuilder As New ClsConditionBuilder
        Dim ls_Query, ls_Date As String
        Try
            wf_Isvalid = True

            ' Must run before the check on wl_StatusID below, so that the status matches the date
            ' chosen now and not the one at load time.
            wp_GetStmID()

            ' A new request has wl_Status 0 after wp_Clear, so new requests always go through both
            ' database checks.
            If wl_Status <> 5 Then
                ls_Query = "SELECT ftrID,ftrTimesheetDate FROM ForgotTimesheetRequest"
                lobj_ConditionBuilder.BaseQuery = ls_Query
                lobj_ConditionBuilder.Add("ftrTimesheetDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dtpDate.Value.Date, Nothing, True)
                lobj_ConditionBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
                ls_Query = lobj_ConditionBuilder.GetQuery

                clsDataStore.Access.FillStatement(ls_Query, ldt_Temp)

                ' Any matching row blocks the save. Only the first row's date is shown in the
                ' message.
                If ldt_Temp.Rows.Count > 0 Then
                    If ldt_Temp.Rows(0).IsNull("ftrTimesheetDate") Then
                        ' Today is converted implicitly to a string, so the message uses the
                        ' current culture's date format.
                        ls_Date = Today
                    Else
                        ls_Date = ldt_Temp.Rows(0)("ftrTimesheetDate")
                    End If
                    MsgBox("Request forgot timesheet for the date " + ls_Date + " is already submitted/Approved ", MsgBoxStyle.Critical, "TimeTracker")
                    wf_Isvalid = False
                    Exit Function
                Else
                    ' Reached only when no request exists for the date. A covering SubmitTimesheet
                    ' row with status 4, 5 or 6 blocks the request.
                    If wl_StatusID = 4 Or wl_StatusID = 6 Or wl_StatusID = 5 Then
                        MsgBox("Timesheet is already Submitted/Approved/Rejected" & vbCrLf & "for the date " & dtpDate.Value.Date & "", MsgBoxStyle.Critical, "TimeTracker")
                        wf_Isvalid = False
                        Exit Function
                    End If
                End If
            End If

            ' Trim makes a reason of only spaces count as empty. The error provider marks the box
            ' and focus moves there.
            If Trim(txtReason.Text) = "" Then
                wf_Isvalid = False
                epReqFrgtTms.SetError(txtReason, "Please enter the reason to open the timesheet")
                txtReason.Focus()
            Else
                epReqFrgtTms.SetError(txtReason, "")
            End If
            ' The reason check comes last, so True survives to here only when all checks passed.
            ' Any other path ends with False.
            If wf_Isvalid Then
                Exit Function
            End If
            wf_Isvalid = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            wf_Isvalid = False
        End Try
    End Function

    ''' <summary>
    ''' Inserts a new request for gl_EmpID from the two pickers and the reason. The status is always
    ''' 4 and the status date is today.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
        Try
            Dim ls_Query, ls_Reason, ls_TimesheetDate, ls_Date As String
            ' The yyyy-MM-dd format and the surrounding quotes produce a date literal that does
            ' not depend on the culture's date format.
            ls_Date = "'" & Format(dtpReqDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_TimesheetDate = "'" & Format(dtpDate.Value.Date, "yyyy-MM-dd") & "'"
            If Trim(txtReason.Text) = "" Then
                ls_Reason = ""
            Else
                ' Apostrophes are doubled so that the text stays inside its SQL literal. For
                ' example, can't becomes can''t.
                ls_Reason = Trim(txtReason.Text.Replace("'", "''"))
            End If
            ls_Query = "INSERT INTO ForgotTimesheetRequest(empID,ftrDate,ftrTimesheetDate,ftrReason, ftrStatus_syscID,ftrStatusDate) VALUES(" & _
                        gl_EmpID & "," & ls_Date & "," & ls_TimesheetDate & ",'" & _
                        ls_Reason & "'," & 4 & ",'" & Format(Today, "yyyy-MM-dd") & "')"
            clsDataStore.Access.InsertStatement(ls_Query)
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            wb_SaveFailed = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try

            wl_FtrID = 0
            wl_Status = 0
            dtpDate.Value = Today.AddDays(-1)
            dtpReqDate.Value = Today
            txtReason.Clear()
            tsForgotTimesheet.Items(2).Enabled = True
            epReqFrgtTms.SetError(txtReason, "")
            dtpDate.Focus()
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    ''' <summary>
    ''' Writes the same fields as wp_Add to the row with id wl_FtrID. It also puts the status back
    ''' to 4 and the status date to today, so an edited request carries the same status as a new
    ''' one.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Try
            Dim ls_Query, ls_Reason, ls_TimesheetDate, ls_Date As String
            ls_Date = "'" & Format(dtpReqDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_TimesheetDate = "'" & Format(dtpDate.Value.Date, "yyyy-MM-dd") & "'"
            If Trim(txtReason.Text) = "" Then
                ls_Reason = ""
            Else
                ls_Reason = Trim(txtReason.Text.Replace("'", "''"))
            End If
            ls_Query = "UPDATE ForgotTimesheetRequest SET ftrDate = " & ls_Date & ", ftrTimesheetDate = " & ls_TimesheetDate & ",ftrReason = '" & ls_Reason & "', ftrStatus_syscID = " & 4 & ", ftrStatusDate = '" & Format(Today, "yyyy-MM-dd") & "' WHERE ftrID = " & wl_FtrID
            clsDataStore.Access.UpdateStatement(ls_Query)
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            wb_SaveFailed = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Binds every request of the current employee to the grid. The LEFT JOIN keeps requests whose
    ''' status id has no sysChild row, showing an empty status name.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            Dim ls_sql As String
            ' The column order (ftrID, empID, the two dates, reason, status name) is what
            ' wp_AddTblStyles addresses by index.
            ls_sql = "SELECT ftrID,empID,ftrDate,ftrTimesheetDate,ftrReason,syscName  FROM ForgotTimesheetRequest " & _
                     " LEFT JOIN sysChild ON ForgotTimesheetRequest.ftrStatus_syscID = sysChild.syscID " & _
                     " WHERE empID = " & gl_EmpID
            grdReqFrgtTms.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            ' Clearing the selection leaves no row looking chosen until the user clicks one, which
            ' is what loads it.
            grdReqFrgtTms.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Requires wl_FtrID to be set first. Null columns fall back to Today, an empty reason or
    ''' status 0. When no row matches, the controls keep the values wp_Clear gave them.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Dim ldt_Temp As New DataTable
        Dim ls_sql As String
        Try
            ls_sql = "SELECT ftrID,ftrDate,ftrTimesheetDate,ftrReason,ftrStatus_syscID  FROM ForgotTimesheetRequest WHERE ftrID = " & wl_FtrID
            clsDataStore.Access.FillStatement(ls_sql, ldt_Temp)
            If ldt_Temp.Rows.Count > 0 Then
                If ldt_Temp.Rows(0).IsNull("ftrDate") Then
                    dtpReqDate.Value = Today
                Else
                    dtpReqDate.Value = CDate(ldt_Temp.Rows(0)("ftrDate"))
                End If

                If ldt_Temp.Rows(0).IsNull("ftrTimesheetDate") Then
                    dtpDate.Value = Today
                Else
                    dtpDate.Value = CDate(ldt_Temp.Rows(0)("ftrTimesheetDate"))
                End If

                If ldt_Temp.Rows(0).IsNull("ftrReason") Then
                    txtReason.Text = ""
                Else
                    txtReason.Text = ldt_Temp.Rows(0)("ftrReason")
                End If

                If ldt_Temp.Rows(0).IsNull("ftrStatus_syscID") Then
                    wl_Status = 0
                Else
                    ' This status drives the status-5 exemption in wf_Isvalid and whether toolbar
                    ' item 2 stays enabled after a grid click.
                    wl_Status = ldt_Temp.Rows(0)("ftrStatus_syscID")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Form Event Rutines"
    Private Sub frmForgotTimesheetRequest_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Sets the global reference to this form back to Nothing once the form has closed.
            objfrmForgotTimesheetRequest = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The grid is filled before wp_AddTblStyles because the styles address columns by index, and
    ''' those columns exist only after binding. The final MaxDate limits the request date picker to
    ''' yesterday or earlier.
    ''' </summary>
    Private Sub frmForgotTimesheetRequest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            dtpDate.MaxDate = Today
            wp_CheckRightsOnLoad()
            wp_Fill()
            wp_AddTblStyles()
            wp_GetStmID()
            dtpDate.MaxDate = Today.AddDays(-1)
            wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' wp_Clear sets wl_FtrID to 0, so the next save inserts a new request.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Clear()
            Me.grdReqFrgtTms.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() Then
                ' wl_FtrID 0 means no row is loaded, so the request is inserted. wp_Add and
                ' wp_Edit catch their own errors, so the form is kept as typed when the write
                ' failed.
                wb_SaveFailed = False
                If wl_FtrID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                If wb_SaveFailed Then
                    Exit Sub
                End If
                ' Runs only after a successful write. The form returns to the new-request state
                ' and the grid shows the row just saved.
                wp_Clear()
                wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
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
    ''' Order matters here. wp_Clear reapplies the load rights, then the grid-click rights set item
    ''' 2 from wb_Modify. Only then are the id and row loaded. Unless the loaded status is 5, item 2
    ''' ends disabled whatever the rights.
    ''' </summary>
    Private Sub grdReqFrgtTms_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdReqFrgtTms.CellClick
        Try
            If Me.grdReqFrgtTms.RowCount > 0 Then
                wp_Clear()
                wp_CheckRightsOnGridClick()
                ' The cell value is taken from the current row and converted implicitly to Long.
                wl_FtrID = grdReqFrgtTms("ftrID", grdReqFrgtTms.CurrentRow.Index).Value
                wp_Retrieve()
                If wl_Status <> 5 Then
                    tsForgotTimesheet.Items(2).Enabled = False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The cursor is reset after the Try block, so the arrow returns even when the search
        ' fails.
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Assumes the six columns of the wp_Fill/wp_Search query, in that order. The two id columns
    ''' are hidden, and the rest get fixed widths and are read-only. A grid with fewer columns
    ''' throws, and the Catch reports it.
    ''' </summary>
    Private Sub wp_AddTblStyles()
        Try
            grdReqFrgtTms.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdReqFrgtTms
                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "Request Date"
                .Columns(2).Width = 150
                .Columns(2).Resizable = DataGridViewTriState.[False]
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Date"
                .Columns(3).Width = 100
                .Columns(3).Resizable = DataGridViewTriState.[False]
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Reason"
                .Columns(4).Width = 700
                .Columns(4).Resizable = DataGridViewTriState.[False]
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Status"
                .Columns(5).Width = 250
                .Columns(5).Resizable = DataGridViewTriState.[False]
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Under Mono the grid makes its columns anew at each binding, so each refill of the list gets
    ''' its column styles again.
    ''' </summary>
    Private Sub grdReqFrgtTms_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdReqFrgtTms.DataBindingComplete
        wp_AddTblStyles()
    End Sub

    ''' <summary>
    ''' Profile -1 skips every rights check and leaves the toolbar as it is. Otherwise items 0 and 2
    ''' follow wb_Add and item 4 follows wb_Delete.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            If gl_ProfileID = -1 Then
                Exit Sub
            End If
            modLogin.gp_CheckModuleRights(30, wb_Add, wb_Modify, wb_Delete)
            If wb_Add = False Then
                tsForgotTimesheet.Items(0).Enabled = False
                tsForgotTimesheet.Items(2).Enabled = False
            ElseIf wb_Add = True Then
                tsForgotTimesheet.Items(0).Enabled = True
                tsForgotTimesheet.Items(2).Enabled = True
            End If

            ' Traced case by case, this block never changes the outcome of the block above, so
            ' item 2 still equals wb_Add. For example, with wb_Add True and wb_Modify False, item
            ' 2 stays enabled.
            If wb_Modify = False And wb_Add = False Then
                tsForgotTimesheet.Items(2).Enabled = False
            ElseIf wb_Modify = True And wb_Add = True Then
                tsForgotTimesheet.Items(2).Enabled = True
            End If

            If wb_Delete = False Then
                tsForgotTimesheet.Items(4).Enabled = False
            ElseIf wb_Delete = True Then
                tsForgotTimesheet.Items(4).Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the wb_Modify value stored by the last wp_CheckRightsOnLoad, with no new rights query.
    ''' Profile -1 again leaves the toolbar untouched.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try
            If gl_ProfileID = -1 Then
                Exit Sub
            End If

            If wb_Modify = True Then
                tsForgotTimesheet.Items(2).Enabled = True
            ElseIf wb_Modify = False Then
                tsForgotTimesheet.Items(2).Enabled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the Timesheet status for dtpDate and the current employee, and then a stmID filtered
    ''' by date alone.
    ''' </summary>
    Private Sub wp_GetStatusID()
        Dim ls_query As String
        Try
            Dim ls_Date As String
            ls_Date = "'" & Format(dtpDate.Value.Date, "yyyy-MM-dd") & "'"
            ls_query = "SELECT tmStatus_syscID FROM Timesheet " & _
                        " WHERE tmDate = " & ls_Date & " AND EmpID = " & gl_EmpID
            ' IIf evaluates both of its arguments, so each query here runs twice. A DBNull result
            ' maps to 0.
            wl_StatusID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_query)), 0, clsDataStore.Access.GetSingleValue(ls_query))

            ls_query = "SELECT stmID FROM Timesheet WHERE tmDate = " & ls_Date
            wl_StmID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_query)), 0, clsDataStore.Access.GetSingleValue(ls_query))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_query = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Finds the SubmitTimesheet row of this employee with status 4, 5 or 6 whose from-to range
    ''' contains dtpDate, and stores its stmID. Only when that id is non-zero does a second query
    ''' with the same filter read its status into wl_StatusID. Otherwise the status becomes 0.
    ''' </summary>
    Private Sub wp_GetStmID()
        Try
            Dim ls_Query, ls_Date As String
            Dim lobj_ConditionBuilder As New ClsConditionBuilder
            ' The date is passed to the condition builder as a yyyy-MM-dd string, so it is
            ' compared inclusively against both ends of the range.
            ls_Date = Format(dtpDate.Value.Date, "yyyy-MM-dd")
            ls_Query = "SELECT stmID FROM SubmitTimesheet " & _
                       " WHERE (stmStatus_syscID = " & 4 & " OR stmStatus_syscID = " & 6 & " OR stmStatus_syscID = " & 5 & ")"
            lobj_ConditionBuilder.BaseQuery = ls_Query
            lobj_ConditionBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            lobj_ConditionBuilder.Add("stmToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
            lobj_ConditionBuilder.Add("stmFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
            ls_Query = lobj_ConditionBuilder.GetQuery
            wl_StmID = clsDataStore.Access.GetSingleValue(ls_Query)
            If wl_StmID <> 0 Then
                lobj_ConditionBuilder = New ClsConditionBuilder
                ls_Query = "SELECT stmStatus_syscID FROM SubmitTimesheet " & _
                        " WHERE (stmStatus_syscID = " & 4 & " OR stmStatus_syscID = " & 6 & " OR stmStatus_syscID = " & 5 & ")"
                lobj_ConditionBuilder.BaseQuery = ls_Query
                lobj_ConditionBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
                lobj_ConditionBuilder.Add("stmToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
                lobj_ConditionBuilder.Add("stmFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
                ls_Query = lobj_ConditionBuilder.GetQuery
                wl_StatusID = clsDataStore.Access.GetSingleValue(ls_Query)
            Else
                wl_StatusID = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same listing query as wp_Fill, restricted to requests whose timesheet date equals
    ''' the search picker's date.
    ''' </summary>
    Private Sub wp_Search()
        Dim ls_query As String
        Dim lobj_ConditionBuilder As New ClsConditionBuilder
        Try
            ls_query = "SELECT ftrID,empID,ftrDate,ftrTimesheetDate,ftrReason,syscName  FROM ForgotTimesheetRequest " & _
                             " LEFT JOIN sysChild ON ForgotTimesheetRequest.ftrStatus_syscID = sysChild.syscID " & _
                             " WHERE empID = " & gl_EmpID
            lobj_ConditionBuilder.BaseQuery = ls_query
            lobj_ConditionBuilder.Add("ftrTimesheetDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, dtpSDate.Value.Date, Nothing, True)
            ls_query = lobj_ConditionBuilder.GetQuery
            grdReqFrgtTms.DataSource = clsDataStore.Access.FillStatement(ls_query)
            grdReqFrgtTms.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The custom toolbar renderer is set after InitializeComponent, because the toolbar is created
    ''' there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        tsForgotTimesheet.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Both this button and btnShowSearch call the same toggle, so either one hides a visible
    ''' search panel.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The start point is first reset to the origin, then set only for a left press, so a drag is
    ''' measured from where the press happened.
    ''' </summary>
    Private Sub grpsearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try
            dragStartPoint = New Point(0, 0)
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                dragStartPoint = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' e.Location is relative to grpsearch, which moves with the cursor, so the press point stays
    ''' under the cursor. For example, a press at (10,5) and a move to (14,8) shift the panel by
    ''' (4,3).
    ''' </summary>
    Private Sub grpsearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                grpsearch.Location += (e.Location - dragStartPoint)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toggles the search panel. On opening, it is placed 600 pixels left of the toolbar's right
    ''' edge and 10 below its top, with focus on the search date. On hiding, focus returns to the
    ''' request date.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Me.Cursor = Cursors.WaitCursor
        Try
            If Not Me.grpsearch.Visible Then
                grpsearch.Visible = True
                grpsearch.Expanded = True
                grpsearch.Location = New System.Drawing.Point(tsForgotTimesheet.Right - 600, tsForgotTimesheet.Top + 10)
                grpsearch.Focus()
                dtpSDate.Focus()
            Else
                dtpReqDate.Focus()
                grpsearch.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_SetIcon()
        Try
            ' The title label is split over two lines with vbCrLf.
            tsptitle.Text = "My" & vbCrLf & "Forgot Timesheet"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)
        End Try
    End Sub
#End Region

End Class

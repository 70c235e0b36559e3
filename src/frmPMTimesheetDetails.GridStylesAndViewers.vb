' Form logic for a timesheet details screen: it reads single values from the database (expense
' status, overtime reason, base hours) into labels and fields, sets up and styles the summary and
' file grids, resets calendar day looks, and handles day-view selection, the details dialog and
' opening attachments. The methods share form-level state rather than passing arguments: wl_EmpID
' and wl_TmID scope the queries, udvDay_Click sets wl_StaticID and wl_TmdID for
' tsmiViewDetails_Click, and grdAttachment_CellClick sets wl_AttID, which btnViewAtt_Click checks.
' Every method catches its own exceptions and shows them in a TimeTracker message box instead of
' passing them to the caller.
Imports Infragistics.Win.UltraWinSchedule
Partial Public Class frmPMTimesheetDetails
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Shows the expense status for the employee on the day that is active in the month view, or
    ''' hides the label when there is no known status.
    ''' </summary>
    Private Sub wp_GetExpenseStatus()
        Dim lo_SQL As ClsConditionBuilder = New ClsConditionBuilder
        Dim ls_Date As String
        Dim ls_query As String
        Try
            ' The day is formatted as yyyy-MM-dd so that it does not depend on regional date
            ' settings when it is passed as a date condition.
            ls_Date = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
            ls_query = "SELECT seStatus_syscID FROM SubmitExpense"
            lo_SQL.BaseQuery = ls_query
            ' Both conditions are equality tests, so the query matches only the SubmitExpense row
            ' for this exact date and employee wl_EmpID.
            lo_SQL.Add("seDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
            lo_SQL.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            ls_query = lo_SQL.GetQuery
            ' GetSingleValue runs twice: once to test for DBNull and once for the value. A DBNull
            ' result becomes 0, which reaches the Else branch below and hides the label.
            wl_ExpStsID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_query)), 0, clsDataStore.Access.GetSingleValue(ls_query))
            ' Only status IDs 4, 6 and 5 produce text (Submitted, Approved, Rejected). Any other
            ' value, including 0, hides the label, so a stale status from an earlier day is not
            ' left on screen.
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
    ''' Columns are addressed by position, so each grid must already have its columns bound before
    ''' this runs. A missing index throws, the catch shows the message, and the remaining grids are
    ''' left unstyled.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            grdProjectSummary.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdTaskSummary.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdLink.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdExpense.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdAttachment.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdFTP.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdProjectSummary
                ' Column 0 of each summary table from wp_ProSummary is the numeric ID (ProjectID
                ' or TaskID). It is kept in the grid for lookups but hidden from the user.
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Project Name"
                .Columns(1).Width = 150
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).HeaderText = "Hours Worked"
                .Columns(2).Width = 150
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
            With grdTaskSummary
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Task Name"
                .Columns(1).Width = 150
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).HeaderText = "Hours Worked"
                .Columns(2).Width = 150
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

            With grdLink
                ' The first two columns of the link, attachment and FTP grids are hidden. The
                ' attachment grid still exposes atmID and atmFileName by name, which
                ' grdAttachment_CellClick and wp_ViewAttFile read.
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
            With grdAttachment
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
                .Columns(3).Width = 120
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

            With grdFTP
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
    ''' Creates new, empty project and task summary tables and binds them to their grids. Rows added
    ''' to odt_ProSummary or odt_TaskSummary later appear in the grids through data binding.
    ''' </summary>
    Private Sub wp_ProSummary()
        Try
            odt_ProSummary = New DataTable
            With odt_ProSummary.Columns
                ' The ID columns are typed Double, and the hours column TmdNoOfHours is Double in
                ' both tables.
                .Add("ProjectID", GetType(Double))
                .Add("ProjectName", GetType(String))
                .Add("TmdNoOfHours", GetType(Double))
            End With
            grdProjectSummary.DataSource = Me.odt_ProSummary

            odt_TaskSummary = New DataTable
            With odt_TaskSummary.Columns
                .Add("TaskID", GetType(Double))
                .Add("TaskName", GetType(String))
                .Add("TmdNoOfHours", GetType(Double))
            End With
            grdTaskSummary.DataSource = Me.odt_TaskSummary
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Passes the module number 35 and wb_Export to modLogin.gp_CheckModuleRights. Both branches of
    ''' the test that follows are empty, so the call itself is the only effect here.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            modLogin.gp_CheckModuleRights(35, Me.wb_Export)
            If Not wb_Export Then
            Else
                If wb_Export Then
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Resets the calendar look of wl_Count consecutive days, starting on the first of month
    ''' wi_Month in year wl_Year, to black text with default boldness.
    ''' </summary>
    Private Sub wp_MkBlacktoDate()
        Dim FromDate As Date
        Dim dr As DataRow
        Dim dt As New DataTable
        Dim ld_StartDate As Date
        Dim i As Integer
        Try
            ' The date is built from a "1/month/year" string, so CDate parses it by the current
            ' culture's day and month order. For example, wi_Month 4 and wl_Year 2024 give the
            ' text "1/4/2024".
            FromDate = CDate(1 & "/" & wi_Month & "/" & wl_Year)

            ' Assigning the formatted string back to a Date variable converts it to a date again,
            ' so FromDate still holds a date value, not text.
            FromDate = Format(FromDate, "dd-MM-yyyy")

            ld_StartDate = CDate(FromDate)

            With dt
                .Columns.Add().ColumnName = "Date"
                .Columns("Date").DataType = GetType(Date)
                ' Day offsets 0 to wl_Count-1 are added to the start date. With wl_Count = 30 and
                ' a start on the 1st, rows cover the 1st through the 30th. If wl_Count is 0 or
                ' less, no rows are added and nothing is restyled.
                For i = 0 To wl_Count - 1
                    dr = .NewRow
                    dr("Date") = ld_StartDate.AddDays(i)
                    .Rows.Add(dr)
                Next
                For Each r As DataRow In .Rows
                    ' GetDayLook is called with True, which creates the day's look if it does not
                    ' exist yet, so each listed day gets an explicit black foreground.
                    UltraCalendarLook1.GetDayLook(r("Date"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(r("Date"), True).Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.Default
                Next
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_IsFTPEnabled()
        Try
            ' Copies the shared FTPEnable setting into the form field wb_FTP_Enable, so the rest
            ' of the form reads a local copy.
            wb_FTP_Enable = FTPEnable
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    'Get OT Reason
    Private Sub wp_GetOTReason()
        Dim ls_sql As String
        Dim ls_ResonName As String

        Try
            ' The LEFT JOIN returns the reason name from UsrChild through ortReason_usrcID. If no
            ' child row matches, usrcName is NULL, and the label is then hidden.
            ls_sql = "SELECT usrchild.usrcName FROM OTReasonTimesheet LEFT JOIN UsrChild ON  OTReasonTimesheet.ortReason_usrcID = UsrChild.usrcID WHERE tmID = " & wl_TmID
            ' A DBNull result becomes an empty string, which selects the branch that hides the
            ' label.
            ls_ResonName = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_sql)), "", clsDataStore.Access.GetSingleValue(ls_sql))
            If ls_ResonName <> "" Then
                lblOvertimeReason.Visible = True
                lblOvertimeReason.Text = "OT Reason : " & ls_ResonName
            Else
                lblOvertimeReason.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_GetBaseHours()
        Dim ls_EmpBsHr As String
        Try
            ls_EmpBsHr = "SELECT empbasehrs FROM Employee WHERE empID = " & wl_EmpID
            ' Stores the employee's base hours in wd_BaseHrs. A NULL empbasehrs becomes 0.
            wd_BaseHrs = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_EmpBsHr)), 0, clsDataStore.Access.GetSingleValue(ls_EmpBsHr))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_EmpBsHr = Nothing
        End Try
    End Sub
    Private Sub btnPrev_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseHover
        Try
            ' The hover and leave handlers for the four navigation buttons swap between an image
            ' ending in Fill while the pointer is over the button and the plain image after it
            ' leaves.
            btnPrev.BackgroundImage = My.Resources.left2022w16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnPrev_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseLeave
        Try
            btnPrev.BackgroundImage = My.Resources.left2022w16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnNext_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseHover
        Try
            btnNext.BackgroundImage = My.Resources.Right2022w16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Try
            btnNext.BackgroundImage = My.Resources.Right2022w16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnPreMonth_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreMonth.MouseHover
        Try
            btnPreMonth.BackgroundImage = My.Resources.left2022b16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnPreMonth_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreMonth.MouseLeave
        Try
            btnPreMonth.BackgroundImage = My.Resources.left2022b16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnNxtMnth_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtMnth.MouseHover
        Try
            btnNxtMnth.BackgroundImage = My.Resources.right2022b16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnNxtMnth_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtMnth.MouseLeave
        Try
            btnNxtMnth.BackgroundImage = My.Resources.right2022b16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub tsmiViewDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiViewDetails.Click
        Dim lo_TimeDetails As New frmTimeDetails
        Try
            ' Only the first selected appointment counts; Exit For stops after it. If nothing is
            ' selected, wl_StaticID keeps the value it already had, for example from udvDay_Click.
            For Each OAppointment In udvDay.CalendarInfo.SelectedAppointments.All
                Me.wl_StaticID = OAppointment.DataKey
                Exit For
            Next
            ' The dialog receives the day table, both calendar views and wl_TmdID by reference to
            ' form state. It works on the same odt_DayTable that udvDay_Click searches, and it
            ' opens modally, so this handler waits until it closes.
            With lo_TimeDetails
                .StaticID = Me.wl_StaticID
                .odt_TimeDetails = odt_DayTable
                .o_Dayview = udvDay
                .o_MonthView = umvmMonth
                .wl_EmployeeID = wl_EmpID
                .TmDetailID = Me.wl_TmdID
                .OTHrs = wd_OThrs
                .RreadOnly = False
                .ShowDialog()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' Disposing in Finally frees the dialog even when setting a property or ShowDialog
            ' throws.
            lo_TimeDetails.Dispose()
        End Try
    End Sub
    Private Sub udvDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles udvDay.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Resetting to 0 first means a click with no selected appointment leaves wl_StaticID
            ' at 0, which disables the View Details menu item below.
            wl_StaticID = 0
            For Each OAppointment In udvDay.CalendarInfo.SelectedAppointments.All
                Me.wl_StaticID = OAppointment.DataKey
                Exit For
            Next


            If wl_StaticID = 0 Then
                tsmiViewDetails.Enabled = False
            Else
                tsmiViewDetails.Enabled = True
            End If


            ' An empty day table only shows a notice. Execution continues, and the lookup below
            ' then finds no row and exits.
            If Me.odt_DayTable.Rows.Count = 0 Then
                MsgBox("Their is no Task!!!", MsgBoxStyle.Information, "TimeTracker")
            Else
            End If
            ' Rows.Find searches by the table's primary key and returns Nothing when no row
            ' matches. IndexOf(Nothing) then gives -1, and the Exit Try leaves wl_TmdID unchanged.
            Dim o_Row As DataRow = Me.odt_DayTable.Rows.Find(wl_StaticID)
            Dim lo_Linket As Long = odt_DayTable.Rows.IndexOf(o_Row)
            If lo_Linket = -1 Then Exit Try
            wl_TmdID = Me.odt_DayTable.Rows(lo_Linket)("tmdID")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' This line sits after End Try, so the cursor is restored after success, after the early
        ' Exit Try, and after a caught exception.
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Opening an attachment needs both a non-empty grid and a positive wl_AttID, which only
    ''' grdAttachment_CellClick sets. Without a prior cell click, the error provider asks the user
    ''' to select an attachment. With an empty grid, nothing happens.
    ''' </summary>
    Private Sub btnViewAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewAtt.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdAttachment.RowCount > 0 Then
                If wl_AttID > 0 Then
                    ' The error text is cleared before viewing so a warning from an earlier
                    ' attempt disappears once a valid selection is made.
                    eptimesheet.SetError(grdAttachment, "")
                    wp_ViewAttFile()
                Else
                    eptimesheet.SetError(grdAttachment, "Please select the attachment to view")
                End If
            Else
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Copies the attachment of the grid's current row from the DMS share to a local temp folder
    ''' and opens it with its associated program. It uses CurrentRow rather than wl_AttID to choose
    ''' the file.
    ''' </summary>
    Private Sub wp_ViewAttFile()
        Dim ls_File As String
        Dim ls_DMSPath As String

        Try
            If grdAttachment.RowCount = 0 Then
                MsgBox("Please select file to view", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            ls_DMSPath = DMSPath
            ' If the configured DMSPath directory cannot be reached, the method stops with a
            ' notice before building any path.
            If Not IO.Directory.Exists(ls_DMSPath) Then
                MsgBox("Please select DMS Path, contact your system administrator", MsgBoxStyle.Information, "TimeTracker")
                Exit Sub
            End If
            ' When wl_TmID is 0 or less, no source path exists, so the method does nothing and
            ' shows no message.
            If wl_TmID > 0 Then
                ls_File = ls_DMSPath & "\TimeTracker_DMS\Timesheet\" & wl_TmID & "\" & grdAttachment.CurrentRow.Cells("atmFileName").Value
                If Not IO.Directory.Exists("C:\Temp\TimeTracker_DMS") Then
                    IO.Directory.CreateDirectory("C:\Temp\TimeTracker_DMS")
                End If
                ' A file of the same name already in C:\Temp\TimeTracker_DMS is replaced by a
                ' fresh copy of the requested attachment before it is opened.
                If IO.File.Exists("C:\Temp\TimeTracker_DMS\" & grdAttachment.CurrentRow.Cells("atmFileName").Value) Then
                    System.IO.File.Copy(ls_File, "C:\Temp\TimeTracker_DMS\" & grdAttachment.CurrentRow.Cells("atmFileName").Value, True)
                    ' Process.Start on a file path opens it with the program Windows associates
                    ' with its extension. A missing source file or a locked target makes the Copy
                    ' throw first, so nothing is opened.
                    Process.Start("C:\Temp\TimeTracker_DMS\" & grdAttachment.CurrentRow.Cells("atmFileName").Value)
                Else
                    System.IO.File.Copy(ls_File, "C:\Temp\TimeTracker_DMS\" & grdAttachment.CurrentRow.Cells("atmFileName").Value)
                    Process.Start("C:\Temp\TimeTracker_DMS\" & grdAttachment.CurrentRow.Cells("atmFileName").Value)

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub grdAttachment_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAttachment.CellClick
        Try
            If grdAttachment.RowCount > 0 Then
                ' The ID is read from CurrentRow, which the DataGridView has already moved to the
                ' clicked row, and is kept in wl_AttID for btnViewAtt_Click.
                wl_AttID = grdAttachment("atmID", grdAttachment.CurrentRow.Index).Value
            Else
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The link viewer runs only when grdLink has rows. Otherwise the click just toggles
            ' the wait cursor.
            If grdLink.Rows.Count > 0 Then
                wp_ViewLinkFile()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class

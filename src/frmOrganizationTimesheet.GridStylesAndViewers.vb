' Builds the project and task hour summaries, styles the form's six grids, applies add/modify
' rights, reads overtime reason and base hours, and opens detail views from the calendar and
' attachment grid. wp_ProSummary must run before either fill method, because it creates and binds
' the summary tables that wp_FillGridProSummary and wp_FillGridTaskSummary clear and refill from
' odt_DayTable. Binding fires the shared DataBindingComplete handler, which restyles every grid by
' fixed column position. udvDay_Click stores the selected appointment's key in wl_StaticID and its
' tmdID in wl_TmdID, and tsmiViewDetails_Click passes both to the details dialog. Errors are not
' passed on: each method shows them in a "TimeTracker" message box.
Partial Public Class frmOrganizationTimesheet
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Under Mono a grid makes its columns anew at each binding (a grid in a closed group is bound
    ''' again when the group opens), so the grids get their column styles again once all are bound.
    ''' </summary>
    Private Sub grdProjectSummary_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdProjectSummary.DataBindingComplete, grdTaskSummary.DataBindingComplete, grdLink.DataBindingComplete, grdAttachment.DataBindingComplete, grdFTP.DataBindingComplete, grdExpense.DataBindingComplete
        ' One handler serves all six grids, so any grid finishing a bind restyles all of them.
        ' Styling waits until the expense grid has a data source, because wp_AddTableStyles
        ' indexes that grid's columns directly.
        If grdExpense.DataSource IsNot Nothing Then wp_AddTableStyles()
    End Sub

    ''' <summary>
    ''' Columns are addressed by position, so each grid's source must keep its column order (for
    ''' example, hidden ID at 0, name at 1, hours at 2 in the summary grids). If a grid has too few
    ''' columns, the index throws and the message box appears. Grids later in the sequence are then
    ''' left unstyled.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            ' New Font objects are created for every header on each call. That happens every time
            ' the handler above runs.
            grdProjectSummary.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdTaskSummary.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdLink.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdExpense.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdAttachment.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdFTP.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdProjectSummary
                ' The numeric ID stays in the table for lookups but is hidden from the user.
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

            With grdLink
                ' The first two columns of the link, attachment and FTP grids are hidden. Only the
                ' descriptive columns from index 2 onward are shown.
                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "File Path"
                .Columns(2).Width = 120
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
                .Columns(3).Width = 100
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
                .Columns(3).Width = 100
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Creates the two summary tables with ID, name and TmdNoOfHours columns and binds them. The
    ''' fill methods assume these tables already exist, and the column order here is what
    ''' wp_AddTableStyles formats.
    ''' </summary>
    Private Sub wp_ProSummary()
        Try
            Dim odc_Sequence As DataColumnCollection
            odt_ProSummary = New DataTable
            odc_Sequence = odt_ProSummary.Columns

            odc_Sequence.Add("ProjectID", GetType(Double))
            odc_Sequence.Add("ProjectName", GetType(String))
            odc_Sequence.Add("TmdNoOfHours", GetType(Double))
            grdProjectSummary.DataSource = odt_ProSummary

            odt_TaskSummary = New DataTable
            odc_Sequence = odt_TaskSummary.Columns

            odc_Sequence.Add("TaskID", GetType(Double))
            odc_Sequence.Add("TaskName", GetType(String))
            odc_Sequence.Add("TmdNoOfHours", GetType(Double))
            grdTaskSummary.DataSource = odt_TaskSummary

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the project summary from odt_DayTable, one row per project, totalling the hours of
    ''' non-deleted entries. A project is processed only when its ID differs from the previous
    ''' processed row, so repeats that are not adjacent are summed again. Example: projects 5,5,7,5
    ''' are processed at rows 0, 2 and 3. At row 3 the existing project-5 row is deleted and
    ''' re-added with the same total, which keeps the summary free of duplicates.
    ''' </summary>
    Private Sub wp_FillGridProSummary()
        Dim oRowDetail() As DataRow = Nothing
        Dim oRowSummary() As DataRow = Nothing
        Dim odr_TaskSummary As DataRow
        Dim ld_ProjectID As Double = 0
        Dim I As Integer

        Try
            ' Clearing first means the summary reflects only the current day table. Stale rows
            ' from a previous fill are removed.
            odt_ProSummary.Clear()
            For I = 0 To odt_DayTable.Rows.Count - 1
                ' The comparison is made on the text of IsDeleted, so both a Boolean False and the
                ' string "false" count as not deleted. ld_ProjectID starts at 0, so a leading row
                ' with project 0 is skipped here.
                If odt_DayTable.Rows(I)("ProjectID") <> ld_ProjectID AndAlso odt_DayTable.Rows(I)("IsDeleted").ToString.Trim.ToUpper = "FALSE" Then
                    ld_ProjectID = odt_DayTable.Rows(I)("ProjectID")
                    oRowDetail = odt_DayTable.Select("ProjectID = " & ld_ProjectID & " AND IsDeleted = 'FALSE'")
                    oRowSummary = odt_ProSummary.Select("ProjectID = " & ld_ProjectID)
                    If oRowDetail.Length > 0 Then
                        If oRowSummary.Length > 0 Then
                            For Count As Integer = 0 To oRowSummary.Length - 1
                                ' AcceptChanges after the deletes is what actually removes them.
                                ' Without it the deleted rows would stay in the table in the
                                ' Deleted state.
                                oRowSummary(Count).Delete()
                            Next
                            odt_ProSummary.AcceptChanges()
                        End If
                        odr_TaskSummary = odt_ProSummary.NewRow
                        odr_TaskSummary("ProjectID") = oRowDetail(0)("ProjectID")
                        odr_TaskSummary("ProjectName") = oRowDetail(0)("ProjectName")
                        ' The total covers every non-deleted day row of this project, not just
                        ' adjacent ones. If all matching hours are null, the sum is DBNull and the
                        ' CDbl below throws into the Catch.
                        odr_TaskSummary("TmdNoOfHours") = odt_DayTable.Compute("SUM(TmdNoOfHours)", "ProjectID = " & oRowDetail(0)("ProjectID") & " AND IsDeleted = 'FALSE'")
                        ' Rounded to two places, for example 1.333 + 2.5 = 3.833 becomes 3.83.
                        odr_TaskSummary("TmdNoOfHours") = Math.Round(CDbl(odr_TaskSummary("TmdNoOfHours")), 2)

                        ' Rows for project 0 are built but never added. This covers a project-0
                        ' row reached after another project has been processed.
                        If odr_TaskSummary("ProjectID") <> 0 Then
                            odt_ProSummary.Rows.Add(odr_TaskSummary)
                        End If
                        odr_TaskSummary = Nothing
                        odt_ProSummary.AcceptChanges()
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            oRowDetail = Nothing
            oRowSummary = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as wp_FillGridProSummary, but groups by TaskID and writes into
    ''' odt_TaskSummary. The same adjacent-ID shortcut, delete-and-replace step and two-place
    ''' rounding apply.
    ''' </summary>
    Private Sub wp_FillGridTaskSummary()
        Dim oRowDetail() As DataRow = Nothing
        Dim oRowSummary() As DataRow = Nothing
        Dim odr_TaskSummary As DataRow
        Dim ld_TaskID As Double = 0
        Dim I As Integer

        Try
            odt_TaskSummary.Clear()
            For I = 0 To odt_DayTable.Rows.Count - 1
                If odt_DayTable.Rows(I)("TaskID") <> ld_TaskID AndAlso odt_DayTable.Rows(I)("IsDeleted").ToString.Trim.ToUpper = "FALSE" Then
                    ld_TaskID = odt_DayTable.Rows(I)("TaskID")
                    oRowDetail = odt_DayTable.Select("TaskID = " & ld_TaskID & " AND IsDeleted='FALSE'")
                    oRowSummary = odt_TaskSummary.Select("TaskID = " & ld_TaskID)
                    If oRowDetail.Length > 0 Then
                        If oRowSummary.Length > 0 Then
                            For Count As Integer = 0 To oRowSummary.Length - 1
                                oRowSummary(Count).Delete()
                            Next
                            odt_TaskSummary.AcceptChanges()
                        End If
                        odr_TaskSummary = odt_TaskSummary.NewRow
                        odr_TaskSummary("TaskID") = oRowDetail(0)("TaskID")
                        odr_TaskSummary("TaskName") = oRowDetail(0)("TaskName")
                        odr_TaskSummary("TmdNoOfHours") = odt_DayTable.Compute("SUM(TmdNoOfHours)", "TaskID = " & oRowDetail(0)("TaskID") & " AND IsDeleted = 'FALSE'")
                        odr_TaskSummary("TmdNoOfHours") = Math.Round(CDbl(odr_TaskSummary("TmdNoOfHours")), 2)

                        ' Task 0 never gets a summary row, matching how project 0 is handled.
                        If odr_TaskSummary("TaskID") <> 0 Then
                            odt_TaskSummary.Rows.Add(odr_TaskSummary)
                        End If
                        odr_TaskSummary = Nothing
                        odt_TaskSummary.AcceptChanges()
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            oRowDetail = Nothing
            oRowSummary = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' this method checks the rights on form load
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try

            ' This reads as (gl_ProfileID = -1) = False. Rights are therefore looked up and
            ' applied only when the profile ID is not -1; otherwise the toolbar is left as it is.
            If ObjectForm.gl_ProfileID = -1 = False Then
                ' Module 18 is checked here. The wb_Add and wb_Modify values read just after this
                ' call drive the toolbar state.
                gp_CheckModuleRights(18, wb_Add, wb_Modify)

                ' Toolbar items 0 and 2 follow the add right: both are disabled without it and
                ' enabled with it.
                If wb_Add = False Then
                    tsOrgTimesheet.Items(0).Enabled = False
                    tsOrgTimesheet.Items(2).Enabled = False
                ElseIf wb_Add = True Then
                    tsOrgTimesheet.Items(0).Enabled = True
                    tsOrgTimesheet.Items(2).Enabled = True
                End If

                ' Item 2 is set again only when both rights agree. With mixed rights, it keeps the
                ' state the add check gave it.
                If wb_Modify = False And wb_Add = False Then
                    tsOrgTimesheet.Items(2).Enabled = False
                ElseIf wb_Modify = True And wb_Add = True Then
                    tsOrgTimesheet.Items(2).Enabled = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Checks the flag fot the FTP option.
    ''' </summary>
    Private Sub wp_IsFTPEnabled()
        Try
            ' The FTP flag is copied into wb_FTP_Enable for the form's own checks.
            wb_FTP_Enable = FTPEnable
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' This Method is used to get the reason stated if the end user is putting overtime, this reason is entered in the overtime reason screen
    ''' </summary>
    Private Sub wp_GetOTReason()
        Dim ls_Reason As String
        Dim ls_TmReason As String
        Try

            ' Looks up the reason name linked to the current timesheet wl_TmID through the reason
            ' table's user child ID.
            ls_TmReason = "SELECT usrchild.usrcName FROM OTReasonTimesheet LEFT JOIN UsrChild ON  OTReasonTimesheet.ortReason_usrcID = UsrChild.usrcID WHERE tmID = " & wl_TmID
            ' IIf is an ordinary function that evaluates both arguments, so the query runs twice.
            ' A DBNull result becomes an empty string.
            ls_Reason = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_TmReason)), "", clsDataStore.Access.GetSingleValue(ls_TmReason))
            ' A missing row yields Nothing, which VB compares as equal to "". The label is hidden
            ' both in that case and when the reason is empty.
            If ls_Reason <> "" Then
                lblOvertimeReason.Visible = True
                lblOvertimeReason.Text = "OT Reason : " & ls_Reason
            Else
                lblOvertimeReason.Visible = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_GetBaseHours()
        Dim ls_SQL As String

        Try
            ' The employee's base hours come from wl_EmpID. A DBNull value sets wd_BaseHrs to 0.
            ls_SQL = "SELECT empbasehrs FROM Employee WHERE empID = " & wl_EmpID
            wd_BaseHrs = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_SQL)), 0, clsDataStore.Access.GetSingleValue(ls_SQL))


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing


        End Try
    End Sub

#Region "Change Image"

    ''' <summary>
    ''' Each arrow button swaps to its filled image while hovered and back to the plain image on
    ''' leave.
    ''' </summary>
    Private Sub btnPrev_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseHover
        Try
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


#End Region
    Private Sub tsmiViewDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiViewDetails.Click
        Dim ofrmTimeDetails As New frmTimeDetails
        Try
            ' Only the first selected appointment is used. Its DataKey is taken as the static ID.
            For Each OAppointment In Me.udvDay.CalendarInfo.SelectedAppointments.All
                ' Unlike udvDay_Click, wl_StaticID is not reset here, so with nothing selected the
                ' previously stored ID is passed on.
                wl_StaticID = CType(OAppointment.DataKey, Long)
                Exit For
            Next OAppointment
            With ofrmTimeDetails
                .StaticID = wl_StaticID
                ' The dialog is given the day table, both calendar views, the employee, the detail
                ' ID and the overtime hours. It opens in editable mode.
                .odt_TimeDetails = odt_DayTable
                .o_Dayview = udvDay
                .o_MonthView = umvmMonth
                .wl_EmployeeID = wl_EmpID
                .TmDetailID = wl_TmdID
                .OTHrs = wd_OThrs
                .RreadOnly = False
                .ShowDialog()
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' Disposing in Finally releases the modal dialog even if setting it up or showing it
            ' fails.
            ofrmTimeDetails.Dispose()
        End Try

    End Sub

    Private Sub udvDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles udvDay.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ll_RowNo As Long
        Dim odr_Row As DataRow

        Try
            ' Resetting to 0 first lets "no appointment selected" be detected below. Nothing
            ' selected leaves View Details disabled.
            wl_StaticID = 0
            For Each OAppointment In Me.udvDay.CalendarInfo.SelectedAppointments.All
                wl_StaticID = CType(OAppointment.DataKey, Long)
                Exit For
            Next OAppointment
            If wl_StaticID = 0 Then
                tsmiViewDetails.Enabled = False
            Else
                tsmiViewDetails.Enabled = True
            End If

            ' Rows.Find needs a primary key on odt_DayTable. When no row matches, Find returns
            ' Nothing, IndexOf gives -1, and wl_TmdID keeps its previous value.
            odr_Row = odt_DayTable.Rows.Find(wl_StaticID)
            ll_RowNo = odt_DayTable.Rows.IndexOf(odr_Row)
            If ll_RowNo <> -1 Then
                wl_TmdID = odt_DayTable.Rows(ll_RowNo)("tmdID")
            End If
            ' With an empty day table, any click on the day view shows this notice.
            If odt_DayTable.Rows.Count = 0 Then
                MsgBox("Their is no Task!", MsgBoxStyle.Information, "TimeTracker")
            Else

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' The cursor is restored after the Try, so it returns to the arrow even when an error was
        ' reported.
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub btnViewAtt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewAtt.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Nothing happens when the grid is empty. With rows present, wl_AttID must be positive
            ' before the file is opened.
            If grdAttachment.RowCount > 0 Then
                If wl_AttID > 0 Then
                    eptimesheet.SetError(grdAttachment, "")
                    wp_ViewAttFile()
                Else
                    ' A missing selection is flagged with the error provider icon on the grid
                    ' rather than a message box. The icon is cleared above once a valid attachment
                    ' is chosen.
                    eptimesheet.SetError(grdAttachment, "Please select the attachment to view")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class

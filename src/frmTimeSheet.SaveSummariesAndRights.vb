' Validates, saves and summarises a time sheet's entries, and turns its buttons and menu items on
' or off according to user rights. Time slots in odt_Temp are checked for overlap, and wp_Save
' chooses between adding and editing by whether wl_TmID is zero. wp_ProSummary must run before
' wp_AddTableStyles and the two fill methods. It creates the project and task summary tables that
' the fill methods write to, and binds them to the grids whose columns the styling addresses by
' position. The fill methods rebuild those tables from the non-deleted rows of odt_DayTable, and
' the rights checks share the wb_Add, wb_Modify and wb_Delete flags.
Imports TimeTracker.Transactions

Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Variable Declaration"
    'Boolean Variable are Used to Set Rights To User Acoording User's rights

#End Region

#Region "Controls"
#End Region

#Region "wf_CheckDuplicateTime()"
    ''' <summary>
    ''' Returns True as soon as one non-deleted slot in odt_Temp collides with another, after
    ''' telling the user which two collide. It returns False when none collide or when an error is
    ''' shown. A row is flagged if its start falls inside another row's FromTime to ToTime range
    ''' (end excluded), or if both its ends equal another's. Example: with 09:00-10:00 and
    ''' 09:30-11:00, checking the second row gives 09:30 &gt;= 09:00 and 09:30 &lt; 10:00, so it
    ''' overlaps. Checking the first gives 09:00 &gt;= 09:30, which fails, so only the later slot
    ''' trips the check.
    ''' </summary>
    Private Function wf_CheckDuplicateTime() As Boolean
        Dim ldr_Temp() As DataRow = odt_Temp.Select("IsDeleted=False")
        Dim ldt_DVDayTbl As New DataView(odt_Temp)
        Dim ldr_Edit As DataRow
        Try
            For Each ldr_Edit In ldr_Temp
                ' The filter compares against time text formatted from this row. The TshStaticID
                ' term excludes the row itself, so a slot never matches its own times, and
                ' IsDeleted=False keeps removed slots out of the view.
                ldt_DVDayTbl.RowFilter = " (('" & FormatDateTime(ldr_Edit("FromTime"), DateFormat.ShortTime) & "' >= FromTime AND '" & FormatDateTime(ldr_Edit("FromTIme"), DateFormat.ShortTime) & "' < ToTime) " & " OR " & "('" & FormatDateTime(ldr_Edit("FromTime"), DateFormat.ShortTime) & "' = FromTime AND '" & FormatDateTime(ldr_Edit("ToTime"), DateFormat.ShortTime) & "' = ToTime)) AND " & ldr_Edit("TshStaticID") & " <> TshStaticID and IsDeleted=False"

                If ldt_DVDayTbl.Count > 0 Then
                    ' Only the first matching row of the view is reported, and the function
                    ' returns here, so further overlaps surface on the next check.
                    MsgBox("Time " & Format(ldr_Edit("FromTime"), "hh:mm") & "-" & Format(ldr_Edit("ToTime"), "hh:mm") & " Overlaps With " & Format(ldt_DVDayTbl(0).Item("FromTime"), "hh:mm") & "-" & Format(ldt_DVDayTbl(0).Item("ToTime"), "hh:mm") & vbNewLine & "Please delete anyone time slot and " & vbNewLine & "Try again!", MsgBoxStyle.Critical, "TimeTracker")
                    Return True

                End If
            Next
        Catch ex As Exception
            ' An error ends the check with the Boolean default False, so the caller sees no
            ' overlap.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ldr_Temp = Nothing
            ldr_Edit = Nothing
            ldt_DVDayTbl = Nothing
        End Try
    End Function
#End Region

#Region "Save Data - wp_Save()"
    Private Sub wp_Save()
        Try
            ' Zero routes to wp_Add and any other value to wp_Edit. Errors from either are shown
            ' in a message box and not passed on to the caller.
            If wl_TmID = 0 Then
                wp_Add()
            Else
                wp_Edit()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Set Table Structure - wp_ProSummary()"
    ''' <summary>
    ''' Replaces both summary tables with new empty ones on each call, dropping any earlier rows.
    ''' Columns are added in ID, name, hours order because wp_AddTableStyles hides column 0 and
    ''' labels columns 1 and 2 by position, while the fill methods write to these columns by name.
    ''' </summary>
    Private Sub wp_ProSummary()
        Dim ldtc_Summary As DataColumnCollection
        Try
            'Fill Project Summary Table
            odt_ProSummary = New DataTable
            ldtc_Summary = odt_ProSummary.Columns
            ldtc_Summary.Add("ProjectID", GetType(System.Double))
            ldtc_Summary.Add("ProjectName", GetType(System.String))
            ldtc_Summary.Add("TmdNoOfHours", GetType(System.Double))
            ldtc_Summary = Nothing

            ' Binding the table here lets the grid show rows that wp_FillGridProSummary adds later
            ' without rebinding.
            grdProjectSummary.DataSource = odt_ProSummary

            'Task Summary
            odt_TaskSummary = New DataTable
            ldtc_Summary = odt_TaskSummary.Columns
            ldtc_Summary.Add("TaskID", GetType(System.Double))
            ldtc_Summary.Add("TaskName", GetType(System.String))
            ldtc_Summary.Add("TmdNoOfHours", GetType(System.Double))
            ldtc_Summary = Nothing

            grdTaskSummary.DataSource = odt_TaskSummary

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Set Table Strucure"
    'Header Text
    'Columns Width
    Private Sub wp_AddTableStyles()

        ' All styling sits in one Try. If any grid has fewer columns than an index used below, the
        ' exception stops the remaining grids from being styled and only a message is shown.
        Try
            grdProjectSummary.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdTaskSummary.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdLink.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdExpense.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdAttachment.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdFTP.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdProjectSummary
                ' Column 0 is the ProjectID column created in wp_ProSummary; it is hidden, not
                ' removed.
                .Columns(0).Visible = False

                .Columns(1).HeaderText = "Project Name"
                .Columns(1).Width = 180
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).HeaderText = "Hours Worked"
                .Columns(2).Width = 180
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

            With grdTaskSummary
                .Columns(0).Visible = False

                .Columns(1).HeaderText = "Task Name"
                .Columns(1).Width = 180
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).HeaderText = "Hours Worked"
                .Columns(2).Width = 180
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

            With grdLink
                ' grdLink, grdAttachment and grdFTP each hide their first two columns, so these
                ' indexes depend on the column order of whatever table is bound to them.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).HeaderText = "File Path"
                .Columns(2).Width = 150
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).HeaderText = "File Name"
                .Columns(3).Width = 120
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
                .Columns(2).Width = 180
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).HeaderText = "Notes"
                .Columns(3).Width = 180
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

            With grdExpense
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Expense Type"
                .Columns(1).Width = 180
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).HeaderText = "Amount"
                .Columns(2).Width = 120
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).HeaderText = "Description"
                .Columns(3).Width = 90
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

            With grdFTP
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).HeaderText = "File Name"
                .Columns(2).Width = 180
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).HeaderText = "Notes"
                .Columns(3).Width = 180
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#End Region

#Region "Fill project summary grid - wp_FillGridProSummary"
    ''' <summary>
    ''' Rebuilds odt_ProSummary as one row per project in odt_DayTable, summing TmdNoOfHours over
    ''' that project's non-deleted rows. Each live day row triggers a recompute: any existing
    ''' summary row for its project is deleted and a fresh one appended. Repeats therefore give the
    ''' same total but move the project to the end. Example: project 5 rows of 2.5 and 1.25 plus a
    ''' project 7 row of 3 give 5 → 3.75 and 7 → 3.
    ''' </summary>
    Private Sub wp_FillGridProSummary()
        Dim lr_Total As DataRow()
        Dim lr_Row As DataRow()
        Dim ll_ID As Double = 0
        Dim ll_Ts As Integer
        Try
            'Calculate project summary hours 
            odt_ProSummary.Clear()

            For index = 0 To odt_DayTable.Rows.Count - 1

                ' IsDeleted is compared as trimmed upper-case text, so a Boolean False and the
                ' string "false" both count as live rows.
                If odt_DayTable.Rows(index)("IsDeleted").ToString.Trim.ToUpper = "FALSE" Then
                    ll_ID = odt_DayTable.Rows(index)("ProjectID")

                    ' The first matching row supplies the ID and name copied into the summary.
                    lr_Total = odt_DayTable.Select("ProjectID = " & ll_ID & " AND IsDeleted = 'FALSE'")
                    lr_Row = odt_ProSummary.Select("ProjectID = " & ll_ID)
                    If lr_Total.Length > 0 Then

                        If lr_Row.Length > 0 Then
                            For ll_Ts = 0 To lr_Row.Length - 1
                                lr_Row(ll_Ts).Delete()
                            Next
                            ' AcceptChanges commits the deletes, so the old summary row leaves the
                            ' table before its replacement is added.
                            odt_ProSummary.AcceptChanges()
                        End If

                        Dim lr_ProRow As DataRow = odt_ProSummary.NewRow
                        lr_ProRow("ProjectID") = lr_Total(0)("ProjectID")
                        lr_ProRow("ProjectName") = lr_Total(0)("ProjectName")
                        lr_ProRow("TmdNoOfHours") = odt_DayTable.Compute("SUM(TmdNoOfHours)", "ProjectID = " & lr_Total(0).Item("ProjectID") & " AND IsDeleted = 'FALSE'")

                        ' Rounds the summed hours to two decimals, e.g. 3.756 becomes 3.76.
                        lr_ProRow("TmdNoOfHours") = Math.Round(CDbl(lr_ProRow("TmdNoOfHours")), 2)
                        odt_ProSummary.Rows.Add(lr_ProRow)
                        lr_ProRow = Nothing
                        odt_ProSummary.AcceptChanges()

                    End If

                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            lr_Total = Nothing
            lr_Row = Nothing

        End Try
    End Sub
#End Region

#Region "Calculation of Task Summary"
    ''' <summary>
    ''' Does the same rebuild as the project summary, keyed on TaskID, with one skip. ll_TskID
    ''' remembers the last task processed, so consecutive rows of one task are handled once. Because
    ''' it starts at 0, leading rows with TaskID 0 are skipped. Non-consecutive repeats are
    ''' recomputed and replaced: for tasks 3, 3, 4, 3, the rows at positions 0, 2 and 3 are
    ''' processed.
    ''' </summary>
    Private Sub wp_FillGridTaskSummary()
        Dim lr_Total As DataRow()
        Dim lr_TSRow As DataRow()
        Dim ll_TskID As Double = 0
        Dim ll_Ts As Integer

        Try
            odt_TaskSummary.Clear()

            For index = 0 To odt_DayTable.Rows.Count - 1
                If odt_DayTable.Rows(index)("TaskID") <> ll_TskID AndAlso odt_DayTable.Rows(index)("IsDeleted").ToString.Trim.ToUpper = "FALSE" Then
                    ll_TskID = odt_DayTable.Rows(index)("TaskID")

                    lr_Total = odt_DayTable.Select("TaskID = " & ll_TskID & " AND IsDeleted='FALSE'")
                    lr_TSRow = odt_TaskSummary.Select("TaskID = " & ll_TskID)
                    If lr_Total.Length > 0 Then
                        If lr_TSRow.Length > 0 Then

                            For ll_Ts = 0 To lr_TSRow.Length - 1
                                lr_TSRow(ll_Ts).Delete()
                            Next

                            odt_TaskSummary.AcceptChanges()
                        End If



                        Dim lr_TskRow As DataRow = odt_TaskSummary.NewRow
                        lr_TskRow("TaskID") = lr_Total(0)("TaskID")
                        lr_TskRow("TaskName") = lr_Total(0)("TaskName")
                        lr_TskRow("TmdNoOfHours") = odt_DayTable.Compute("SUM(TmdNoOfHours)", "TaskID = " & lr_Total(0).Item("TaskID") & " AND IsDeleted = 'FALSE'")
                        lr_TskRow("TmdNoOfHours") = Math.Round(CDbl(lr_TskRow("TmdNoOfHours")), 2)

                        ' Rows with TaskID 0 can still reach this point after a nonzero task has
                        ' been processed. Their total is computed but never added, so the grid
                        ' lists only nonzero task IDs.
                        If lr_TskRow("TaskID") <> 0 Then
                            odt_TaskSummary.Rows.Add(lr_TskRow)
                        End If

                        lr_TskRow = Nothing
                        odt_TaskSummary.AcceptChanges()
                    End If

                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            lr_Total = Nothing
            lr_TSRow = Nothing

        End Try

    End Sub
#End Region

#Region "Check Rights OnLoad - wp_CheckRightsOnLoad()"
    ''' <summary>
    ''' Sets each add, edit and delete control from wb_Add, wb_Modify and wb_Delete as they stand
    ''' after gp_CheckModuleRights. The combined block runs last and takes effect over the earlier
    ''' ones. With neither add nor modify right, every add and edit control, llOtHrs included, is
    ''' off; with both, they are all on. In the mixed cases the single-right settings above stand.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            gp_CheckModuleRights(1, wb_Add, wb_Modify, wb_Delete)
            'set Rights to according user
            'Add------------------------------------------------------------------------------
            If wb_Add = False Then
                btnAdd.Enabled = False
                tsmAdd.Enabled = False
                btnAddLink.Enabled = False
                tsmiLinkAdd.Enabled = False
                btnAddAtt.Enabled = False
                tsmiAttachmentAdd.Enabled = False
                tsbAdd.Enabled = False
            ElseIf wb_Add = True Then
                btnAdd.Enabled = True
                tsmAdd.Enabled = True
                btnAddLink.Enabled = True
                tsmiLinkAdd.Enabled = True
                btnAddAtt.Enabled = True
                tsmiAttachmentAdd.Enabled = True
                tsbAdd.Enabled = True
            End If

            'EDIT---------------------------------------------------------------------------------
            If wb_Modify = False Then
                btnEdit.Enabled = False
                tsmEdit.Enabled = False
                tsbEdit.Enabled = False
                btnNotes.Enabled = False
            ElseIf wb_Modify = True Then
                btnEdit.Enabled = True
                tsmEdit.Enabled = True
                tsbEdit.Enabled = True
                ' llOtHrs is enabled in this branch, but the False branch above leaves it
                ' unchanged; only the combined block below or wp_CheckRightsOnClick turns it off.
                llOtHrs.Enabled = True
                btnNotes.Enabled = True
            End If

            'Delete-----------------------------------------------------------------------------------------
            If wb_Delete = False Then
                btnDelete.Enabled = False
                tsmDelete.Enabled = False

                btnDelAtt.Enabled = False
                tsmiAttachmentDelete.Enabled = False

                btnDeleteLink.Enabled = False
                tsmiLinkDelete.Enabled = False

                btnDeleteOTRsn.Enabled = False

                tsbDelete.Enabled = False
            ElseIf wb_Delete = True Then
                btnDelete.Enabled = True
                tsmDelete.Enabled = True

                btnDelAtt.Enabled = True
                tsmiAttachmentDelete.Enabled = True

                btnDeleteLink.Enabled = True
                tsmiLinkDelete.Enabled = True

                btnDeleteOTRsn.Enabled = True
                tsbDelete.Enabled = True
            End If

            ' tsbAdd and btnNotes are not covered here and keep the state set above.
            If wb_Modify = False And wb_Add = False Then
                btnAdd.Enabled = False
                tsmAdd.Enabled = False
                btnAddLink.Enabled = False
                tsmiLinkAdd.Enabled = False
                btnAddAtt.Enabled = False
                tsmiAttachmentAdd.Enabled = False

                btnEdit.Enabled = False
                tsmEdit.Enabled = False
                tsbEdit.Enabled = False
                llOtHrs.Enabled = False
            ElseIf wb_Modify = True And wb_Add = True Then
                btnAdd.Enabled = True
                tsmAdd.Enabled = True
                btnAddLink.Enabled = True
                tsmiLinkAdd.Enabled = True
                btnAddAtt.Enabled = True
                tsmiAttachmentAdd.Enabled = True

                btnEdit.Enabled = True
                tsmEdit.Enabled = True
                tsbEdit.Enabled = True
                llOtHrs.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Check Rights ApplyOnClick - wp_CheckRightsOnClick()"
    ''' <summary>
    ''' Reapplies only the modify and delete rights, reusing the flags as they are without calling
    ''' gp_CheckModuleRights again, and leaves the add controls unchanged. Unlike the load check,
    ''' this one does not set tsmiLinkDelete, and llOtHrs follows wb_Modify directly in both
    ''' branches.
    ''' </summary>
    Private Sub wp_CheckRightsOnClick()
        Try
            If wb_Modify = False Then
                btnEdit.Enabled = False
                tsmEdit.Enabled = False
                tsbEdit.Enabled = False
                llOtHrs.Enabled = False
                btnNotes.Enabled = False
            ElseIf wb_Modify = True Then
                btnEdit.Enabled = True
                tsmEdit.Enabled = True
                tsbEdit.Enabled = True
                llOtHrs.Enabled = True
                btnNotes.Enabled = True
            End If

            If wb_Delete = False Then
                btnDelete.Enabled = False
                tsmDelete.Enabled = False
                tsbDelete.Enabled = False

                btnDelAtt.Enabled = False
                tsmiAttachmentDelete.Enabled = False

                btnDeleteLink.Enabled = False
                btnDeleteOTRsn.Enabled = False

            ElseIf wb_Delete = True Then
                btnDelete.Enabled = True
                tsmDelete.Enabled = True
                tsbDelete.Enabled = True

                btnDelAtt.Enabled = True
                tsmiAttachmentDelete.Enabled = True

                btnDeleteLink.Enabled = True
                btnDeleteOTRsn.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

End Class

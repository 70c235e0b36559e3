Imports Infragistics.Win.UltraWinSchedule

Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Day "

    ''' <summary>
    ''' Shows the day now active in the month calendar as Load shows the first one: its header,
    ''' entries, attachments, expenses, overtime and status.
    ''' </summary>
    Private Sub wp_LoadDay()
        ' The wait cursor is set outside the Try and reset after End Try. A failure that the Catch
        ' reports still ends with the arrow cursor restored.
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.lblDateRange.Text = umvmMonth.CalendarInfo.ActiveDay.Date.Day & ", " & MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            Me.lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            Me.lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            ' Clearing wl_StaticID drops any entry picked on the previous day. Edit and double
            ' click then treat the new day as having nothing selected. wd_OThrs starts at zero, so
            ' the overtime link stays inert unless the later loads set it.
            wl_StaticID = 0
            wd_OThrs = 0
            ' Each day opens with its notes read-only. Only the Edit Notes path in btnSave_Click
            ' unlocks them.
            uteNotes.ReadOnly = True
            ' When wdt_BackDate is Date.MinValue (no back-date limit), no day lies before it, so
            ' the lock never shows. wp_retriveheder may hide it again for a submitted or approved
            ' day, so this line must run before that call.
            picLock.Visible = umvmMonth.CalendarInfo.ActiveDay.Date < wdt_BackDate
            ' The header is read first because it sets wl_StmID and the status that
            ' wp_GetRejectReason and wf_IsLocked rely on later in this sequence.
            wp_retriveheder()
            wp_GetHolID()
            wp_ForgotTmsDate()
            wp_Retrieve()
            wp_CountAtt()
            wp_GetExpenseStatus()
            wp_GetOTReason()
            wp_GetRejectReason()
            wp_AddTableStyles()
        Catch ex As Exception
            ' A failure in any step skips all the steps after it, so the day is only partly shown.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Reads the day's Timesheet header: its id, leave, submission and status, and shows the
    ''' holiday, leave and status labels from it.
    ''' </summary>
    Private Sub wp_retriveheder()
        Dim ldt_Day As Date = umvmMonth.CalendarInfo.ActiveDay.Date
        Try
            ' Every header field is reset before the query. A day with no Timesheet row therefore
            ' keeps zeros, and wl_TmID = 0 is what the save, OT-link and attachment handlers read
            ' as "no timesheet yet".
            wl_TmID = 0
            wl_ReqLeave = 0
            wl_LvID = 0
            wl_StmID = 0
            wl_StatusID = 0
            ObjectForm.wl_LvType = 0
            lblLeave.Text = ""
            lblLeaveDisplay.Visible = False
            ' The date goes in as yyyy-MM-dd text with the employee, as the two statement
            ' parameters.
            odt_retriveheader = clsDataStore.Access.FillStatement("SELECT tmID,rlID,lvID,lvType_SyscID,stmID,tmStatus_syscID FROM Timesheet WHERE empID = @p0 AND tmDate = @p1", ObjectForm.gl_EmpID, Format(ldt_Day, "yyyy-MM-dd"))

            ' The month calendar's day look carries the holiday or leave name of the day.
            lblHoliday.Text = UltraCalendarLook1.GetDayLook(ldt_Day, True).Tag & ""
            ' The & "" turns a missing tag into an empty string, so the label shows only when the
            ' day look carries a name.
            lblHoliday.Visible = lblHoliday.Text <> ""
            ' If the query returns more than one row, the last row's values win. With no rows,
            ' every field keeps the zeros set above.
            For Each lo_Row As DataRow In odt_retriveheader.Rows
                wl_TmID = lo_Row("tmID")
                ' Appending "" turns DBNull into text, and Val of empty text is 0. A null rlID
                ' therefore reads as no requested leave.
                wl_ReqLeave = Val(lo_Row("rlID") & "")
                ' lvID is read only when a leave type is present. Otherwise wl_LvID stays 0 even
                ' if lvID holds a value.
                If Not IsDBNull(lo_Row("lvType_SyscID")) Then
                    ObjectForm.wl_LvType = lo_Row("lvType_SyscID")
                    wl_LvID = Val(lo_Row("lvID") & "")
                End If
                If wl_LvID <> 0 Or wl_ReqLeave <> 0 Then
                    ' The leave label reuses the day look's tag, the same text as the holiday
                    ' label.
                    lblLeave.Text = UltraCalendarLook1.GetDayLook(ldt_Day, True).Tag & ""
                End If
                wl_StmID = Val(lo_Row("stmID") & "")
                wl_StatusID = Val(lo_Row("tmStatus_syscID") & "")
            Next
            ' The status replaces the lock picture.
            lblStatus.Visible = (wl_StatusID = eSysChild.Submitted)
            lblStatusApproved.Visible = (wl_StatusID = eSysChild.Approved)
            lblStatusRejected.Visible = (wl_StatusID = eSysChild.Rejected)
            ' The range test hides the lock for every status whose value lies between Submitted
            ' and Approved. It therefore depends on the numeric order of those eSysChild members.
            If wl_StatusID >= eSysChild.Submitted And wl_StatusID <= eSysChild.Approved Then picLock.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces odt_DayTable with a new, empty table whose schema is built here. Nothing from the
    ''' previous table's rows or key counter is kept.
    ''' </summary>
    Private Sub wp_DayTable()
        ' The day's entries: TshStaticID keys the rows (and the day view's appointments), IsDeleted
        ' marks the rows that are to go.
        Try
            odt_DayTable = New DataTable
            With odt_DayTable.Columns
                ' The key starts at 1 and counts up by the default step of 1. Key 0 never names a
                ' row, which is why wl_StaticID = 0 means no entry is selected.
                .Add("TshStaticID", GetType(Long)).AutoIncrement = True
                .Item("TshStaticID").AutoIncrementSeed = 1
                ' TmdID 0 marks an entry not yet stored. wp_Edit inserts such rows and updates the
                ' ones with a positive TmdID.
                .Add("TmdID", GetType(Long)).DefaultValue = 0
                .Add("TmID", GetType(Long)).DefaultValue = 0
                ' tmDate, FromTime and ToTime have no default, so they stay DBNull until a row
                ' sets them.
                .Add("tmDate", GetType(Date))
                .Add("tmOTHours", GetType(Double)).DefaultValue = 0
                .Add("empID", GetType(Long)).DefaultValue = 0
                .Add("Notes", GetType(String)).DefaultValue = ""
                .Add("tmdtNotes", GetType(String)).DefaultValue = ""
                .Add("FromTime", GetType(Date))
                .Add("ToTime", GetType(Date))
                .Add("TmdNoOfHours", GetType(Double)).DefaultValue = 0
                .Add("ProjectID", GetType(Long)).DefaultValue = 0
                .Add("ProjectName", GetType(String)).DefaultValue = ""
                .Add("WorkID", GetType(Long)).DefaultValue = 0
                .Add("WorkName", GetType(String)).DefaultValue = ""
                .Add("TaskID", GetType(Long)).DefaultValue = 0
                .Add("TaskName", GetType(String)).DefaultValue = ""
                .Add("tsIncludeInWrkHrs", GetType(Boolean)).DefaultValue = False
                .Add("SubTaskID", GetType(Long)).DefaultValue = 0
                .Add("SubTaskName", GetType(String)).DefaultValue = ""
                ' wp_Edit skips flagged rows when summing hours. It deletes them from the database
                ' only when they already have a TmdID, and a flagged unsaved row is simply not
                ' inserted.
                .Add("IsDeleted", GetType(Boolean)).DefaultValue = False
            End With
            ' Keying on TshStaticID lets a row be looked up by the same number the day view's
            ' appointment carries.
            odt_DayTable.PrimaryKey = New DataColumn() {odt_DayTable.Columns("TshStaticID")}
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The recent-task rows carry a key and empty notes besides the columns their query fills,
    ''' for the entry wp_AddRecentTask makes from one of them.
    ''' </summary>
    Private Sub wp_Datatable()
        Try
            odt_RecentTask = New DataTable
            ' No seed is set here, so the keys start at the default 0: the first recent task gets
            ' 0, the next 1, and so on.
            odt_RecentTask.Columns.Add("TshStaticID", GetType(Long)).AutoIncrement = True
            odt_RecentTask.Columns.Add("tmdtNotes", GetType(String)).DefaultValue = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_IsFTPEnabled()
        ' The flag is copied once. pbAttachment_Click reads it to choose between the FTP dialog
        ' and the DMS attachment dialog.
        wb_FTP_Enable = FTPEnable
    End Sub

    ''' <summary>
    ''' Days before wdt_BackDate are locked: the employee may enter the number of days back that
    ''' empBackdtEntryDays allows. None set means no lock.
    ''' </summary>
    Private Sub wp_GetBackDateEntry()
        Dim ld_Days As Double
        Try
            ' A NULL setting becomes empty text, and Val gives 0, which means no lock. Example:
            ' with 7 days, wdt_BackDate is the server date minus 7. A day exactly 7 days back is
            ' still open, and 8 days back is locked.
            ld_Days = Val(clsDataStore.Access.GetSingleValue("SELECT empBackdtEntryDays FROM Employee WHERE empID = @p0", ObjectForm.gl_EmpID) & "")
            If ld_Days > 0 Then
                ' The server's date is used with its time stripped, so the comparison against
                ' ActiveDay.Date is by whole days.
                wdt_BackDate = ObjectForm.gdt_SQLDate.Date.AddDays(-ld_Days)
            Else
                ' Date.MinValue is earlier than any day, so neither the lock picture nor the
                ' back-date check in wf_IsLocked can trigger.
                wdt_BackDate = Date.MinValue
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the day's overtime reason, and fills the reasons grid with the hours they account for.
    ''' </summary>
    Private Sub wp_GetOTReason()
        Dim ldt_Reason As DataTable
        Dim lo_Value As Object = ""
        Try
            wp_FillOTReason()
            ' The grid must be bound to a DataTable by wp_FillOTReason, or this cast throws into
            ' the Catch.
            ldt_Reason = CType(grdOTReason.DataSource, DataTable)
            ' Only the first reason's name appears in the label. With no rows the value stays
            ' empty and the label is hidden.
            If ldt_Reason.Rows.Count > 0 Then lo_Value = ldt_Reason.Rows(0)("usrcName")
            lblOvertimeReason.Text = "OT Reason : " & lo_Value & ""
            lblOvertimeReason.Visible = (lo_Value & "") <> ""
            ' SUM over an empty table yields DBNull, which becomes 0. Rows of 1.5 and 0.5 hours
            ' give 2. The total is later handed to frmOTReason as TotalHrsSpent.
            lo_Value = ldt_Reason.Compute("SUM(ortHours)", "")
            wd_TotsptHrs = IIf(IsDBNull(lo_Value), 0, lo_Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The rejected label tells the reporting manager's reason.
    ''' </summary>
    Private Sub wp_GetRejectReason()
        Dim lo_Reason As Object
        Try
            ' wl_StmID comes from wp_retriveheder and is 0 when the day has no submission.
            lo_Reason = clsDataStore.Access.GetSingleValue("SELECT stmStatusReason FROM SubmitTimesheet WHERE stmID = @p0", wl_StmID)
            ' With no stored reason the text is "Rejected " with a trailing space, and Trim
            ' reduces it to "Rejected".
            ttTimeSheet.SetToolTip(lblStatusRejected, Trim("Rejected " & lo_Reason & ""))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Marks the holidays of the employee's holiday list in the month: orange, named in the tag.
    ''' </summary>
    Private Sub wp_ActiveHoliday(ByVal Mnth As Integer, ByVal year As Long)
        Try
            ' The filter on empID keeps only dates from the holiday list assigned to this
            ' employee, for the given month and year.
            odt_Holiday = clsDataStore.Access.FillStatement("SELECT hllDate,hllName FROM (HolidayList LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID)" & _
                                                            " LEFT JOIN Employee ON Holiday.hlID = Employee.hlID WHERE MONTH(hllDate) = @p0 AND YEAR(hllDate) = @p1 AND empID = @p2", _
                                                            Mnth, year, ObjectForm.gl_EmpID)
            For Each lo_Row As DataRow In odt_Holiday.Rows
                ' Orange marks the day in the calendar. The tag set next is what wp_retriveheder
                ' later reads back as the holiday or leave name.
                UltraCalendarLook1.GetDayLook(lo_Row("hllDate"), True).Appearance.ForeColor = Color.Orange
                UltraCalendarLook1.GetDayLook(lo_Row("hllDate"), True).Tag = lo_Row("hllName")
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_SetIcon()
        ' vbCrLf splits the title over two lines.
        tsptitle.Text = "My" & vbCrLf & "Timesheet"
    End Sub

    ''' <summary>
    ''' True, after telling the user, when the active day can't be changed: it lies before the
    ''' back-dated entry limit, or its timesheet is submitted or approved.
    ''' </summary>
    Private Function wf_IsLocked() As Boolean
        ' The back-date lock is waived when wb_CanEdit is set or the day was rejected. It reads
        ' the rejected label's visibility, so wp_retriveheder must have run for this day first. A
        ' back-dated submitted day reports the back-date message, because that test comes first.
        If umvmMonth.CalendarInfo.ActiveDay.Date < wdt_BackDate And wb_CanEdit = False And lblStatusRejected.Visible = False Then
            MsgBox("Timesheet is locked for backdated entry", MsgBoxStyle.Critical, "TimeTracker")
            Return True
        ElseIf wl_StatusID = eSysChild.Submitted Or wl_StatusID = eSysChild.Approved Then
            MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
            Return True
        End If
        Return False
    End Function

#End Region

#Region " Navigation "

    Private Sub umvmMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles umvmMonth.Click
        ' Any click in the month view reloads the day, even one that leaves the active day
        ' unchanged.
        wp_LoadDay()
    End Sub

    ''' <summary>
    ''' The arrows move the active day by a day or a month and show that day.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click, btnNext.Click, btnPreMonth.Click, btnNxtMnth.Click
        Try
            ' At most one of the four tests matches the sender. The day is then reloaded whichever
            ' arrow was used.
            If sender Is btnPrev Then umvmMonth.PerformAction(MonthViewMulti.MonthViewMultiAction.PreviousDay)
            If sender Is btnNext Then umvmMonth.PerformAction(MonthViewMulti.MonthViewMultiAction.NextDay)
            If sender Is btnPreMonth Then umvmMonth.PerformAction(MonthViewMulti.MonthViewMultiAction.PreviousMonth)
            If sender Is btnNxtMnth Then umvmMonth.PerformAction(MonthViewMulti.MonthViewMultiAction.NextMonth)
            wp_LoadDay()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnPrev_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseHover, btnNext.MouseHover, btnPreMonth.MouseHover, btnNxtMnth.MouseHover
        ' Each button gets its filled image on hover. MouseLeave puts all four back.
        If sender Is btnPrev Then btnPrev.BackgroundImage = My.Resources.left2022w16Fill
        If sender Is btnNext Then btnNext.BackgroundImage = My.Resources.Right2022w16Fill
        If sender Is btnPreMonth Then btnPreMonth.BackgroundImage = My.Resources.left2022b16Fill
        If sender Is btnNxtMnth Then btnNxtMnth.BackgroundImage = My.Resources.right2022b16Fill
    End Sub

    Private Sub btnPrev_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseLeave, btnNext.MouseLeave, btnPreMonth.MouseLeave, btnNxtMnth.MouseLeave
        ' All four buttons are reset, not only the sender, so no button can stay in its hover
        ' image.
        btnPrev.BackgroundImage = My.Resources.left2022w16
        btnNext.BackgroundImage = My.Resources.Right2022w16
        btnPreMonth.BackgroundImage = My.Resources.left2022b16
        btnNxtMnth.BackgroundImage = My.Resources.right2022b16
    End Sub

    Private Sub pbAttachment_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAttachment.MouseHover, pbExpense.MouseHover, pbLeave.MouseHover
        ' The tooltip text is assigned on each hover of the matching picture.
        If sender Is pbAttachment Then ttTimeSheet.SetToolTip(pbAttachment, "Attachment")
        If sender Is pbExpense Then ttTimeSheet.SetToolTip(pbExpense, "Expense")
        If sender Is pbLeave Then ttTimeSheet.SetToolTip(pbLeave, "Leave")
    End Sub

    Private Sub btnSeeMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeeMore.Click
        cmsSeeMore.Show(btnSeeMore, 10, 15)
    End Sub

#End Region

#Region " Entries "

    ''' <summary>
    ''' Opens the selected entry in frmTimeDetails; Open Attachment opens it on its attachments.
    ''' The day is shown again afterwards.
    ''' </summary>
    Private Sub tsmEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmEdit.Click, btnEdit.Click, tsbEdit.Click, tsmOpenAtt.Click
        ' The form is created before the Try so the Finally can dispose it on every path. This
        ' includes the paths where nothing is selected or the day is locked and the dialog never
        ' shows.
        Dim lo_Edit As New frmTimeDetails
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Day-table keys start at 1, so 0 means no entry has been picked.
            If wl_StaticID = 0 Then
                MsgBox("Please select a record to edit!", MsgBoxStyle.Exclamation, "TimeTracker")
            ElseIf wf_IsLocked() = False Then
                With lo_Edit
                    .StaticID = wl_StaticID
                    .TmDetailID = wl_TmdID
                    .odt_TimeDetails = odt_DayTable
                    .odt_ProSum = odt_ProSummary
                    .odt_TaskSum = odt_TaskSummary
                    .o_Dayview = udvDay
                    .o_MonthView = umvmMonth
                    .wl_EmployeeID = ObjectForm.gl_EmpID
                    .HolidayID = wl_HllID
                    .ReqLeaveID = wl_ReqLeave
                    .LeaveID = wl_LvID
                    .HalfDay = ObjectForm.wl_LvType
                    .OTHrs = wd_OThrs
                    .ForGotTmsDate = ws_ForogotTmsDate
                    ' The dialog opens on attachments only when the click came from Open
                    ' Attachment.
                    .wb_OpAtt = sender Is tsmOpenAtt
                    .ShowDialog()
                End With
                ' The day view and day table are emptied before wp_Retrieve refills them, so the
                ' reload does not add to the old appointments and rows.
                udvDay.CalendarInfo.Appointments.Clear()
                odt_DayTable.Clear()
                wp_Retrieve()
                wp_Appearance()
                wp_GetOTReason()
                wp_AddTableStyles()
                ' Clearing a DataTable does not reset its AutoIncrement counter, so reloaded rows
                ' get new keys. The old selection would no longer match any row.
                wl_StaticID = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            lo_Edit.Dispose()
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDelete.Click, btnDelete.Click, tsbDelete.Click
        wp_Delete()
    End Sub

    ''' <summary>
    ''' A double click on an entry edits it; on free time it adds one.
    ''' </summary>
    Private Sub udvDay_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles udvDay.DoubleClick
        If wl_StaticID = 0 Then
            ' Add and Edit run only while their menu items are enabled, so a double click gets no
            ' more rights than the menu gives.
            If tsmAdd.Enabled Then tsmAdd_Click(sender, e)
        ElseIf tsmEdit.Enabled Then
            tsmEdit_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Saves the day with its notes; a day without a timesheet gets one. Edit Notes first opens
    ''' the read-only notes for typing, on a day that is not locked; clicked again, it saves them.
    ''' A day without a timesheet is a new entry, which the free trial's cap may refuse.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, btnNotes.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The first Edit Notes click on read-only notes only unlocks them, unless wf_IsLocked
            ' refuses and shows its message. The next click finds them writable and falls through
            ' to the save below.
            If sender Is btnNotes AndAlso uteNotes.ReadOnly Then
                uteNotes.ReadOnly = wf_IsLocked()
                uteNotes.Focus()
            ElseIf wf_IsLocked() = False AndAlso (wl_TmID <> 0 OrElse wf_TrialCapReached() = False) Then
                wp_Save()
                wp_Appearance()
                ' After a save the notes return to read-only until Edit Notes is clicked again.
                uteNotes.ReadOnly = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        wp_Clear()
    End Sub

    ''' <summary>
    ''' The recent-task items stand in the order of the recent-task rows.
    ''' </summary>
    Private Sub tsmiTask1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiTask1.Click, tsmiTask2.Click, tsmiTask3.Click, tsmiTask4.Click, tsmiTask5.Click, tsmiTask6.Click, tsmiTask7.Click, tsmiTask8.Click, tsmiTask9.Click, tsmiTask10.Click
        Me.Cursor = Cursors.WaitCursor
        ' The sender's position in the drop-down picks the row: the third item gives wl_Index 2,
        ' the third recent-task row.
        wl_Index = tsmiRecentTask.DropDownItems.IndexOf(CType(sender, ToolStripItem))
        wp_AddRecentTask()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiLvDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLvDelete.Click
        wp_DeleteLeave()
        ' Reloading the day refreshes the leave fields and labels that wp_retriveheder reads.
        wp_LoadDay()
    End Sub

#End Region

#Region " Attachment, FTP and OT reason rows "

    Private Sub grdAttachment_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAttachment.CellClick
        ' The selected attachment id persists until another cell is clicked. View and Delete act
        ' only when it is above 0.
        If grdAttachment.CurrentRow IsNot Nothing Then wl_AttID = CLng(grdAttachment.CurrentRow.Cells("atmID").Value)
    End Sub

    Private Sub grdFTP_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdFTP.CellClick
        ' The FTP delete handler acts only when this id is above 0.
        If grdFTP.CurrentRow IsNot Nothing Then wl_FtmID = CLng(grdFTP.CurrentRow.Cells("ftmID").Value)
    End Sub

    Private Sub grdOTReason_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOTReason.CellClick
        ' This id only gates the OT reason edit and delete. Those handlers read the row to act on
        ' from the current grid row.
        If grdOTReason.CurrentRow IsNot Nothing Then wl_OTID = CLng(grdOTReason.CurrentRow.Cells("ortID").Value)
    End Sub

    ''' <summary>
    ''' The overtime hours link records why the day ran over: the day's first reason is edited, a
    ''' day without one gets it added.
    ''' </summary>
    Private Sub llOtHrs_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles llOtHrs.LinkClicked, lblOvertimeReason.Click
        Dim lo_OTReason As frmOTReason
        Dim ldt_Reason As DataTable
        Try
            ' The lock check, with its message box, runs only when the day has a timesheet and
            ' some overtime.
            If wl_TmID > 0 And wd_OThrs > 0 AndAlso wf_IsLocked() = False Then
                lo_OTReason = New frmOTReason
                lo_OTReason.TmID = wl_TmID
                lo_OTReason.OTHrs = wd_OThrs
                lo_OTReason.TotalHrsSpent = wd_TotsptHrs
                ldt_Reason = CType(grdOTReason.DataSource, DataTable)
                ' When the day has no reason yet, the dialog opens without an OTID, so the reason
                ' is added rather than edited.
                If ldt_Reason.Rows.Count > 0 Then
                    lo_OTReason.OTID = ldt_Reason.Rows(0)("ortID")
                    lo_OTReason.OTReason = ldt_Reason.Rows(0)("ortReason_usrcID")
                    lo_OTReason.Description = ldt_Reason.Rows(0)("ortDescription") & ""
                    lo_OTReason.HrsSpent = ldt_Reason.Rows(0)("ortHours")
                End If
                lo_OTReason.ShowDialog()
                ' Refreshing afterwards updates the label, the grid and wd_TotsptHrs from what the
                ' dialog stored.
                wp_GetOTReason()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Quick links "

    ''' <summary>
    ''' Submitting a period and checking its status both happen on the submit timesheet screen.
    ''' </summary>
    Private Sub tsmiSubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSubmit.Click, tsmiQlSubmit.Click, tsmiChekcStatus.Click, tsmiQlCheckStatus.Click, lblStatus.Click, lblStatusApproved.Click, lblStatusRejected.Click
        Try
            ' Only one submit form is kept: a second click focuses the existing one instead of
            ' opening another.
            If IsNothing(objfrmSubmitTimesheet) Then
                objfrmSubmitTimesheet = New frmSubmitTimesheet : objfrmSubmitTimesheet.MdiParent = ow_Main : objfrmSubmitTimesheet.Show()
            Else
                objfrmSubmitTimesheet.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tsmiApprove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiApprove.Click
        Try
            If IsNothing(objfrmApproveTimesheet) Then
                objfrmApproveTimesheet = New frmApproveTimesheet : objfrmApproveTimesheet.MdiParent = ow_Main : objfrmApproveTimesheet.Show()
            Else
                objfrmApproveTimesheet.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tsmiLeaveApprove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiLeaveApprove.Click
        Try
            If IsNothing(objfrmApproveLeave) Then
                objfrmApproveLeave = New frmApproveLeave : objfrmApproveLeave.MdiParent = ow_Main : objfrmApproveLeave.Show()
            Else
                objfrmApproveLeave.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tsmiRequest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiRequest.Click, tsmiRequestQl.Click, pbLeave.Click, lblLeave.Click
        Try
            ' Unlike the other quick links, a new leave request form opens on every click.
            Dim lo_Leave As New frmRequestLeave
            ' LoadRequestLeave is set before Show, so the form has its mode when it first
            ' displays.
            lo_Leave.MdiParent = ow_Main : lo_Leave.LoadRequestLeave = eModules.My_Leave_Request : lo_Leave.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

End Class

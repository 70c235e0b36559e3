' Loads and edits a single time entry. Project and task combo boxes are filled from the database,
' filtered by edition and, for some editions, by the employee's assignments. An existing entry
' found in odt_TimeDet is copied into the controls. On load the form either retrieves an existing
' entry (wl_TimeDetID greater than zero) or starts a new one from the time slot selected in o_Day,
' then restores any pending OT row from odt_OTTemp and picks a starting tab. Choosing a task
' rebuilds the sub-task list through wp_ShowSubTask, which also refreshes wb_IncInWrkHrs and
' wb_FwdCapture; link handlers work on odt_TskLink and wl_LnkStcID, and the duration menu sets the
' To time from the From time.
#Region "Imports"
Imports Microsoft.Office.Interop


Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid


Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Runtime.InteropServices
#End Region

Partial Public Class frmTimeDetails
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "FillCombo"
    ''' <summary>
    ''' Binds cboProject to active projects. Editions 1, 2, 6 and 8 see every active project ordered
    ''' by name; any other edition sees only projects joined through EmployeeProject to wl_EmpID,
    ''' and that query has no ORDER BY. Errors are shown in a message box rather than raised, so the
    ''' caller carries on with whatever binding was already in place.
    ''' </summary>
    Private Sub wp_FillProject()
        Dim ls_sql As String
        Try
            Select Case lg_Edition
                Case 1, 2, 6, 8
                    ls_sql = " SELECT PMID,PMName FROM Project WHERE  PMIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY PMName"
                Case Else
                    ls_sql = "SELECT Project.PMID, Project.PMName FROM EmployeeProject LEFT JOIN Project ON EmployeeProject.pmId = Project.PMID  WHERE EmployeeProject.EmpID = " & wl_EmpID & " AND PMIsActive = " & ClsValueParser.BooleanValue(True) & ""
            End Select
            cboProject.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboProject.DisplayMember = "PMName"
            cboProject.ValueMember = "PMID"
            ' Binding selects the first row by default; setting the index to -1 leaves the combo
            ' empty until the user or wp_Retrieve picks an item.
            If cboProject.Items.Count > 0 Then
                cboProject.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
            ls_sql = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboTask the same way wp_FillProject fills cboProject, but with a different edition
    ''' list. Edition 6 is not in the all-tasks branch, so it gets only the tasks assigned through
    ''' EmployeeTask to wl_EmpID. Both branches sort by tsName.
    ''' </summary>
    Private Sub wp_FillTask()
        Dim ls_sql As String
        Try
            Select Case lg_Edition
                Case 1, 2, 8
                    ls_sql = " SELECT Task.tsID, Task.tsName FROM Task " & _
                             " WHERE tsIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY tsName Asc"
                Case Else
                    ls_sql = " SELECT Task.tsID, Task.tsName FROM EmployeeTask" & _
                             " LEFT JOIN Task ON EmployeeTask.tsID = Task.tsID " & _
                             " WHERE EmployeeTask.empID=" & wl_EmpID & " AND tsIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY tsName Asc"
            End Select
            cboTask.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboTask.DisplayMember = "tsName"
            cboTask.ValueMember = "tsID"
            If cboTask.Items.Count > 0 Then
                cboTask.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
            ls_sql = Nothing
        End Try
    End Sub

#End Region

#Region "Retrieve"

    ''' <summary>
    ''' Copies the entry whose key is wl_TimeDetID from odt_TimeDet into the date pickers, combos
    ''' and notes box. It then fills the link, attachment and FTP lists and applies the grid styles.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

        Dim ll_Row As Long
        Dim dr As DataRow
        Try

            ' Rows.Find needs a primary key on odt_TimeDet. When no row matches, Find returns
            ' Nothing and IndexOf returns -1, which the check below turns into an information
            ' message and an early exit.
            dr = odt_TimeDet.Rows.Find(wl_TimeDetID)
            ll_Row = odt_TimeDet.Rows.IndexOf(dr)
            If ll_Row = -1 Then
                MsgBox("Their is no Appointment!!!", MsgBoxStyle.Information, "TimeTracker")
                Exit Sub
            End If
            dtpFromTime.Value = odt_TimeDet.Rows(ll_Row)("FromTime")
            dtpToTime.Value = odt_TimeDet.Rows(ll_Row)("ToTime")

            ' Combos are matched by display text rather than by ID, so the stored names must equal
            ' the names loaded into the lists. A null column blanks the combo instead.
            If odt_TimeDet.Rows(ll_Row).IsNull("ProjectName") Then
                cboProject.Text = ""
            Else
                cboProject.Text = odt_TimeDet.Rows(ll_Row)("ProjectName")
                ' wp_ShowWorkByProject is reached only when the entry has a project name.
                wp_ShowWorkByProject()
            End If
            If odt_TimeDet.Rows(ll_Row).IsNull("TaskName") Then
                cboTask.Text = ""
            Else
                cboTask.Text = odt_TimeDet.Rows(ll_Row)("TaskName")
                wp_ShowSubTask()
            End If
            ' wp_ShowSubTask clears cboSubTask and rebinds it to the current task's sub-tasks, so
            ' it must run before the sub-task name is assigned; assigning first would leave the
            ' box empty. When TaskName is also present, the sub-task list is built twice.
            If odt_TimeDet.Rows(ll_Row).IsNull("subTaskName") Then
                cboSubTask.Text = ""
            Else
                wp_ShowSubTask()
                cboSubTask.Text = odt_TimeDet.Rows(ll_Row)("SubTaskName")
            End If
            If odt_TimeDet.Rows(ll_Row).IsNull("WorkName") Then
                cboWork.Text = ""
            Else
                cboWork.Text = odt_TimeDet.Rows(ll_Row)("WorkName")
            End If
            If odt_TimeDet.Rows(ll_Row).IsNull("tmdtNotes") Then
                txtDescription.Text = ""
            Else
                txtDescription.Text = odt_TimeDet.Rows(ll_Row)("tmdtNotes")
            End If

            ' These run after the combos are set. wp_AddTblStyles comes last, both on this
            ' retrieve path and on the new-entry path in the Load handler.
            wp_FillLinkTaskWise()
            wp_FillAttTaskWise()
            wp_FillFTPTskWise()

            wp_AddTblStyles()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
    End Sub


#End Region

#Region "Events"

    ''' <summary>
    ''' Runs its setup calls in a fixed order, and wp_Retrieve comes after all of them. wp_Retrieve
    ''' selects combo items by text, so the lists must already be bound when it runs.
    ''' </summary>
    Private Sub frmTimeDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ldt_Temp As DateTime
        Try


            ' When wb_ReadOnly is False, every add, save, delete and refresh button listed below
            ' is hidden.
            If wb_ReadOnly = False Then
                btnNew.Visible = False
                btnSave.Visible = False
                tssNew.Visible = False
                btnHrs.Visible = False
                btnProject.Visible = False
                btnRefreshPRo.Visible = False
                btnWork.Visible = False
                btnRefreshWork.Visible = False
                btnTask.Visible = False
                btnrefreshTask.Visible = False
                btnSubTask.Visible = False
                btnRefreshSub.Visible = False
                btnAddLink.Visible = False
                btnDeleteLink.Visible = False
                btnAddAtt.Visible = False
                btnDelAtt.Visible = False
                btnAddFTP.Visible = False
                btnDeleteFTP.Visible = False
                btnAddOTReason.Visible = False
                btnRefOTRsn.Visible = False
            End If
            wp_IsFTPEnabled()
            wp_SetControlEdition()
            wp_GetTmID()
            wp_GetBaseHours()
            wp_GetOTID()
            wp_Datatable()
            wp_Fill()
            wp_FillcboRsn()
            ' A positive wl_TimeDetID means there is an existing entry to load. Zero or below
            ' starts a new entry whose times come from the slot range selected in o_Day.
            If wl_TimeDetID > 0 Then
                wp_Retrieve()
            Else
                wp_AddTblStyles()

                dtpFromTime.Value = o_Day.SelectedTimeSlotRange.StartDateTime
                dtpToTime.Value = o_Day.SelectedTimeSlotRange.EndDateTime
                ' FormatDateTime yields the short-time text, which is stored back as a time of
                ' day. The minute is skipped when the slot ends at 11:59 PM, because one more
                ' minute would move the To time to midnight on the next day. Otherwise, for
                ' example, an end of 14:29 becomes 14:30.
                ldt_Temp = FormatDateTime(dtpToTime.Value, DateFormat.ShortTime)
                '*****
                '    Description - if createing new appointment then the "To" time get 1 minutes added to 'To' time
                '    Date        - 12 march 2007
                ' *****
                If ldt_Temp <> "11:59:00 PM" Then
                    dtpToTime.Value = dtpToTime.Value.AddMinutes(1)
                End If
            End If

            ' OT details are loaded only when wd_OTHrs is positive.
            If wd_OTHrs > 0 Then
                wp_RetOTDetails()
            End If
            Try

                '*******************************************************************************
                '    Purpose    -  If user select attachment then DMS tab should selected,
                '                  if user select link then DMS tab should selected 
                '    Datetime   - 03 Jan 2007,19 jan 2007
                '*******************************************************************************
                If wb_OpAtt = True Then
                    ' The three checks run in order and each can override the one before. When
                    ' several features are enabled, the Link tab wins over Attachment, which wins
                    ' over FTP.
                    If BasCommon.FTPEnable = True Then
                        Me.utcTimeDetails.Tabs("FTP").Selected = True
                    End If
                    If BasCommon.DMSEnable = True Then
                        Me.utcTimeDetails.Tabs("Attachment").Selected = True
                    End If
                    If BasCommon.LinkEnable = True Then
                        Me.utcTimeDetails.Tabs("Link").Selected = True
                    End If
                End If

                '**************
                '   To show  stored OT data in text boxs
                '   the data stored in temp table and retrive from temp table (If user switched over from one tab to another tab, user should get orignal data)
                '   22 Feb 2007
                '*************

                If (odt_OTTemp.Rows.Count > 0) Then
                    ' Only the last row of odt_OTTemp is restored, so when several OT rows are
                    ' stored, the most recent one drives the combos.
                    Dim ll_Row As Long
                    ll_Row = odt_OTTemp.Rows.Count - 1
                    cboProject.SelectedValue = odt_OTTemp.Rows(ll_Row)("ProjectID")
                    cboWork.SelectedValue = odt_OTTemp.Rows(ll_Row)("WorkID")
                    cboTask.SelectedValue = odt_OTTemp.Rows(ll_Row)("TaskID")
                    ' The sub-task list is rebuilt for the just-selected task before its saved
                    ' sub-task ID is applied. wp_ShowSubTask clears the selection, so reversing
                    ' these steps would lose it.
                    wp_ShowSubTask()
                    cboSubTask.SelectedValue = odt_OTTemp.Rows(ll_Row)("subtaskID")
                    cboOTReason.Enabled = True
                    txtOTDescription.Enabled = True
                    ' Selecting the OT tab here overrides any tab chosen by the wb_OpAtt block
                    ' above.
                    Me.utcTimeDetails.Tabs("OT").Selected = True
                    lblOtHrs.Text = "OT hrs : " & wd_OTHrs
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
            End Try
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub cboTask_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTask.SelectedValueChanged

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user picks a task, not when code sets the
    ''' selection. That is why wp_Retrieve and the Load handler call wp_ShowSubTask themselves.
    ''' </summary>
    Private Sub cboTask_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTask.SelectionChangeCommitted
        Try
            wp_ShowSubTask()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the shared ObjectForm.objfrmTimeDetails field as this form closes, so that field no
    ''' longer refers to a closed form.
    ''' </summary>
    Private Sub frmTimeDetails_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ObjectForm.objfrmTimeDetails = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

#Region "Link Tab"

    ''' <summary>
    ''' Shared by the View button and its context-menu item. Nothing happens on an empty grid. If
    ''' the grid has rows but no link is selected (wl_LnkStcID is zero), the error provider flags
    ''' the grid instead of opening a file. The cursor is restored after the Try because the Catch
    ''' does not rethrow.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click, tsmiLinkView.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdTaskLink.Rows.Count > 0 Then
                If wl_LnkStcID > 0 Then
                    wp_ViewFile()
                Else
                    epTimeDetails.SetError(Me.grdTaskLink, "Please select the Link to view")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Opens the link dialog modally, with StaticID 0 and odt_TskLink as its LinkDetail. Nothing on
    ''' this form is refreshed here after the dialog closes.
    ''' </summary>
    Private Sub btnAddLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddLink.Click, tsmiLinkAdd.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lfrmLinkTskTime As New frmLinkTimesheetDetail
            lfrmLinkTskTime.StaticID = 0
            lfrmLinkTskTime.LinkDetail = odt_TskLink
            lfrmLinkTskTime.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Deletion is a soft delete: the row stays in odt_TskLink and only its IsDeleted flag is set.
    ''' </summary>
    Private Sub btnDeleteLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteLink.Click, tsmiLinkDelete.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ll_StaticID As Long
            ' Exit Try jumps to the cursor reset after End Try. Because Or evaluates both sides,
            ' the grid count is read even when wl_LnkStcID is zero.
            If wl_LnkStcID = 0 Or grdTaskLink.RowCount = 0 Then
                MsgBox("Please select a record to delete", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If
            ' The key comes from the grid's current row, not from wl_LnkStcID. If Find returns
            ' Nothing, the indexer on the next line throws and the Catch shows the message.
            ll_StaticID = Me.grdTaskLink.CurrentRow.Cells("TskLnkStaticID").Value
            odt_TskLink.Rows.Find(ll_StaticID)("IsDeleted") = True
            ' Resetting the selection means a second click without picking another row shows the
            ' select-a-record prompt.
            wl_LnkStcID = 0

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region "1.30|2.30|3.30 menu event"
    ''' <summary>
    ''' Each duration item sets the To time to the From time plus a fixed number of minutes and
    ''' leaves the From time unchanged.
    ''' </summary>
    Private Sub tsmi30Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi30Min.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(30)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmi1Hrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi1Hrs.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(60)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Adds 90 minutes; for example, a From time of 9:15 gives a To time of 10:45.
    ''' </summary>
    Private Sub tsmi1Hr30Mins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi1Hr30Mins.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(90)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmi2Hrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi2Hrs.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(120)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Adds 150 minutes: a From time of 9:15 gives a To time of 11:45. AddMinutes carries into the
    ''' next day, so a From time of 22:00 gives a To time of 0:30 on the following date.
    ''' </summary>
    Private Sub tsmi2Hrs30Mins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi2Hrs30Mins.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(150)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmi3Hrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi3Hrs.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(180)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmi3Hrs30Mins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi3Hrs30Mins.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(210)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmi4Hrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi4Hrs.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(240)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmi4Hrs30Mins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi4Hrs30Mins.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(270)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmi5Hrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi5Hrs.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(300)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmi5Hrs30Mins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi5Hrs30Mins.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(330)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmi6Hrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi6Hrs.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(360)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmi6Hrs30Mins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi6Hrs30Mins.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(390)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmi7Hrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi7Hrs.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(420)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmi7Hrs30Mins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi7Hrs30Mins.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(450)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmi8Hrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi8Hrs.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(480)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The longest offset, 510 minutes: a From time of 8:00 gives a To time of 16:30.
    ''' </summary>
    Private Sub tsmi8Hrs30Mins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi8Hrs30Mins.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpToTime.Value = dtpFromTime.Value.AddMinutes(510)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


#End Region



#End Region

#Region "User Defined"
    ''' <summary>
    ''' Rebuilds cboSubTask for the task selected in cboTask and refreshes wb_IncInWrkHrs and
    ''' wb_FwdCapture from that task's row. The Load handler, wp_Retrieve and the task selection
    ''' handler all call it.
    ''' </summary>
    Private Sub wp_ShowSubTask()
        Dim ls_sql As String
        Dim ll_tsid As Long
        Dim ldt_Temp As New DataTable
        Try
            cboSubTask.Text = ""
            ' With no task selected, the ID falls back to 0 and all three queries run with tsID =
            ' 0.
            If cboTask.SelectedValue = Nothing Then
                ll_tsid = 0
            Else
                ll_tsid = cboTask.SelectedValue
            End If

            ' Two separate lookups against the same Task row set wb_IncInWrkHrs and wb_FwdCapture
            ' before the sub-task list is loaded.
            ls_sql = "SELECT tsIncludeInWrkHrs FROM Task WHERE tsID = " & ll_tsid
            wb_IncInWrkHrs = clsDataStore.Access.GetSingleValue(ls_sql)

            ls_sql = "SELECT tsFwdCapture FROM Task WHERE tsID = " & ll_tsid
            wb_FwdCapture = clsDataStore.Access.GetSingleValue(ls_sql)

            ls_sql = " SELECT stsID,stsName FROM SubTask " & _
                     " WHERE tsID=" & ll_tsid & " AND stsIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY stsName"
            clsDataStore.Access.FillStatement(ls_sql, ldt_Temp)
            cboSubTask.DataSource = ldt_Temp
            cboSubTask.DisplayMember = "stsName"
            cboSubTask.ValueMember = "stsID"
            ' The label gets an asterisk when the task has active sub-tasks. With none, the label
            ' loses the asterisk and any error shown on cboSubTask is cleared.
            If ldt_Temp.Rows.Count = 0 Then
                lblSubTask.Text = "Sub Task"
                epTimeDetails.SetError(Me.cboSubTask, "")
            Else
                lblSubTask.Text = "Sub Task *"
            End If
            ' As with the other combos, clearing the index leaves no sub-task chosen after each
            ' rebuild, so callers must assign the sub-task afterwards.
            If cboSubTask.Items.Count > 0 Then
                cboSubTask.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
            ls_sql = Nothing
        End Try
    End Sub

#End Region

End Class

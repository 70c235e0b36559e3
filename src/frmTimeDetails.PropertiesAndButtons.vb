Partial Public Class frmTimeDetails
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Variables"
    ''' <summary>
    ''' True opens the entry for editing; the read-only timesheet views pass RreadOnly = False.
    ''' </summary>
    Private wb_ReadOnly As Boolean = True
    ''' <summary>
    ''' Set by Open Attachment on the timesheet, to bring the entry up on its attachment tab.
    ''' </summary>
    Friend wb_OpAtt As Boolean
    ''' <summary>
    ''' When False, wf_Isvalid rejects any entry whose calendar day is later than today.
    ''' </summary>
    Private wb_FwdCapture As Boolean
    ''' <summary>
    ''' Static ID of the row last clicked in the task link grid; it is set only by
    ''' grdTaskLink_CellClick.
    ''' </summary>
    Private wl_LnkStcID As Long
    ''' <summary>
    ''' Created empty so that odt_OTTmp returns a table even before a caller sets one.
    ''' </summary>
    Private odt_OTTemp As New DataTable
    ''' <summary>
    ''' Compared with CDate in btnSave_Click, so any value that is not empty must be a string that
    ''' parses as a date.
    ''' </summary>
    Private ws_ForGotTmsDate As String
#End Region

#Region "Properties"
    ''' <summary>
    ''' Backed by wl_TimeDetID, where 0 marks an entry not yet saved: wf_Isvalid then tries it with
    ''' wp_AddTemp instead of wp_EditTemp, and wp_Clear sets it back to 0.
    ''' </summary>
    Public Property StaticID() As Long
        Get
            Return wl_TimeDetID
        End Get
        Set(ByVal value As Long)
            wl_TimeDetID = value
        End Set
    End Property

    Public Property TmDetailID() As Long
        Get
            Return wl_TmdID
        End Get
        Set(ByVal value As Long)
            wl_TmdID = value
        End Set
    End Property

    ''' <summary>
    ''' The day's entries; wf_Isvalid works on a copy of this table, so trying an entry does not
    ''' change the table the caller passed in.
    ''' </summary>
    Public Property odt_TimeDetails() As DataTable
        Get
            Return odt_TimeDet
        End Get
        Set(ByVal value As DataTable)
            odt_TimeDet = value
        End Set
    End Property

    Public Property odt_ProSum() As DataTable
        Get
            Return odt_ProSumm
        End Get
        Set(ByVal value As DataTable)
            odt_ProSumm = value
        End Set
    End Property

    Public Property odt_TaskSum() As DataTable
        Get
            Return odt_TaskSumm
        End Get
        Set(ByVal value As DataTable)
            odt_TaskSumm = value
        End Set
    End Property

    ''' <summary>
    ''' The day table with the entry that took the day into overtime, when the timesheet asks for
    ''' the overtime reason of that entry.
    ''' </summary>
    Public Property odt_OTTmp() As DataTable
        Get
            Return odt_OTTemp
        End Get
        Set(ByVal value As DataTable)
            odt_OTTemp = value
        End Set
    End Property

    Public Property o_Dayview() As Infragistics.Win.UltraWinSchedule.UltraDayView
        Get
            Return o_Day
        End Get
        Set(ByVal value As Infragistics.Win.UltraWinSchedule.UltraDayView)
            o_Day = value
        End Set
    End Property

    Public Property wl_EmployeeID() As Long
        Get
            Return wl_EmpID
        End Get
        Set(ByVal value As Long)
            wl_EmpID = value
        End Set
    End Property

    ''' <summary>
    ''' wp_RetOTDetails shows this value in lblOtHrs as it stands, with no rounding.
    ''' </summary>
    Public Property OTHrs() As Double
        Get
            Return wd_OTHrs
        End Get
        Set(ByVal value As Double)
            wd_OTHrs = value
        End Set
    End Property

    Public Property RreadOnly() As Boolean
        Get
            Return wb_ReadOnly
        End Get
        Set(ByVal value As Boolean)
            wb_ReadOnly = value
        End Set
    End Property

    Public Property HolidayID() As Long
        Get
            Return wl_HllID
        End Get
        Set(ByVal value As Long)
            wl_HllID = value
        End Set
    End Property

    Public Property ReqLeaveID() As Long
        Get
            Return wl_RlID
        End Get
        Set(ByVal value As Long)
            wl_RlID = value
        End Set
    End Property

    Public Property LeaveID() As Long
        Get
            Return wl_LvID
        End Get
        Set(ByVal value As Long)
            wl_LvID = value
        End Set
    End Property

    Public Property HalfDay() As Long
        Get
            Return wl_HlfDay
        End Get
        Set(ByVal value As Long)
            wl_HlfDay = value
        End Set
    End Property

    ''' <summary>
    ''' The date of an approved forgot-timesheet request of the day, empty when there is none.
    ''' </summary>
    Public Property ForGotTmsDate() As String
        Get
            Return ws_ForGotTmsDate
        End Get
        Set(ByVal value As String)
            ws_ForGotTmsDate = value
        End Set
    End Property
#End Region

#Region "Interface Routines"
    ''' <summary>
    ''' Clears the three error marks first so that no mark from an earlier attempt stays on. It
    ''' stops at the first failed check and selects the tab that holds the faulty control. If an
    ''' exception occurs, it shows a message and falls off the end of the function, which returns
    ''' the Boolean default of False, so btnSave_Click saves nothing.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            epTimeDetails.SetError(cboTask, "")
            epTimeDetails.SetError(cboSubTask, "")
            epTimeDetails.SetError(cboOTReason, "")

            If cboTask.SelectedValue Is Nothing Then
                epTimeDetails.SetError(cboTask, "Please select the Task")
                utcTimeDetails.Tabs("General").Selected = True
                Return False
            End If
            ' A task with active sub tasks needs one of them.
            If lblSubTask.Text = "Sub Task *" And cboSubTask.SelectedValue Is Nothing Then
                epTimeDetails.SetError(cboSubTask, "Please select the Sub Task")
                utcTimeDetails.Tabs("General").Selected = True
                Return False
            End If
            ' For example, with wb_FwdCapture False, a day one past today fails here and no error
            ' mark is set, only the message box.
            If wb_FwdCapture = False And o_MonthView.CalendarInfo.ActiveDay.Date > Today Then
                MsgBox("The Task cannot be forward capture", MsgBoxStyle.Critical, "TimeTracker")
                Return False
            End If
            ' The reason is required only after wp_RetOTDetails has enabled the combo and the
            ' edition keeps the OT tab visible; wp_SetControlEdition hides that tab for every
            ' edition it lists.
            If cboOTReason.Enabled And utcTimeDetails.Tabs("OT").Visible And cboOTReason.SelectedValue Is Nothing Then
                epTimeDetails.SetError(cboOTReason, "Please select the OT Reason")
                utcTimeDetails.Tabs("OT").Selected = True
                Return False
            End If

            ' The entry is tried against the other entries of the day before it is saved.
            odt_Temp = odt_TimeDet.Copy()
            If wl_TimeDetID = 0 Then
                wp_AddTemp()
            Else
                wp_EditTemp()
            End If
            ' A True result from wf_CheckDuplicateTime makes the entry invalid.
            Return Not wf_CheckDuplicateTime()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    ''' <summary>
    ''' The first entry of a day: the day's Timesheet row is made, then the entry is saved into it
    ''' as wp_Edit saves an entry on any other day.
    ''' </summary>
    Sub wp_Add() Implements ITransaction.wp_Add
        ' The transaction covers only the Timesheet insert; wp_Edit runs after it is committed.
        Dim lo_Trans As New clsDataStore.Access.Transaction
        Try
            ' Returns before any row is written, so nothing is rolled back in that case.
            If wf_TrialCapReached() Then Exit Sub
            lo_Trans.BeginTransaction()
            ' Stores the value that InsertStatement returns in wl_TmID. Once it is nonzero, the
            ' next save from this form calls wp_Edit, because btnSave_Click chooses wp_Add only
            ' while wl_TmID is 0.
            wl_TmID = lo_Trans.InsertStatement("INSERT INTO Timesheet(tmDate,empID) VALUES(@p0,@p1)", Format(o_MonthView.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd"), wl_EmpID)
            lo_Trans.CommitTransaction()
            wp_Edit()
        Catch ex As Exception
            lo_Trans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Sub wp_Delete() Implements ITransaction.wp_Delete
        'NOT USING FOR THIS FORM: an entry is deleted from the timesheet's day view
    End Sub

    ''' <summary>
    ''' Empties the entry for the next one of the day.
    ''' </summary>
    Sub wp_Clear() Implements ITransaction.wp_Clear
        ' Keeps wl_TmID, so the next entry goes under the same day's Timesheet row. Resetting
        ' wl_TimeDetID makes the next save insert a new entry instead of editing this one.
        Try
            wl_TimeDetID = 0
            cboProject.SelectedIndex = -1
            cboWork.SelectedIndex = -1
            cboTask.SelectedIndex = -1
            ' Called after the task is cleared, so the sub task controls refresh for a state with
            ' no task selected.
            wp_ShowSubTask()
            txtDescription.Text = ""
            epTimeDetails.SetError(cboTask, "")
            epTimeDetails.SetError(cboSubTask, "")
            epTimeDetails.SetError(cboOTReason, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Procedures"
    ''' <summary>
    ''' The tabs follow the attachment settings and the edition, as the timesheet's groups do.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        ' The tabs are first set from the BasCommon flags and then hidden by edition. For example,
        ' a Professional edition with DMSEnable True shows only the Attachment tab among the four.
        ' An edition not listed keeps the flag values and the OT tab as designed.
        Try
            utcTimeDetails.Tabs("Link").Visible = BasCommon.LinkEnable
            utcTimeDetails.Tabs("Attachment").Visible = BasCommon.DMSEnable
            utcTimeDetails.Tabs("FTP").Visible = BasCommon.FTPEnable
            Select Case lg_Edition
                Case eEdition.Lite, eEdition.Standard, eEdition.MyEdition, eEdition.Basic
                    utcTimeDetails.Tabs("Link").Visible = False
                    utcTimeDetails.Tabs("Attachment").Visible = False
                    utcTimeDetails.Tabs("FTP").Visible = False
                    utcTimeDetails.Tabs("OT").Visible = False
                Case eEdition.Professional, eEdition.Premium
                    utcTimeDetails.Tabs("Link").Visible = False
                    utcTimeDetails.Tabs("FTP").Visible = False
                    utcTimeDetails.Tabs("OT").Visible = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A day in overtime shows its hours and the reason already given for them.
    ''' </summary>
    Private Sub wp_RetOTDetails()
        Dim ldt_OT As DataTable
        Try
            cboOTReason.Enabled = True
            txtOTDescription.Enabled = True
            ' The Double is joined as text, so 1.5 shows as "OT hrs : 1.5".
            lblOtHrs.Text = "OT hrs : " & wd_OTHrs
            ' When no row matches wl_OTID, the reason combo and description keep whatever they
            ' held, and both stay enabled.
            ldt_OT = clsDataStore.Access.FillStatement("SELECT ortReason_usrcID,ortDescription FROM OTReasonTimesheet WHERE ortID = @p0", wl_OTID)
            If ldt_OT.Rows.Count > 0 Then
                cboOTReason.SelectedValue = ldt_OT.Rows(0)("ortReason_usrcID")
                ' Appending an empty string turns a DBNull description into empty text instead of
                ' raising an error.
                txtOTDescription.Text = ldt_OT.Rows(0)("ortDescription") & ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Events"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_Isvalid() Then
                ' wl_TmID is 0 while the day has no Timesheet row, and in that case wp_Add creates
                ' the row before saving the entry.
                If wl_TmID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                ' Saving the day of an approved forgot-timesheet request uses up the request.
                If ws_ForGotTmsDate & "" <> "" AndAlso CDate(ws_ForGotTmsDate) = o_MonthView.CalendarInfo.ActiveDay.Date Then
                    ' The modified date is taken from ObjectForm.gdt_SQLDate, not from the local
                    ' clock.
                    clsDataStore.Access.UpdateStatement("UPDATE ForgotTimesheetRequest SET ftrModifiedDate = @p0 WHERE empID = @p1 AND ftrTimesheetDate = @p2", Format(ObjectForm.gdt_SQLDate, "yyyy-MM-dd"), wl_EmpID, Format(o_MonthView.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd"))
                End If
                ' Reached only after a valid save. When validation fails, the form stays open with
                ' the error marks or message showing.
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' Placed outside the Try, so the cursor is restored after a handled error as well.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        wp_Clear()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnHrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHrs.Click
        Try
            ' Opens the hours menu 10 pixels right of and 15 pixels below the button's top-left
            ' corner.
            cmsHrs.Show(btnHrs, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub cboProject_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.SelectionChangeCommitted
        Try
            ' A committed project choice refills the work list for that project.
            ' SelectionChangeCommitted does not fire when code sets the selection, as wp_Clear
            ' does.
            wp_ShowWorkByProject()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub grdTaskLink_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTaskLink.CellClick
        Try
            If grdTaskLink.CurrentRow IsNot Nothing Then
                ' CLng raises an error on a DBNull cell; the Catch reports it and the previous ID
                ' stays in place.
                wl_LnkStcID = CLng(grdTaskLink.CurrentRow.Cells("TskLnkStaticID").Value)
                epTimeDetails.SetError(grdTaskLink, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub grdTskAtt_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTskAtt.CellClick
        Try
            If grdTskAtt.CurrentRow IsNot Nothing Then
                wl_AttStcID = CLng(grdTskAtt.CurrentRow.Cells("TskAttStaticID").Value)
                ' Both IDs come from the same clicked row, so the attachment static ID and atmdID
                ' always describe one attachment.
                wl_AtmdID = CLng(grdTskAtt.CurrentRow.Cells("atmdID").Value)
                epTimeDetails.SetError(grdTskAtt, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The renderers are assigned after InitializeComponent because the tool strip and context
    ''' menus are created there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer
        cmsHrs.Renderer = New ClsToolbarRenderer
        cmsLink.Renderer = New ClsToolbarRenderer
        cmsAttachment.Renderer = New ClsToolbarRenderer
        cmsAttachmentS.Renderer = New ClsToolbarRenderer
    End Sub

End Class

' Wires the steps of a setup wizard form. Radio buttons enable or disable their related inputs,
' and a task-category combo box fills a task list. List items are copied into multi-line text
' boxes without repeating a line, a folder is picked for the DMS path, and buttons move between
' tab pages and swap images on hover. When the license has a user limit, the employee box is
' capped against the count of active employees. wp_AddHolidays turns checked weekdays in a date
' range into holiday rows, writing them through OTrans and keeping the header value in the shared
' field wl_HlID. Each event handler shows its own errors in a critical message box, while
' wp_AddHolidays passes them to its caller.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Events fired on simple transactions"
    ''' <summary>
    ''' This handler and rbProject_CheckedChanged set the same two controls in opposite directions.
    ''' Both fire when the pair flips, so they must stay mirror images or the last one to run will
    ''' decide the result.
    ''' </summary>
    Private Sub rbNoProject_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNoProject.CheckedChanged
        Try
            If rbNoProject.Checked = True Then
                txtProject.Enabled = False
                cboProjectManager.Enabled = False
            Else
                txtProject.Enabled = True
                cboProjectManager.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub rbProject_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbProject.CheckedChanged
        Try
            If rbProject.Checked = True Then
                txtProject.Enabled = True
                cboProjectManager.Enabled = True
                ' Focus is moved only when the project option becomes checked, so the user can
                ' type the project name at once.
                txtProject.Focus()
            Else
                txtProject.Enabled = False
                cboProjectManager.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Pairs with rbCOT_CheckedChanged. The overtime hours and reason boxes are usable only while
    ''' rbNNCOT is unchecked.
    ''' </summary>
    Private Sub rbNNCOT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNNCOT.CheckedChanged
        Try
            If rbNNCOT.Checked = True Then
                txtOTHours.Enabled = False
                txtOTReason.Enabled = False
            Else
                txtOTHours.Enabled = True
                txtOTReason.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub rbCOT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCOT.CheckedChanged
        Try
            If rbCOT.Checked = True Then
                txtOTHours.Enabled = True
                txtOTReason.Enabled = True
            Else
                txtOTHours.Enabled = False
                txtOTReason.Enabled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Pairs with rbAllow_CheckedChanged, which sets txtBDEntry the opposite way, so both handlers
    ''' agree whichever radio button flips.
    ''' </summary>
    Private Sub rbDNAllow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDNAllow.CheckedChanged
        Try
            If rbDNAllow.Checked = True Then
                txtBDEntry.Enabled = False
            Else
                txtBDEntry.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub rbAllow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAllow.CheckedChanged
        Try
            If rbAllow.Checked = True Then
                txtBDEntry.Enabled = True
            Else
                txtBDEntry.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub cboTask_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTask.SelectedIndexChanged

    End Sub

#End Region

#Region "Adding list boxes through combobox changes"
    ''' <summary>
    ''' SelectionChangeCommitted is raised for a choice the user commits, not when code sets
    ''' SelectedIndex, so setting the index in code leaves lstTask as it was. Each known index first
    ''' clears the list and then loads its own fixed items. Any other index, including -1 for no
    ''' selection, leaves the list empty.
    ''' </summary>
    Private Sub cboTask_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTask.SelectionChangeCommitted
        ' The wait cursor is put back after the Try block. Because Catch swallows the error, the
        ' arrow is restored even when filling the list fails.
        Cursor = Cursors.WaitCursor
        Try
            If cboTask.SelectedIndex = 0 Then
                lstTask.Items.Clear()
                lstTask.Items.Add("Requirement Analysis")
                lstTask.Items.Add("Architecture Designing")
                lstTask.Items.Add("Coding")
                lstTask.Items.Add("Documentation")
                lstTask.Items.Add("Testing")
                lstTask.Items.Add("General")
                lstTask.Items.Add("Implementation")
                lstTask.Items.Add("Billing")

            ElseIf cboTask.SelectedIndex = 1 Then
                lstTask.Items.Clear()
                lstTask.Items.Add("Requirement")
                lstTask.Items.Add("Brochure Design")
                lstTask.Items.Add("Web Design")
                lstTask.Items.Add("Billing")
                lstTask.Items.Add("General")
                lstTask.Items.Add("Concept design")
                lstTask.Items.Add("sketch out")
                lstTask.Items.Add("Implementation")

            ElseIf cboTask.SelectedIndex = 2 Then
                lstTask.Items.Clear()
                lstTask.Items.Add("Assembling")
                lstTask.Items.Add("Cabling")
                lstTask.Items.Add("Configuration")

            ElseIf cboTask.SelectedIndex = 3 Then
                lstTask.Items.Clear()
                lstTask.Items.Add("Teaching")
                lstTask.Items.Add("Exam")
                lstTask.Items.Add("Extra lectures")

            Else
                lstTask.Items.Clear()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Selecting Item in lstbox to textbox"
    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        Try
            ' lstTask.Text is the selected item's text and is empty when nothing is selected, so
            ' the inner checks make a click with no selection do nothing.
            If lstTask.Items.Count > 0 Then
                If lstTask.Text <> "" Then
                    If txtTask.Text = "" Then
                        ' An empty box takes the item as its first line with no separator, so the
                        ' text never starts with a blank line.
                        txtTask.Text = lstTask.Text
                    Else
                        ' The check compares whole lines. An item is skipped only when a line
                        ' already holds exactly that text, so "Requirement" is still added after
                        ' "Requirement Analysis".
                        If Array.IndexOf(txtTask.Lines, lstTask.Text) < 0 Then
                            txtTask.Text = txtTask.Text & vbNewLine & lstTask.Text
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Appends every item of lstTask in list order, using the same whole-line duplicate check as
    ''' btnAddItem_Click. For example, with "Coding" already present and list items Coding, Testing,
    ''' only "Testing" is appended.
    ''' </summary>
    Private Sub btnAddItemAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItemAll.Click
        Try
            Dim lp_y As Integer

            For lp_y = 0 To lstTask.Items.Count - 1
                If txtTask.Text = "" Then
                    ' Only the first item can land here. After that the box is no longer empty and
                    ' the Else branch handles the rest.
                    txtTask.Text = lstTask.Items(lp_y)
                Else
                    If Array.IndexOf(txtTask.Lines, CStr(lstTask.Items(lp_y))) < 0 Then
                        txtTask.Text = txtTask.Text & vbNewLine & lstTask.Items(lp_y)
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same logic as btnAddItem_Click, applied to the expense-type list and text box.
    ''' </summary>
    Private Sub btnItemAddExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAddExp.Click
        Try
            If lstExpenseType.Items.Count > 0 Then
                If lstExpenseType.Text <> "" Then
                    If txtExpenseType.Text = "" Then
                        txtExpenseType.Text = lstExpenseType.Text
                    Else
                        If Array.IndexOf(txtExpenseType.Lines, lstExpenseType.Text) < 0 Then
                            txtExpenseType.Text = txtExpenseType.Text & vbNewLine & lstExpenseType.Text
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same logic as btnAddItemAll_Click, applied to the expense-type list and text box.
    ''' </summary>
    Private Sub btnAddItemAllExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItemAllExp.Click
        Try
            Dim lp_z As Integer

            For lp_z = 0 To lstExpenseType.Items.Count - 1
                If txtExpenseType.Text = "" Then
                    txtExpenseType.Text = lstExpenseType.Items(lp_z)
                Else
                    If Array.IndexOf(txtExpenseType.Lines, CStr(lstExpenseType.Items(lp_z))) < 0 Then
                        txtExpenseType.Text = txtExpenseType.Text & vbNewLine & lstExpenseType.Items(lp_z)
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Closing Form"
    ''' <summary>
    ''' Three buttons close the form directly: this one, btnIntroClose and btnDMSSkip.
    ''' </summary>
    Private Sub btnCloseTnk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseTnk.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnIntroClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntroClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "Directory Selection for DMS"
    Private Sub btnDMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDMS.Click
        Try
            ' The dialog starts at the path already in txtDMSPath. Its result is not read, so
            ' after Cancel, SelectedPath still holds that starting value and the box is rewritten
            ' with the same text.
            Dim ofd_dms As New FolderBrowserDialog
            ofd_dms.SelectedPath = txtDMSPath.Text
            ofd_dms.ShowDialog()
            ' An empty path leaves txtDMSPath untouched. This covers the case where the box was
            ' empty and no folder was chosen.
            If ofd_dms.SelectedPath <> "" Then
                txtDMSPath.Text = ofd_dms.SelectedPath.ToString
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnDMSSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDMSSkip.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#End Region

#Region "Previous and next tanks"
    Private Sub btnPrevBDE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevBDE.Click
        Try
            ' Navigation works by selecting a tab page of tcTTWizard. The previous step is the
            ' tpBDEntry page and the next one is tpThankyou.
            Me.tcTTWizard.SelectedTab = Me.tpBDEntry
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNxtTnk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtTnk.Click
        Try
            Me.tcTTWizard.SelectedTab = Me.tpThankyou
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "ButtonMouseEnterLeaveEvents"
    ''' <summary>
    ''' Each button in this region gets an orange image while the pointer rests on it, and its
    ''' normal image back on leave. MouseHover fires after the pointer pauses, not the moment it
    ''' enters.
    ''' </summary>
    Private Sub btnDMSSkip_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDMSSkip.MouseHover
        Try
            btnDMSSkip.BackgroundImage = My.Resources.skip_orange_wizard
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnDMSSkip_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDMSSkip.MouseLeave
        Try
            btnDMSSkip.BackgroundImage = My.Resources.skip_gray_wizard
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnPrevBDE_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevBDE.MouseHover
        Try
            btnPrevBDE.BackgroundImage = My.Resources.orange_left
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    Private Sub btnPrevBDE_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevBDE.MouseLeave
        Try
            btnPrevBDE.BackgroundImage = My.Resources.green_left

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    Private Sub btnNxtTnk_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtTnk.MouseHover
        Try
            btnNxtTnk.BackgroundImage = My.Resources.orange_right

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    Private Sub btnNxtTnk_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtTnk.MouseLeave
        Try
            btnNxtTnk.BackgroundImage = My.Resources.green_right

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#End Region

#Region " Users Limit Checking  "

    Private Sub txtEmployee_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmployee.Leave
        Try
            ' A license type of 0 skips the check. Every other value compares the employees being
            ' added against og_License.NoOfUsers.
            Select Case lg_LicenseType
                Case 0
                    'No limit for users
                Case Else
                    ' Every line of txtEmployee counts as one user to add, blank lines included.
                    Dim arrTempLines() As String = txtEmployee.Lines
                    Dim lpNoOfUsers As Long
                    ' Only active employees count toward the limit. The active flag is written in
                    ' whatever form ClsValueParser.BooleanValue gives for True.
                    lpNoOfUsers = clsDataStore.Access.GetSingleValue _
                    ("SELECT COUNT(empID) FROM Employee WHERE empIsActive = " & ClsValueParser.BooleanValue(True))
                    Dim NoOfAddingUsers As Long = arrTempLines.Length + lpNoOfUsers
                    ' This is the excess over the limit. For example, with 10 licensed users, 8
                    ' active and 4 lines entered, the total is 12 and the excess is 2.
                    Dim lpMaxUsersExceed As Long = NoOfAddingUsers - og_License.NoOfUsers
                    If NoOfAddingUsers > og_License.NoOfUsers Then
                        Dim OpMsgBox As Long = MsgBox("Your no. of Licensed user(s) have exceeded the max " & _
                                "limit of " & og_License.NoOfUsers & " user(s)" & vbNewLine & "Do you wish to Continue?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "TimeTracker")
                        ' Yes keeps only the first lines that fit. In the example, 4 - 2 = 2 lines
                        ' stay and the last 2 are dropped. No leaves the box unchanged.
                        If OpMsgBox = MsgBoxResult.Yes Then
                            Dim lpEmpList((Me.txtEmployee.Lines.Length - lpMaxUsersExceed) - 1) As String
                            Array.Copy(Me.txtEmployee.Lines, lpEmpList, (Me.txtEmployee.Lines.Length - lpMaxUsersExceed))
                            Me.txtEmployee.Lines = lpEmpList
                        End If

                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region
#Region "Addind holidays function"

    'Adds the checked week days within the selected date range as weekly off holidays
    Private Sub wp_AddHolidays()
        ' Builds two in-memory tables. obj_wk holds every date in the range with its weekday
        ' number, and obj_hl holds the dates picked as weekly offs. The rows of obj_hl are then
        ' inserted through OTrans.
        Dim da_FromDate As Date
        Dim da_ToDate As Date
        Dim in_sun As Long
        Dim in_mon As Long
        Dim in_sat As Long
        Dim in_fri As Long
        Dim in_thu As Long
        Dim in_wed As Long
        Dim in_tue As Long
        Dim str_insHoli As String
        Dim rw_holiList As System.Data.DataRow
        Dim rw_holiListMain As System.Data.DataRow
        Dim obj_hl As New System.Data.DataTable
        Dim in_days As Long
        Dim obj_wk As System.Data.DataTable
        Dim str_rowSelection As String

        Try
            ' This name is used for the Holiday header row that all the inserted dates hang from.
            str_rowSelection = "General List"


            obj_hl.Columns.Add().ColumnName = "hllDate"
            obj_hl.Columns("hllDate").DataType = GetType(DateTime)

            obj_hl.Columns.Add().ColumnName = "hllName"
            obj_hl.Columns("hllName").DataType = GetType(String)
            obj_hl.Columns("hllName").DefaultValue = ""

            da_FromDate = dtpFromDate.Value.Date
            da_ToDate = dtpToDate.Value.Date

            ' DateDiff counts whole days between the dates, and adding 1 makes the range include
            ' both ends. For example, the 1st to the 7th gives 6 + 1 = 7 days. If the end date is
            ' before the start date, the count is 0 or less and the loop below adds no rows.
            in_days = DateDiff(DateInterval.Day, da_FromDate, da_ToDate)
            in_days = in_days + 1

            ' Each checked day takes its number from Weekday with the default Sunday-first week,
            ' so Sunday = 1 up to Saturday = 7. An unchecked day is set to 0. Weekday never
            ' returns 0, so unchecked days can never match below.
            If chkSunday.Checked = True Then
                in_sun = 1
            Else
                in_sun = 0
            End If

            If chkMonday.Checked = True Then
                in_mon = 2
            Else
                in_mon = 0
            End If

            If chkTuesday.Checked = True Then
                in_tue = 3
            Else
                in_tue = 0
            End If

            If chkWednesday.Checked = True Then
                in_wed = 4
            Else
                in_wed = 0
            End If

            If chkThursday.Checked = True Then
                in_thu = 5
            Else
                in_thu = 0
            End If

            If chkFriday.Checked = True Then
                in_fri = 6
            Else
                in_fri = 0
            End If

            If chkSaturday.Checked = True Then
                in_sat = 7
            Else
                in_sat = 0
            End If

            'Building the days of the range
            obj_wk = New System.Data.DataTable
            obj_wk.Columns.Add().ColumnName = "Date"
            obj_wk.Columns("Date").DataType = GetType(DateTime)

            obj_wk.Columns.Add().ColumnName = "WeekDay"
            obj_wk.Columns("WeekDay").DataType = GetType(Long)
            obj_wk.Columns("WeekDay").DefaultValue = 0

            ' One row per calendar day from da_FromDate onward. The weekday is stored next to the
            ' date so the selection loop only compares numbers.
            For lp_r As Integer = 0 To CInt(in_days - 1)
                Dim rw_wk As System.Data.DataRow = obj_wk.NewRow
                rw_wk("Date") = da_FromDate.AddDays(lp_r)
                rw_wk("WeekDay") = Weekday(rw_wk("Date"))
                obj_wk.Rows.Add(rw_wk)
            Next
            'Selecting the holidays
            For Each rw_holiList In obj_wk.Rows
                ' A date is picked when its weekday equals any non-zero day code. With only
                ' Saturday and Sunday checked, a 7-day range yields exactly its two weekend dates.
                If rw_holiList("WeekDay") = in_sun _
                    Or rw_holiList("WeekDay") = in_mon _
                    Or rw_holiList("WeekDay") = in_tue _
                    Or rw_holiList("WeekDay") = in_wed _
                    Or rw_holiList("WeekDay") = in_thu _
                    Or rw_holiList("WeekDay") = in_fri _
                    Or rw_holiList("WeekDay") = in_sat _
                Then
                    rw_holiListMain = obj_hl.NewRow
                    rw_holiListMain("hllDate") = rw_holiList("Date")
                    rw_holiListMain("hllName") = "Weekly off"
                    obj_hl.Rows.Add(rw_holiListMain)
                End If
            Next

            ' The header row is inserted only when at least one date was picked, so a range with
            ' no matching weekdays writes nothing to the database.
            If obj_hl.Rows.Count > 0 Then
                str_insHoli = "INSERT INTO Holiday(hlName,hlIsActive) VALUES('" & str_rowSelection & "',1)"
                ' The value InsertStatement returns for the header is kept in the shared field
                ' wl_HlID and written as hlID on every list row below.
                wl_HlID = OTrans.InsertStatement(str_insHoli)
            End If
            For Each rw_holiList In obj_hl.Rows
                Dim str_date As String
                Dim str_HllName As String
                ' The date goes into the SQL text as a quoted yyyy-MM-dd literal, so the format
                ' does not depend on the machine's date settings.
                str_date = "'" & VB.Format(rw_holiList("hllDate"), "yyyy-MM-dd") & "'"
                str_HllName = rw_holiList("hllName")
                ' Doubling single quotes keeps a name that contains an apostrophe from ending the
                ' SQL string literal early.
                str_HllName = str_HllName.Replace("'", "''")
                str_insHoli = "INSERT INTO HolidayList(hlID,hllDate,hllName)" & _
                    "VALUES(" & wl_HlID & "," & str_date & ",'" & str_HllName & "')"
                OTrans.InsertStatement(str_insHoli)

            Next

        Catch ex As Exception
            ' Unlike the event handlers, this routine shows no message box. The exception goes to
            ' the caller, which must handle it.
            Throw ex
        End Try
    End Sub
#End Region

End Class

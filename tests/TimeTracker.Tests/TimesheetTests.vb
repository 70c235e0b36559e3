Imports Infragistics.Win.UltraWinSchedule

''' <summary>
''' The day timesheet: frmTimeSheet opened as the menu opens it, its entries written
''' through frmTimeDetails, the day's attachments and links, its overtime reason, and the locks.
''' </summary>
Public Class TimesheetTests

    ''' <summary>
    ''' Id of the task made in the constructor. Entries are entered against it, and rows inserted
    ''' straight into TimesheetDetail use it as their tsID.
    ''' </summary>
    Private ReadOnly wl_TaskID As Long

    ''' <summary>
    ''' A fresh database with an employee signed in (base hours 8) and a task assigned to them.
    ''' </summary>
    Public Sub New()
        ' xUnit makes a new instance of the class for each Fact, so each test starts on its own
        ' new database and settings file. Any rows a test inserts are therefore the only ones
        ' besides what the schema script adds.
        TestDatabase.Create()
        ' @p0 is bound to True for empIsActive. profID 8 is the profile that gl_ProfileID names
        ' below and whose ProfileRights row the add-right test changes.
        clsDataStore.Access.InsertStatement("INSERT INTO Employee(empName, empLoginID, empPassword, profID, empIsActive, empbasehrs) VALUES('Asha Rao', 'asha', 'x', 8, @p0, 8)", True)
        ' The employee id is read back by login rather than assumed. Everything the tests insert
        ' or read for the day is keyed on gl_EmpID.
        gl_EmpID = CLng(clsDataStore.Access.GetSingleValue("SELECT empID FROM Employee WHERE empLoginID = 'asha'"))
        gl_ProfileID = 8
        ' Tests compare the form's active day and the rows' tmDate with Today, so the program's
        ' notion of the current date is set to match.
        gdt_SQLDate = Today
        ' Lite is the starting edition; per the notes test it hides the notes. Tests that need
        ' notes, attachments, links or overtime switch to Online_Standard before opening the form.
        lg_Edition = eEdition.Lite
        ' Attachments, FTP and links start off; the attachment and link tests turn on only the one
        ' they use.
        DMSEnable = False
        FTPEnable = False
        LinkEnable = False
        ' @p0 (True) fills tsIsActive and tsIncludeInWrkHrs, and @p1 (False) fills tsFwdCapture.
        ' That is why the lock test's entry for tomorrow is refused with "The Task cannot be
        ' forward capture".
        clsDataStore.Access.InsertStatement("INSERT INTO Task(tsName, tsIsActive, tsIncludeInWrkHrs, tsFwdCapture) VALUES('Design', @p0, @p0, @p1)", True, False)
        ' The database is new and this is the test's only Task insert, so MAX(tsID) is the row
        ' just added.
        wl_TaskID = CLng(clsDataStore.Access.GetSingleValue("SELECT MAX(tsID) FROM Task"))
        ' Assigns the task to the signed-in employee; every entry the tests make picks this task.
        clsDataStore.Access.InsertStatement("INSERT INTO EmployeeTask(empID, tsID) VALUES(@p0, @p1)", gl_EmpID, wl_TaskID)
    End Sub

    ''' <summary>The timesheet as the menu's My Timesheet opens it.</summary>
    Private Shared Function OpenTimesheet() As frmTimeSheet
        ' Cleared before the click so the reference returned below is the one this menu click
        ' sets, not a form left over from an earlier call.
        ObjectForm.objfrmTimeSheet = Nothing
        ' The main window is not shown in the tests, so the timesheet is a window of its own.
        ow_Main = Nothing
        ' The click runs the menu item's own handler on the default instance of frmMainEnterprise.
        ' The main form itself never needs to be shown for the timesheet to open.
        TimeTracker.My.MyProject.Forms.frmMainEnterprise.tsmiDTimesheet.PerformClick()
        Return ObjectForm.objfrmTimeSheet
    End Function

    ''' <summary>
    ''' Fills the entry dialog when it shows: the times and, picked as a user picks it, the task;
    ''' then Save. Check sees the dialog after Save, before it is closed if Save left it open.
    ''' </summary>
    Private Shared Sub EnterTime(ByVal Helper As FormTestHelper, ByVal FromTime As String, ByVal ToTime As String, ByVal TaskID As Object, Optional ByVal Check As Action(Of frmTimeDetails) = Nothing)
        ' Only registers the callback; the dialog opens on the later tsmAdd or tsmEdit click.
        ' EnterTime must therefore come before that click. Inside, the order is times, then task,
        ' then Save, then Check.
        Helper.WhenShown(Of frmTimeDetails)(Sub(f)
                                                                ' "09:30" parses to a TimeSpan of 9.5 hours, so the
                                                                ' picker gets today at 09:30. The date part is
                                                                ' always today.
                                                                f.dtpFromTime.Value = Today.Add(TimeSpan.Parse(FromTime))
                                                                f.dtpToTime.Value = Today.Add(TimeSpan.Parse(ToTime))
                                                                ' Passing Nothing leaves the task unpicked, which
                                                                ' the refusal test uses to get the missing-task
                                                                ' error.
                                                                If TaskID IsNot Nothing Then Pick(f.cboTask, TaskID)
                                                                f.btnSave.PerformClick()
                                                                ' Runs after Save, so Check reads the error
                                                                ' providers as validation left them.
                                                                If Check IsNot Nothing Then Check(f)
                                                                ' A Save that closes the dialog leaves it invisible
                                                                ' and nothing more is done. A refused Save leaves it
                                                                ' showing, and closing it here ends that entry
                                                                ' attempt.
                                                                If f.Visible Then f.Close()
                                                            End Sub)
    End Sub

    ''' <summary>Chooses a value in a list as the user does, which commits the choice.</summary>
    Private Shared Sub Pick(ByVal List As ComboBox, ByVal Value As Object)
        ' Setting SelectedValue in code does not raise SelectionChangeCommitted in WinForms; only
        ' a user's choice does. So the protected OnSelectionChangeCommitted is invoked through
        ' reflection to run the handlers the form hangs on that event.
        List.SelectedValue = Value
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Selects the entry starting at FromTime in the day view, as a click on it does.</summary>
    Private Shared Sub ClickEntry(ByVal Timesheet As frmTimeSheet, ByVal FromTime As String)
        ' The selected-appointments collection offers no way to add here. Its non-public Items
        ' list is filled directly instead.
        Dim lo_Selected As Object = Timesheet.udvDay.CalendarInfo.SelectedAppointments
        Dim lo_Items As List(Of Appointment) = lo_Selected.GetType().GetField("Items", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(lo_Selected)
        ' Emptied first so only the entry at FromTime ends up selected, whatever was selected
        ' before.
        lo_Items.Clear()
        For li_Index As Integer = 0 To Timesheet.udvDay.CalendarInfo.Appointments.Count - 1
            ' Matching compares StartDateTime formatted as "HH:mm", so FromTime must be 24-hour
            ' with a leading zero, as in "09:00". Every entry starting then is selected; a time
            ' with no entry leaves the selection empty.
            If Timesheet.udvDay.CalendarInfo.Appointments(li_Index).StartDateTime.ToString("HH:mm") = FromTime Then lo_Items.Add(Timesheet.udvDay.CalendarInfo.Appointments(li_Index))
        Next
        ' The protected Control.OnClick raises the day view's Click with the selection already in
        ' place. The form's Edit and Delete then act on it.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Timesheet.udvDay, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Types into a box as the keyboard does, a key press for each character (vbCr is Enter).</summary>
    Private Shared Sub TypeKeys(ByVal Box As Control, ByVal Text As String)
        ' WndProc is protected, so it is reached through reflection and fed messages as if they
        ' came from the keyboard.
        Dim lo_WndProc As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each lc_Char As Char In Text
            ' &H102 is the Windows WM_CHAR message, with the character code in wParam. Box.Handle
            ' creates the control's window if it has none yet. vbCr goes through as code 13, and
            ' the notes test expects it saved as Environment.NewLine.
            lo_WndProc.Invoke(Box, New Object() {Message.Create(Box.Handle, &H102, New IntPtr(AscW(lc_Char)), IntPtr.Zero)})
        Next
    End Sub

    ''' <summary>
    ''' Reads one column of the employee's Timesheet row for a day, offset from Today by Day. For
    ''' example, DayValue("tmNoOfHours", -3) reads the row three days back. The cap test expects
    ''' Nothing when the day has no row.
    ''' </summary>
    Private Shared Function DayValue(ByVal Column As String, Optional ByVal Day As Integer = 0) As Object
        ' The date is passed as a yyyy-MM-dd string, the same form the tests use when inserting
        ' tmDate. Column is joined into the SQL text, so it must be a plain column name.
        Return clsDataStore.Access.GetSingleValue("SELECT " & Column & " FROM Timesheet WHERE empID = @p0 AND tmDate = @p1", gl_EmpID, Today.AddDays(Day).ToString("yyyy-MM-dd"))
    End Function

    Private Shared Function Count(ByVal Table As String) As Long
        ' Counts a whole table with no filter. That is meaningful only because each test starts on
        ' its own database.
        Return CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM " & Table))
    End Function

    <Fact>
    Public Sub Timesheet_AddsEditsAndDeletesTheEntriesOfTheDay()
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            ' The form opens on today.
            Assert.Equal(Today, lo_Form.umvmMonth.CalendarInfo.ActiveDay.Date)

            ' Two entries: the first makes the day's Timesheet row, the total shows their sum.
            EnterTime(lo_Helper, "09:00", "10:30", wl_TaskID)
            ' Opens the entry dialog, which the callback from EnterTime fills and saves.
            lo_Form.tsmAdd.PerformClick()
            EnterTime(lo_Helper, "11:00", "12:00", wl_TaskID)
            lo_Form.tsmAdd.PerformClick()
            Assert.Empty(lo_Helper.Messages)
            ' The label is "Total hrs" followed by three spaces and the day's sum. Here 1.5
            ' (09:00-10:30) plus 1 (11:00-12:00) makes 2.5, the same figure kept in tmNoOfHours.
            Assert.Equal("Total hrs   2.5", lo_Form.lblTotal.Text)
            Assert.Equal(2.5, CDbl(DayValue("tmNoOfHours")))
            Assert.Equal(2L, Count("TimesheetDetail"))
            Assert.Equal(2, lo_Form.udvDay.CalendarInfo.Appointments.Count)
            ' The month view marks the day with entries.
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, lo_Form.umvmMonth.CalendarLook.DaysOfYearLook(Today).Appearance.FontData.Bold)

            ' The first one edited to 09:00-09:30.
            ClickEntry(lo_Form, "09:00")
            ' ClickEntry selected the 09:00 entry, so Edit opens it. Shortening it to half an hour
            ' leaves 0.5 + 1 = 1.5.
            EnterTime(lo_Helper, "09:00", "09:30", wl_TaskID)
            lo_Form.tsmEdit.PerformClick()
            Assert.Equal("Total hrs   1.5", lo_Form.lblTotal.Text)
            Assert.Equal(1.5, CDbl(DayValue("tmNoOfHours")))

            ' The second one deleted, the question answered Yes.
            ClickEntry(lo_Form, "11:00")
            ' Set before Delete so the helper answers the confirmation with Yes.
            lo_Helper.Answer = DialogResult.Yes
            lo_Form.tsmDelete.PerformClick()
            ' Removing the one-hour entry leaves 1.5 - 1 = 0.5. The detail row is gone too,
            ' leaving one.
            Assert.Equal(0.5, CDbl(DayValue("tmNoOfHours")))
            Assert.Equal(1L, Count("TimesheetDetail"))
            Assert.Equal("Total hrs   0.5", lo_Form.lblTotal.Text)
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Timesheet_ShowsTheDayPickedWithTheArrows()
        ' Yesterday gets a three-hour day. It is the first Timesheet row in the new database,
        ' which is why the detail below uses tmID 1.
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID, tmNoOfHours) VALUES(@p0, @p1, 3)", Today.AddDays(-1).ToString("yyyy-MM-dd"), gl_EmpID)
        clsDataStore.Access.InsertStatement("INSERT INTO TimesheetDetail(tmID, tsID, tmdFromTime, tmdToTime, tmdNoOfHours, tmdtNotes) VALUES(1, @p0, '10:00', '13:00', 3, '')", wl_TaskID)
        ' Holiday list 1 gets one named day a month ahead, and the employee is put on that list.
        clsDataStore.Access.InsertStatement("INSERT INTO Holiday(hlName, hlIsActive) VALUES('Office', @p0)", True)
        clsDataStore.Access.InsertStatement("INSERT INTO HolidayList(hlID, hllDate, hllName) VALUES(1, @p0, 'Founders Day')", Today.AddMonths(1).ToString("yyyy-MM-dd"))
        clsDataStore.Access.UpdateStatement("UPDATE Employee SET hlID = 1 WHERE empID = @p0", gl_EmpID)
        ' A row the day after the holiday gives next month entries. The comment below ties showing
        ' holidays to a month with entries.
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID) VALUES(@p0, @p1)", Today.AddMonths(1).AddDays(1).ToString("yyyy-MM-dd"), gl_EmpID)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            Assert.Equal("Total hrs   0", lo_Form.lblTotal.Text)
            ' Each arrow moves one day. lblDate shows only the day of the month ("dd"), and the
            ' total follows the day shown.
            lo_Form.btnPrev.PerformClick()
            Assert.Equal(Today.AddDays(-1), lo_Form.umvmMonth.CalendarInfo.ActiveDay.Date)
            Assert.Equal(Today.AddDays(-1).ToString("dd"), lo_Form.lblDate.Text)
            Assert.Equal("Total hrs   3", lo_Form.lblTotal.Text)
            Assert.Equal(1, lo_Form.udvDay.CalendarInfo.Appointments.Count)
            ' Back to today, which has no entries, so the total reads 0 again.
            lo_Form.btnNext.PerformClick()
            Assert.Equal("Total hrs   0", lo_Form.lblTotal.Text)
            ' The next month (a month with entries) shows its holidays: orange, named on the day.
            lo_Form.btnNxtMnth.PerformClick()
            Assert.Equal(Today.AddMonths(1), lo_Form.umvmMonth.CalendarInfo.ActiveDay.Date)
            Assert.Equal(Drawing.Color.Orange, lo_Form.UltraCalendarLook1.GetDayLook(Today.AddMonths(1), True).Appearance.ForeColor)
            Assert.Equal("Founders Day", lo_Form.lblHoliday.Text)
            Assert.Empty(lo_Helper.Messages)
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Timesheet_EditNotesSavesTheNotesTypedForTheDay()
        ' Lite and the other small editions hide the notes; Online Standard shows them.
        lg_Edition = eEdition.Online_Standard
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            EnterTime(lo_Helper, "09:00", "10:00", wl_TaskID)
            lo_Form.tsmAdd.PerformClick()
            ' Edit Notes, two lines typed, Edit Notes again saves them (the toolbar's Save is hidden).
            lo_Form.btnNotes.PerformClick()
            ' The Enter typed between the lines is saved as Environment.NewLine, as asserted
            ' below.
            TypeKeys(lo_Form.uteNotes, "Met the client" & vbCr & "Sent the plan")
            ' The first click opens the notes for typing and this second one saves them. The box
            ' then turns read-only again.
            lo_Form.btnNotes.PerformClick()
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Assert.Equal("Met the client" & Environment.NewLine & "Sent the plan", DayValue("tmNotes"))
            Assert.True(lo_Form.uteNotes.ReadOnly)
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Timesheet_ShowsAnEntryWithoutNotes()
        ' tmdtNotes is left out of the detail row, so its notes are NULL. The form must load such
        ' an entry without showing any message.
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID, tmNoOfHours) VALUES(@p0, @p1, 2)", Today.ToString("yyyy-MM-dd"), gl_EmpID)
        clsDataStore.Access.InsertStatement("INSERT INTO TimesheetDetail(tmID, tsID, tmdFromTime, tmdToTime, tmdNoOfHours) VALUES(1, @p0, '09:00', '11:00', 2)", wl_TaskID)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            Assert.Empty(lo_Helper.Messages)
            Assert.Equal(1, lo_Form.udvDay.CalendarInfo.Appointments.Count)
            Assert.Equal("Total hrs   2", lo_Form.lblTotal.Text)
            ' Back to the day from the day before: the day is loaded again, by the other loader.
            lo_Form.btnPrev.PerformClick()
            lo_Form.btnNext.PerformClick()
            Assert.Empty(lo_Helper.Messages)
            Assert.Equal("Total hrs   2", lo_Form.lblTotal.Text)
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Timesheet_SavesFractionalHoursWhereTheDecimalSeparatorIsAComma()
        lg_Edition = eEdition.Online_Standard
        ' The stored 1.5 hours is what a comma-decimal culture could write back wrongly as "1,5".
        ' The last assertion checks it is still 1.5 after the notes save.
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID, tmNoOfHours) VALUES(@p0, @p1, 1.5)", Today.ToString("yyyy-MM-dd"), gl_EmpID)
        clsDataStore.Access.InsertStatement("INSERT INTO TimesheetDetail(tmID, tsID, tmdFromTime, tmdToTime, tmdNoOfHours, tmdtNotes) VALUES(1, @p0, '09:00', '10:30', 1.5, '')", wl_TaskID)
        ' Kept so the Finally can restore it, leaving no later test on the German culture even if
        ' a step throws.
        Dim lo_Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            Try
                ' Switched after the form has loaded, so only the notes save runs with a comma as
                ' decimal separator.
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                lo_Form.btnNotes.PerformClick()
                TypeKeys(lo_Form.uteNotes, "Review")
                lo_Form.btnNotes.PerformClick()
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = lo_Culture
            End Try
            Assert.Equal("Record Saved!", lo_Helper.LastMessage)
            Assert.Equal("Review", DayValue("tmNotes"))
            Assert.Equal(1.5, CDbl(clsDataStore.Access.GetSingleValue("SELECT tmdNoOfHours FROM TimesheetDetail")))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Timesheet_KeepsAddingOffWithoutTheAddRight()
        ' @p0 is False, taking the add right of profile 8 for module 1. The add menu and button
        ' come up disabled while the notes button stays enabled.
        clsDataStore.Access.UpdateStatement("UPDATE ProfileRights SET prCanAdd = @p0 WHERE profID = 8 AND modID = 1", False)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            Assert.False(lo_Form.tsmAdd.Enabled)
            Assert.False(lo_Form.btnAdd.Enabled)
            Assert.True(lo_Form.btnNotes.Enabled)
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TimeDetails_RefusesAnEntryWithoutItsTaskOrOverlappingAnother()
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            Dim ls_Error As String = Nothing
            ' The Check callback captures the error the dialog sets on the task list. No Timesheet
            ' row may be created by the refused entry.
            EnterTime(lo_Helper, "09:00", "10:00", Nothing, Sub(f) ls_Error = f.epTimeDetails.GetError(f.cboTask))
            lo_Form.tsmAdd.PerformClick()
            Assert.Equal("Please select the Task", ls_Error)
            Assert.Equal(0L, Count("Timesheet"))

            EnterTime(lo_Helper, "09:00", "10:00", wl_TaskID)
            lo_Form.tsmAdd.PerformClick()
            ' 09:30-10:30 overlaps the saved 09:00-10:00 by half an hour. It is refused with an
            ' "Overlaps With" message and the detail count stays at one.
            EnterTime(lo_Helper, "09:30", "10:30", wl_TaskID)
            lo_Form.tsmAdd.PerformClick()
            Assert.Contains("Overlaps With", lo_Helper.LastMessage)
            Assert.Equal(1L, Count("TimesheetDetail"))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Timesheet_LocksSubmittedBackdatedAndFutureDays()
        ' Entries are allowed one day back.
        clsDataStore.Access.UpdateStatement("UPDATE Employee SET empBackdtEntryDays = 1 WHERE empID = @p0", gl_EmpID)
        ' Today's row carries status 4 and stmID 1, which the form reports as Submitted/Approved
        ' when Add is tried.
        clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID, tmStatus_syscID, stmID) VALUES(@p0, @p1, 4, 1)", Today.ToString("yyyy-MM-dd"), gl_EmpID)
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            Assert.True(lo_Form.lblStatus.Visible)
            lo_Form.tsmAdd.PerformClick()
            Assert.Equal("Timesheet is already Submitted/Approved, hence cannot be modified", lo_Helper.LastMessage)

            ' One day back may be entered, two days back not.
            lo_Form.btnPrev.PerformClick()
            lo_Form.btnPrev.PerformClick()
            Assert.True(lo_Form.picLock.Visible)
            lo_Form.tsmAdd.PerformClick()
            Assert.Equal("Timesheet is locked for backdated entry", lo_Helper.LastMessage)

            ' Tomorrow takes only a task that may be captured ahead.
            lo_Form.btnNext.PerformClick()
            lo_Form.btnNext.PerformClick()
            lo_Form.btnNext.PerformClick()
            EnterTime(lo_Helper, "09:00", "10:00", wl_TaskID)
            lo_Form.tsmAdd.PerformClick()
            Assert.Equal("The Task cannot be forward capture", lo_Helper.LastMessage)
            ' Only today's inserted row exists, so the refused entry for tomorrow made no
            ' Timesheet row.
            Assert.Equal(1L, Count("Timesheet"))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TimeDetails_SavingAForgottenDayUsesUpOnlyThatDaysRequest()
        clsDataStore.Access.UpdateStatement("UPDATE Employee SET empBackdtEntryDays = 1 WHERE empID = @p0", gl_EmpID)
        ' Requests for days 3 and 4 back, both with status 6. With only one backdated day allowed,
        ' these days are past the allowance without them.
        For Each li_Day As Integer In {-3, -4}
            clsDataStore.Access.InsertStatement("INSERT INTO ForgotTimesheetRequest(empID, ftrTimesheetDate, ftrStatus_syscID) VALUES(@p0, @p1, 6)", gl_EmpID, Today.AddDays(li_Day).ToString("yyyy-MM-dd"))
        Next
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            ' Three steps back from today reach the day with the first request.
            For li_Day As Integer = 1 To 3
                lo_Form.btnPrev.PerformClick()
            Next
            EnterTime(lo_Helper, "09:00", "10:00", wl_TaskID)
            lo_Form.tsmAdd.PerformClick()
            Assert.Empty(lo_Helper.Messages)
            Assert.Equal(1.0, CDbl(DayValue("tmNoOfHours", -3)))
            ' Saving on that day sets ftrModifiedDate of its own request. The request for the day
            ' before stays NULL.
            Assert.False(IsDBNull(clsDataStore.Access.GetSingleValue("SELECT ftrModifiedDate FROM ForgotTimesheetRequest WHERE ftrTimesheetDate = @p0", Today.AddDays(-3).ToString("yyyy-MM-dd"))))
            Assert.True(IsDBNull(clsDataStore.Access.GetSingleValue("SELECT ftrModifiedDate FROM ForgotTimesheetRequest WHERE ftrTimesheetDate = @p0", Today.AddDays(-4).ToString("yyyy-MM-dd"))))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TimeDetails_StopsANewDayOfATrialEditionAtTheEntryCap()
        ' The cap applies to Standard, so the edition is switched before the form opens.
        lg_Edition = eEdition.Standard
        ' Fills Timesheet with gl_DataLock rows on past days for empID 1 before the form opens. A
        ' new day's entry then hits the cap: a trial message and no row for today.
        For li_Day As Integer = 1 To CInt(gl_DataLock)
            clsDataStore.Access.InsertStatement("INSERT INTO Timesheet(tmDate, empID) VALUES(@p0, 1)", New Date(2024, 1, 1).AddDays(li_Day).ToString("yyyy-MM-dd"))
        Next
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            EnterTime(lo_Helper, "09:00", "10:00", wl_TaskID)
            lo_Form.tsmAdd.PerformClick()
            Assert.Contains("free trial", lo_Helper.LastMessage)
            Assert.Null(DayValue("tmID"))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Timesheet_AttachesAFileToTheDay()
        ' The settings file sits in the test's own temp folder, so attachments are kept there too.
        Dim ls_Folder As String = IO.Path.GetDirectoryName(sl_INIPath)
        Dim ls_File As String = IO.Path.Combine(ls_Folder, "minutes.txt")
        IO.File.WriteAllText(ls_File, "minutes")
        lg_Edition = eEdition.Online_Standard
        DMSEnable = True
        ' The attached copy is expected under DMSPath, in TimeTracker_DMS\Timesheet\<tmID of the
        ' day>\, as asserted below.
        DMSPath = ls_Folder
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            EnterTime(lo_Helper, "09:00", "10:00", wl_TaskID)
            lo_Form.tsmAdd.PerformClick()
            ' Registered before the attachment menu click that shows the dialog. It fills the path
            ' and saves.
            lo_Helper.WhenShown(Of frmAttachmentTimesheet)(Sub(f)
                                                               f.txtFileName.Text = ls_File
                                                               f.btnSave.PerformClick()
                                                           End Sub)
            lo_Form.tsmiAttachmentAdd.PerformClick()
            Assert.Empty(lo_Helper.Messages)
            Assert.Equal(1, lo_Form.grdAttachment.RowCount)
            Assert.Equal("minutes.txt", lo_Form.grdAttachment.Rows(0).Cells("atmFileName").Value)
            ' lblAtt shows the day's attachment count.
            Assert.Equal("1", lo_Form.lblAtt.Text)
            Assert.True(IO.File.Exists(IO.Path.Combine(ls_Folder, "TimeTracker_DMS", "Timesheet", CStr(DayValue("tmID")), "minutes.txt")))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TimeDetails_KeepsTheLinksOfAnEntry()
        lg_Edition = eEdition.Online_Standard
        LinkEnable = True
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            ' Inside the entry dialog the link dialog's callback is registered before tsmiLinkAdd
            ' opens it. The task is picked and Save pressed only after the link is added.
            lo_Helper.WhenShown(Of frmTimeDetails)(Sub(f)
                                                                     lo_Helper.WhenShown(Of frmLinkTimesheetDetail)(Sub(l)
                                                                                                                        l.txtFileName.Text = "/srv/specs/plan.odt"
                                                                                                                        l.btnOK.PerformClick()
                                                                                                                    End Sub)
                                                                     f.tsmiLinkAdd.PerformClick()
                                                                     Pick(f.cboTask, wl_TaskID)
                                                                     f.btnSave.PerformClick()
                                                                 End Sub)
            lo_Form.tsmAdd.PerformClick()
            Assert.Empty(lo_Helper.Messages)
            ' Only the last part of the linked path is kept as ltmdFileName, on the newest detail
            ' row.
            Assert.Equal("plan.odt", clsDataStore.Access.GetSingleValue("SELECT ltmdFileName FROM LinkTimesheetDetail WHERE tmdID = (SELECT MAX(tmdID) FROM TimesheetDetail)"))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TimeDetails_KeepsTheAttachmentsOfANewEntry()
        Dim ls_Folder As String = IO.Path.GetDirectoryName(sl_INIPath)
        lg_Edition = eEdition.Online_Standard
        DMSEnable = True
        DMSPath = ls_Folder
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            lo_Helper.WhenShown(Of frmTimeDetails)(Sub(f)
                                                                     ' One attachment dialog per file. Each is registered
                                                                     ' just before the click that shows it, and ls_File
                                                                     ' is declared in the loop body so each callback gets
                                                                     ' its own file.
                                                                     For Each ls_Name As String In {"agenda.txt", "minutes.txt"}
                                                                         Dim ls_File As String = IO.Path.Combine(ls_Folder, ls_Name)
                                                                         IO.File.WriteAllText(ls_File, ls_Name)
                                                                         lo_Helper.WhenShown(Of frmAttachmentTimesheetDetail)(Sub(a)
                                                                                                                                  a.txtFileName.Text = ls_File
                                                                                                                                  a.btnOK.PerformClick()
                                                                                                                              End Sub)
                                                                         f.tsmiAttachmentAdd.PerformClick()
                                                                     Next
                                                                     Pick(f.cboTask, wl_TaskID)
                                                                     f.btnSave.PerformClick()
                                                                 End Sub)
            lo_Form.tsmAdd.PerformClick()
            Assert.Empty(lo_Helper.Messages)
            Dim ls_TmdID As String = CStr(clsDataStore.Access.GetSingleValue("SELECT MAX(tmdID) FROM TimesheetDetail"))
            Assert.Equal(2L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM AttachmentTimesheetDetail WHERE tmdID = @p0", ls_TmdID)))
            ' Entry attachments go under TimeTracker_DMS\Task\<tmdID>, where day attachments go
            ' under Timesheet\<tmID>.
            Assert.True(IO.File.Exists(IO.Path.Combine(ls_Folder, "TimeTracker_DMS", "Task", ls_TmdID, "agenda.txt")))
            Assert.True(IO.File.Exists(IO.Path.Combine(ls_Folder, "TimeTracker_DMS", "Task", ls_TmdID, "minutes.txt")))
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Timesheet_RecordsTheOvertimeReasonOfTheDay()
        lg_Edition = eEdition.Online_Standard
        ' Base hours cut to 1, so the two-hour entry below gives 2 - 1 = 1 overtime hour.
        clsDataStore.Access.UpdateStatement("UPDATE Employee SET empbasehrs = 1 WHERE empID = @p0", gl_EmpID)
        ' The only UsrChild row the test adds under usrpID 5; the dialog later picks it as id 1L.
        clsDataStore.Access.InsertStatement("INSERT INTO UsrChild(usrpID, usrcName, usrcIsActive) VALUES(5, 'Client call', @p0)", True)
        Dim ls_Refused As String = Nothing
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            EnterTime(lo_Helper, "09:00", "11:00", wl_TaskID)
            lo_Form.tsmAdd.PerformClick()
            Assert.Equal("OT hrs      1", lo_Form.llOtHrs.Text)

            ' More hours than the overtime are refused; the overtime itself is taken.
            lo_Helper.WhenShown(Of frmOTReason)(Sub(f)
                                                                  Pick(f.cboOTReason, 1L)
                                                                  f.txtHrsSpent.Text = "2"
                                                                  f.btnSave.PerformClick()
                                                                  ls_Refused = f.epOTReason.GetError(f.txtHrsSpent)
                                                                  f.txtHrsSpent.Text = "1"
                                                                  f.btnSave.PerformClick()
                                                              End Sub)
            ' OnLinkClicked is protected, so it is invoked with the label's first link to act as a
            ' click on the overtime figure.
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lo_Form.llOtHrs, New Object() {New LinkLabelLinkClickedEventArgs(lo_Form.llOtHrs.Links(0))})
            Assert.Equal("Hours spent exceed the OT hours 1", ls_Refused)
            Assert.Equal(1.0, CDbl(clsDataStore.Access.GetSingleValue("SELECT ortHours FROM OTReasonTimesheet WHERE ortReason_usrcID = 1")))
            Assert.True(lo_Form.lblOvertimeReason.Visible)
            Assert.Equal("OT Reason : Client call", lo_Form.lblOvertimeReason.Text)
            Assert.Empty(lo_Helper.Messages)
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Timesheet_QuickLinksOpenTheExpenseLeaveAndSubmitScreens()
        Using lo_Helper As New FormTestHelper
            Dim lo_Form As frmTimeSheet = OpenTimesheet()
            ' Each quick link opens its screen. Expense opens in the My_Expense_Detail mode and
            ' leave with LoadRequestLeave 3.
            lo_Form.tsmiQlExpDet.PerformClick()
            Assert.True(ObjectForm.objfrmExpense.Visible)
            Assert.Equal(CLng(eModules.My_Expense_Detail), ObjectForm.objfrmExpense.LoadExpDetail)
            lo_Form.tsmiRequestQl.PerformClick()
            ' The leave form is not kept on ObjectForm, so it is found among the open forms.
            ' Single also asserts that exactly one opened.
            Dim lo_Leave As frmRequestLeave = Application.OpenForms.OfType(Of frmRequestLeave)().Single()
            Assert.Equal(3L, lo_Leave.LoadRequestLeave)
            lo_Form.tsmiQlSubmit.PerformClick()
            Assert.True(ObjectForm.objfrmSubmitTimesheet.Visible)
            Assert.Empty(lo_Helper.Messages)
            ' The opened screens are closed before the timesheet.
            ObjectForm.objfrmSubmitTimesheet.Close()
            lo_Leave.Close()
            ObjectForm.objfrmExpense.Close()
            lo_Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FTPTimesheet_RecordsNothingWhenTheUploadFails()
        Dim ls_File As String = IO.Path.Combine(IO.Path.GetDirectoryName(sl_INIPath), "plan.txt")
        IO.File.WriteAllText(ls_File, "plan")
        ' Port 1 on the local machine, where the upload is expected to fail.
        FTPURL = "ftp://127.0.0.1:1"
        Using lo_Helper As New FormTestHelper
            Dim lo_FTP As New frmFTPTimesheet
            lo_FTP.TimesheetID = 7
            lo_FTP.Show()
            ' With no file chosen, Save stops at the file-name error before any upload.
            lo_FTP.btnSave.PerformClick()
            Assert.Equal("Please browse the file to attach", lo_FTP.epFTPTimesheet.GetError(lo_FTP.txtFileName))
            lo_FTP.txtFileName.Text = ls_File
            ' With a file the upload is tried and fails. One message is shown and no FtpTimesheet
            ' row is written.
            lo_FTP.btnSave.PerformClick()
            Assert.Single(lo_Helper.Messages)
            Assert.Equal(0L, Count("FtpTimesheet"))
        End Using
    End Sub

End Class

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Zero-hour offset shared by every instance of the form; none of the methods shown here read
    ''' it.
    ''' </summary>
    Private Shared ReadOnly defaultLogicalDayOffset As TimeSpan = TimeSpan.FromHours(0)

    ''' <summary>
    ''' Reads and writes wl_ModID directly, with no validation or side effect.
    ''' </summary>
    Public Property LoadDailyTimesheet() As Long
        Get
            Return wl_ModID
        End Get
        Set(ByVal value As Long)
            wl_ModID = value
        End Set
    End Property

#Region "   Global Declarations "

    ''' <summary>
    ''' Stores into and returns _LoadForm as is; setting it triggers nothing.
    ''' </summary>
    Friend Property LoadForm() As eLoadType
        Get
            Return _LoadForm
        End Get
        Set(ByVal value As eLoadType)
            _LoadForm = value
        End Set
    End Property

#End Region

#Region " Interface Routines"

    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
    End Function

    ''' <summary>
    ''' Saves the active day as a new Timesheet header, then adds one TimesheetDetail row for each
    ''' unsaved slot in odt_DayTable. All inserts run in one transaction. On success the calendar
    ''' and day table are emptied and wp_Retrieve and wp_AddTableStyles rebuild the view; on any
    ''' error everything is rolled back.
    ''' </summary>
    Private Sub wp_Add() Implements ITransaction.wp_Add
        Dim oTrans As clsDataStore.Access.Transaction = New clsDataStore.Access.Transaction()
        Dim odr_DataRow As DataRow
        Try
            ' The date is formatted as yyyy-MM-dd and wrapped in single quotes so it can be placed
            ' straight into the SQL text as a literal.
            Dim sDate As String = "'" & Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd") & "'"
            ' Sums hours over rows not flagged deleted; Compute gives DBNull when no row matches,
            ' which becomes 0. Example: rows of 3.5 and 5.25 plus a deleted 2 give 8.75.
            Dim dNoofHrs As Double = IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE")), 0, _
            odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE"))
            ' Overtime stays 0 unless the total exceeds wd_BaseHrs: 9.75 against a base of 8 gives
            ' 1.75, while exactly 8 gives 0.
            Dim dOTHrs As Double
            If dNoofHrs > wd_BaseHrs Then dOTHrs = Math.Round(dNoofHrs - wd_BaseHrs, 2)

            ' Notes are trimmed and single quotes doubled so the text survives inside the quoted
            ' SQL literal; blank input is stored as an empty string.
            Dim sNotes As String
            If Trim(uteNotes.Text) = "" Then
                sNotes = ""
            Else
                sNotes = Trim(uteNotes.Text.Replace("'", "''"))
            End If
            Dim sSQL As String
            ' The transaction starts before the header insert, so the header and its details
            ' commit or roll back together.
            oTrans.BeginTransaction()
            ' Hours are written with the invariant culture, so the decimal separator is a period
            ' whatever the user's locale is.
            sSQL = "INSERT INTO Timesheet(tmDate,tmOTHours,tmNoOfHours,empID,tmNotes) " & _
            "VALUES(" & sDate & "," & dOTHrs.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & dNoofHrs.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & gl_EmpID & ",'" & _
            sNotes & "')"
            ' The value returned for the header insert is kept in wl_TmID and used as the tmID of
            ' every detail row inserted below.
            wl_TmID = oTrans.InsertStatement(sSQL)
            For Each odr_DataRow In odt_DayTable.Rows
                ' Only rows whose TmID is still 0 and which are not flagged deleted are inserted;
                ' rows already tied to a header are skipped.
                If odr_DataRow("TmID") = 0 AndAlso odr_DataRow("IsDeleted").Equals(False) Then

                    ' From and To times use the short time pattern of the current culture, while
                    ' hours use the invariant culture; note text gets its quotes doubled like the
                    ' header notes.
                    sSQL = " INSERT INTO TimeSheetDetail(tmID,PMID,WMID,tsID,stsID,TmdFromTime, TmdToTime,TmdNoOfHours,tmdtNotes) " & _
                        "VALUES(" & wl_TmID & "," & odr_DataRow("ProjectID") & "," & "" & odr_DataRow("WorkID") & "," & odr_DataRow("TaskID") & "," & _
                        "" & odr_DataRow("SubTaskID") & "," & _
                        "'" & FormatDateTime(odr_DataRow("FromTime"), DateFormat.ShortTime) & "'," & _
                        "'" & FormatDateTime(odr_DataRow("ToTime"), DateFormat.ShortTime) & "'," & _
                        "" & Convert.ToString(odr_DataRow("TmdNoOfHours"), System.Globalization.CultureInfo.InvariantCulture) & ",'" & _
                        Convert.ToString(odr_DataRow("tmdtNotes")).Replace("'", "''") & "')"
                    oTrans.InsertStatement(sSQL)
                End If
            Next

            ' Commit happens only after every detail insert has succeeded.
            oTrans.CommitTransaction()

            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
            ' The in-memory appointments and rows are emptied before wp_Retrieve runs, so the
            ' screen is rebuilt from what was just saved.
            udvDay.CalendarInfo.Appointments.Clear()
            odt_DayTable.Clear()
            wp_Retrieve()
            Call wp_AddTableStyles()
        Catch exp As Exception
            ' Rolling back also removes the header if a detail insert failed after it.
            oTrans.RollbackTransaction()
            MsgBox(exp.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the day on screen and in memory only: rows, notes, both summary tables, total and
    ''' overtime labels, and appointments. The database is not touched.
    ''' </summary>
    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            odt_DayTable.Clear()
            uteNotes.Text = ""
            lblTotal.Text = "Total hrs   0"
            odt_ProSummary.Clear()
            odt_TaskSummary.Clear()
            llOtHrs.Text = "OT hrs      0"
            udvDay.CalendarInfo.Appointments.Clear()
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected slot (wl_TmdID) with its link, attachment and FTP child rows, then
    ''' recomputes the header's totals and overtime, all in one transaction.
    ''' </summary>
    Private Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim oTRans As clsDataStore.Access.Transaction = New clsDataStore.Access.Transaction()

        Try


            ' Checks run in order: status 4 or 6 blocks the change, wl_StaticID 0 means nothing is
            ' selected, then the user confirms, then wf_CheckCanDelete must allow it.
            If wl_StatusID = 4 Or wl_StatusID = 6 Then
                MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
            ElseIf wl_StaticID = 0 Then
                MsgBox("Please select a record to delete!", MsgBoxStyle.Exclamation, "TimeTracker")
            Else
                Dim objresult As DialogResult
                objresult = MessageBox.Show("Are you sure you want to delete the selected time slot ?", _
                "About to Delete", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question)
                If (objresult = Windows.Forms.DialogResult.Yes) Then
                    If (wf_CheckCanDelete()) Then
                        Dim sSQL As String
                        oTRans.BeginTransaction()
                        ' Child rows are deleted before the TimesheetDetail row they refer to.
                        sSQL = "DELETE FROM LinkTimesheetDetail WHERE tmdID = " & wl_TmdID
                        oTRans.DeleteStatement(sSQL)
                        sSQL = "DELETE FROM AttachmentTimesheetDetail WHERE tmdID = " & wl_TmdID
                        oTRans.DeleteStatement(sSQL)

                        sSQL = "DELETE FROM FTPTimesheetDetail WHERE tmdID = " & wl_TmdID
                        oTRans.DeleteStatement(sSQL)
                        sSQL = "DELETE FROM TimesheetDetail WHERE tmdID = " & wl_TmdID
                        oTRans.DeleteStatement(sSQL)
                        ' The running total drops by the slot's hours. Example: total 9.5, slot 2,
                        ' base 8 gives a total of 7.5 and overtime of -0.5, which is clamped to 0
                        ' below.
                        wd_TotNoOfhrs = Math.Round(wd_TotNoOfhrs - wd_NoofHrs, 2)

                        wd_OThrs = Math.Round(wd_TotNoOfhrs - wd_BaseHrs, 2)
                        Dim bIsVal As Boolean
                        ' With no overtime left, the OT reason row is deleted and its label
                        ' hidden; otherwise the reason row's hours are set to the new overtime.
                        bIsVal = (wd_OThrs <= 0)
                        If bIsVal Then
                            wd_OThrs = 0
                            llOtHrs.Text = "OT hrs      0"

                            lblOvertimeReason.Visible = False
                            sSQL = "DELETE FROM OTReasonTimesheet WHERE tmID = " & wl_TmID
                            oTRans.DeleteStatement(sSQL)
                        Else
                            sSQL = "UPDATE OTReasonTimesheet SET  ortHours = " & wd_OThrs.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & _
                        "WHERE tmID = " & wl_TmID
                            oTRans.UpdateStatement(sSQL)

                        End If
                        sSQL = "UPDATE Timesheet SET tmOTHours = " & wd_OThrs.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", tmNoOfHours = " & wd_TotNoOfhrs.ToString(System.Globalization.CultureInfo.InvariantCulture) & " " & _
                        "WHERE tmID = " & wl_TmID
                        oTRans.UpdateStatement(sSQL)

                        ' The slot's attachment files go with its AttachmentTimesheetDetail rows (frmTimeDetails keeps them in Task\<tmdID>).
                        If IO.Directory.Exists(DMSPath & "\TimeTracker_DMS\Task\" & wl_TmdID) Then IO.Directory.Delete(DMSPath & "\TimeTracker_DMS\Task\" & wl_TmdID, True)
                        ' The folder is removed before the commit, so if the directory delete
                        ' throws, the catch rolls back the database changes as well.
                        oTRans.CommitTransaction()
                        wp_Retrieve()
                        ' After the reload the selection is cleared, and edit, delete and
                        ' open-attachment stay unavailable until another slot is picked.
                        wl_StaticID = 0
                        tsmEdit.Enabled = False
                        tsmDelete.Enabled = False
                        btnEdit.Enabled = False
                        btnDelete.Enabled = False
                        tsmOpenAtt.Visible = False
                        ' Editions 1, 2, 6 and 8 skip refilling the recent-task list; every other
                        ' edition refills it.
                        Select Case lg_Edition
                            Case 1, 2, 6, 8
                            Case Else
                                wp_FillRecentTask()
                        End Select

                        wp_Appearance()
                        wp_AddTableStyles()
                    Else
                        MsgBox("Task cannot be deleted" & vbCrLf & _
                               "Task already in used", MsgBoxStyle.Critical, "TimeTracker")
                    End If
                Else
                End If
            End If
        Catch excp As Exception
            oTRans.RollbackTransaction()
            MsgBox(excp.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the whole day's header, its attachment, FTP, link and OT reason rows, and every
    ''' detail row with its children, then closes the form. Status, back-date, leave and expense
    ''' checks come first, each ending the sub with a message.
    ''' </summary>
    Private Sub wp_DeleteTimesheet()
        Dim oTrans As clsDataStore.Access.Transaction = New clsDataStore.Access.Transaction()
        Dim odr_Row As DataRow
        Dim odt_DetailTask As DataTable
        Dim iCount As Integer = 0
        Try
            If wl_StatusID = 4 Or wl_StatusID = 6 Then
                MsgBox("Timesheet is already Submitted/Approved, hence cannot be deleted", MsgBoxStyle.Critical, "TimeTracker")
                Exit Sub
            End If
            ' The active date goes into a String and is converted back implicitly for the
            ' comparison; dates before wdt_BackDate are blocked unless wb_CanEdit is set or the
            ' rejected label is showing.
            Dim sVal As String = umvmMonth.CalendarInfo.ActiveDay.Date
            If DateTime.Compare(sVal, wdt_BackDate) < 0 And Not wb_CanEdit And Not lblStatusRejected.Visible Then
                MsgBox("Timesheet is locked for backdated entry", MsgBoxStyle.Critical, "TimeTracker")
                Exit Sub
            End If
            Dim sSQL As String
            ' A header with rlID above 0 blocks deletion, and so does one with expID above 0
            ' below.
            sSQL = "SELECT COUNT(1) FROM TIMESHEET WHERE rlID>0 AND tmid=" & wl_TmID
            iCount = CInt(clsDataStore.Access.GetSingleValue(sSQL))
            If iCount > 0 Then
                MsgBox("Cannot Delete Timesheet, Leave approved for the day", MsgBoxStyle.Critical, "TimeTracker")
                Exit Sub
            End If

            sSQL = "SELECT COUNT(1) FROM TIMESHEET WHERE expID>0 AND tmid=" & wl_TmID
            iCount = CInt(clsDataStore.Access.GetSingleValue(sSQL))
            If iCount > 0 Then
                MsgBox("Cannot Delete Timesheet, Expense ID Found in Header", MsgBoxStyle.Critical, "TimeTracker")
                Exit Sub
            End If

            ' The checks above read outside the transaction; only the deletes run inside it.
            oTrans.BeginTransaction()
            sSQL = "DELETE FROM Timesheet WHERE tmID = " & wl_TmID
            oTrans.DeleteStatement(sSQL)

            sSQL = "DELETE FROM AttachmentTimesheet WHERE  tmID=" & wl_TmID
            oTrans.DeleteStatement(sSQL)

            sSQL = "DELETE FROM FtpTimesheet WHERE  tmID=" & wl_TmID
            oTrans.DeleteStatement(sSQL)

            sSQL = "DELETE FROM LinkTimesheet WHERE  tmID=" & wl_TmID
            oTrans.DeleteStatement(sSQL)

            sSQL = "DELETE FROM OTReasonTimesheeT WHERE  tmID=" & wl_TmID
            oTrans.DeleteStatement(sSQL)

            Dim sSelect As String
            ' Detail IDs are read before the detail rows are deleted, so each child deletion below
            ' can be keyed by tmdID.
            sSelect = "SELECT tmdID FROM TimesheetDetail WHERE tmID = " & wl_TmID
            odt_DetailTask = clsDataStore.Access.FillStatement(sSelect)
            For Each odr_Row In odt_DetailTask.Rows

                sSQL = "DELETE FROM AttachmentTimesheetDetail WHERE tmdID = " & odr_Row("tmdID")
                oTrans.DeleteStatement(sSQL)

                sSQL = "DELETE FROM FtpTimesheetDetail WHERE tmdID = " & odr_Row("tmdID")
                oTrans.DeleteStatement(sSQL)

                sSQL = "DELETE FROM LinkTimesheetDetail WHERE tmdID = " & odr_Row("tmdID")
                oTrans.DeleteStatement(sSQL)
                sSQL = "DELETE FROM LinkTimesheetDetail WHERE tmdID = " & odr_Row("tmdID")
                oTrans.DeleteStatement(sSQL)
            Next
            ' Detail rows go last, after all of their child rows.
            sSQL = "DELETE FROM TimesheetDetail WHERE tmID = " & wl_TmID
            oTrans.DeleteStatement(sSQL)

            oTrans.CommitTransaction()
            MsgBox("Timesheet deleted for the day" & vbCrLf & "This will close timesheet", MsgBoxStyle.Information, "TimeTracker")
            ' The form closes rather than reloading, because the day no longer has a header.
            Me.Close()
        Catch excp As Exception
            oTrans.RollbackTransaction()
            MsgBox(excp.Message, MsgBoxStyle.Critical, "TimeTracker")
            ' These references are cleared only on the error path.
            odr_Row = Nothing
            odt_DetailTask = Nothing
        End Try
    End Sub

#End Region

End Class

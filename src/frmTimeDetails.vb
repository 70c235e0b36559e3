Option Strict Off
Option Explicit On

Imports GalbetiaKey.Access
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports ZipHelper
Imports System.Management
Imports Microsoft.Office.Interop
Partial Public Class frmTimeDetails

    Inherits System.Windows.Forms.Form
    Implements ITransaction


    Public WithEvents o_MonthView As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti

    ''' <summary>
    ''' Key of the Timesheet row being saved. It selects the row that the UPDATE rewrites and is the
    ''' tmID given to each new TimeSheetDetail row.
    ''' </summary>
    Private wl_TmID As Long

    ''' <summary>
    ''' Key of the detail row that the link, attachment and FTP tables belong to. Inserting a new
    ''' detail row in wp_Edit overwrites it with the returned key, so the child rows inserted after
    ''' that go under the new detail.
    ''' </summary>
    Private wl_TmdID As Long
    ''' <summary>
    ''' When this, wl_LvID or wl_RlID is above zero, every counted hour of the day is overtime. This
    ''' value and wl_RlID are also written back to the Timesheet row.
    ''' </summary>
    Private wl_HllID As Long
    Private wl_RlID As Long
    Private wl_LvID As Long
    ''' <summary>
    ''' The value 7 marks a half day, which halves the base hours before overtime is worked out.
    ''' </summary>
    Private wl_HlfDay As Long
    ''' <summary>
    ''' Normal hours for the day. Counted hours above this figure are overtime. On a half day
    ''' wp_Edit halves the field itself, so it stays halved after the call.
    ''' </summary>
    Private wd_BaseHrs As Double
    ''' <summary>
    ''' Chooses between saving and removing the overtime reason at the end of wp_Edit. It is
    ''' separate from the overtime that wp_Edit computes.
    ''' </summary>
    Private wd_OTHrs As Double
    ''' <summary>
    ''' This table and the two below share one pattern. An IsDeleted flag marks a row for removal,
    ''' and an id column of 0 marks a row not yet stored. wp_Edit writes new keys back into the id
    ''' column.
    ''' </summary>
    Private odt_TskLink As DataTable
    Private odt_TskAttachment As DataTable
    Private odt_FTP As DataTable
    ''' <summary>
    ''' Working copy of the day's time entries, and the source of the hour totals. Each row carries
    ''' TmdID, IsDeleted, the project, work, task and subtask ids, the times, the hours and the
    ''' notes.
    ''' </summary>
    Private odt_TimeDet As DataTable
    ''' <summary>
    ''' Zero sends wp_Edit through wp_AddDetails. Any other value sends it through wp_EditDetails.
    ''' </summary>
    Private wl_TimeDetID As Long


    ''' <summary>
    ''' Saves the whole day in one transaction: the Timesheet totals, each detail row, and the link,
    ''' attachment and FTP rows tied to it. Any exception rolls everything back and shows the
    ''' message. The exception is not rethrown, so the caller carries on.
    ''' </summary>
    Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim cmd_Comm As clsDataStore.Access.Transaction
        Dim ws_SQLString As String
        Dim ws_ActDate As String
        Dim wd_TmdTotHours As Double
        Dim wd_TmOtHours As Double
        Dim wr_Ltmd As DataRow
        Dim wr_Atmd As DataRow
        Dim wr_Ftmd As DataRow
        Dim ws_CtmdFileName As String
        Dim wl_FtmdID As Long
        Dim ws_FtmtdNotes As String
        Dim ws_ActDay As String
        Dim wi_AppEdition As Long

        cmd_Comm = New clsDataStore.Access.Transaction
        ' The overtime reason is written in the same transaction.
        OAccessTrans = cmd_Comm

        ' The add or edit call runs before the totals are computed, so the sums below read
        ' odt_TimeDet as it stands after that call.
        Try
            If wl_TimeDetID = 0 Then
                Call wp_AddDetails()
            Else
                Call wp_EditDetails()
            End If
            ws_ActDay = "'" & Format(o_MonthView.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd") & "'"


            wi_AppEdition = lg_Edition
            Select Case wi_AppEdition
                ' For editions 1, 6 and 8, every non-deleted entry counts toward the day's hours.
                ' For other editions, only tasks flagged tsIncludeInWrkHrs count. Compute returns
                ' DBNull when no row matches the filter, so the total becomes 0. IIf evaluates
                ' both branches, so the sum is computed twice.
                Case 1, 6, 8

                    wd_TmdTotHours = IIf(IsDBNull(odt_TimeDet.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE")) = True, 0, odt_TimeDet.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE"))
                Case Else
                    'Count only the tasks that are included in work hours
                    wd_TmdTotHours = IIf(IsDBNull(odt_TimeDet.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")) = True, _
                                              0, odt_TimeDet.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE"))
            End Select


            ' Half-day example: with base 8 the base becomes 4, and a total of 5.5 gives 1.5 hours
            ' of overtime. If the total does not exceed the halved base, overtime stays at its
            ' default of 0.
            If wl_HlfDay = 7 Then
                wd_BaseHrs = Math.Round(wd_BaseHrs / 2, 2)
                If wd_TmdTotHours > wd_BaseHrs Then
                    wd_TmOtHours = Math.Round(wd_TmdTotHours - (wd_BaseHrs), 2)
                End If
            Else
                ' A holiday, leave or rl day has no normal hours. For example, 6 hours worked on a
                ' holiday are saved as 6 overtime hours.
                If wl_HllID > 0 Or wl_LvID > 0 Or wl_RlID > 0 Then
                    wd_TmOtHours = Math.Round(wd_TmdTotHours, 2)
                Else
                    ' On a normal day with base 8, a total of 9.25 gives 1.25 overtime hours. A
                    ' total of 8 or less leaves overtime at 0.
                    If wd_TmdTotHours > wd_BaseHrs Then
                        wd_TmOtHours = Math.Round(wd_TmdTotHours - (wd_BaseHrs), 2)
                    End If
                End If
            End If

            ' The transaction starts only after the totals are known. Every statement from here to
            ' CommitTransaction is undone together on failure.
            cmd_Comm.BeginTransaction()

            ws_SQLString = "UPDATE Timesheet SET tmOTHours = " & wd_TmOtHours & ", tmNoOfHours = " & wd_TmdTotHours & ",hllID = " & wl_HllID & ", rlID = " & wl_RlID & " WHERE tmID = " & wl_TmID
            cmd_Comm.UpdateStatement(ws_SQLString)

            ' A row whose TmdID is DBNull is skipped entirely. A deleted row with TmdID 0 was
            ' never stored, so nothing is sent for it.
            For Each wr_DetRow As DataRow In odt_TimeDet.Rows


                ws_ActDate = o_MonthView.CalendarInfo.ActiveDay.Date
                If Not IsDBNull(wr_DetRow.Item("TmdID")) Then
                    If wr_DetRow.Item("IsDeleted") = True Then
                        If wr_DetRow.Item("TmdID") > 0 Then
                            ws_SQLString = "DELETE FROM TimeSheetDetail WHERE TmdID=" & wr_DetRow.Item("TmdID")
                            cmd_Comm.DeleteStatement(ws_SQLString)
                            ws_SQLString = Nothing
                        End If
                    Else
                        ' TmdID 0 means a new entry. Times are written as short-time text.
                        ' Appending "" turns DBNull notes into an empty string, and doubled quotes
                        ' keep the notes inside the SQL literal.
                        If wr_DetRow.Item("TmdID") = 0 Then
                            ws_ActDate = Format(o_MonthView.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
                            ws_SQLString = " INSERT INTO TimeSheetDetail(tmID,PMID,WMID,tsID,stsID,TmdFromTime, TmdToTime,TmdNoOfHours,tmdtNotes) " & "VALUES(" & wl_TmID & "," & wr_DetRow.Item("ProjectID") & "," & "" & wr_DetRow.Item("WorkID") & "," & wr_DetRow.Item("TaskID") & "," & "" & wr_DetRow.Item("SubTaskID") & "," & "'" & FormatDateTime(CDate(wr_DetRow.Item("FromTime")), DateFormat.ShortTime) & "'," & "'" & FormatDateTime(CDate(wr_DetRow.Item("ToTime")), DateFormat.ShortTime) & "'," & "" & wr_DetRow.Item("TmdNoOfHours") & ",'" & Replace(wr_DetRow.Item("tmdtNotes") & "", "'", "''") & "')"
                            wl_TmdID = cmd_Comm.InsertStatement(ws_SQLString)
                            ' The whole link table is applied to the detail row just inserted.
                            ' Writing the returned ltmdID back stops a second new detail row in
                            ' the same save from inserting the same link again.
                            For Each wr_Ltmd In odt_TskLink.Rows
                                If wr_Ltmd.Item("IsDeleted") = True Then
                                    If wr_Ltmd.Item("ltmdID") > 0 Then
                                        ws_SQLString = "DELETE FROM LinkTimeSheetDetail  WHERE ltmdID = " & wr_Ltmd.Item("ltmdID")
                                        cmd_Comm.DeleteStatement(ws_SQLString)
                                    End If
                                Else
                                    If wr_Ltmd.Item("ltmdID") = 0 Then
                                        If wl_TmdID <> 0 Then
                                            ws_SQLString = "INSERT INTO LinkTimeSheetDetail(tmdID,ltmdFilePath,ltmdFileName,ltmdNotes)" & "VALUES(" & wl_TmdID & ",'" & Replace(wr_Ltmd.Item("ltmdFilePath") & "", "'", "''") & "'," & "'" & Replace(wr_Ltmd.Item("ltmdFileName") & "", "'", "''") & "'," & "'" & Replace(wr_Ltmd.Item("ltmdNotes") & "", "'", "''") & "')"
                                            wr_Ltmd.Item("ltmdID") = cmd_Comm.InsertStatement(ws_SQLString)
                                        End If
                                    End If
                                End If
                            Next
                            ' Here wp_DMS runs before the insert, so if it throws, the attachment
                            ' row is never inserted and the whole save rolls back.
                            For Each wr_Atmd In odt_TskAttachment.Rows
                                If wr_Atmd.Item("IsDeleted") = True Then
                                    If wr_Atmd.Item("atmdID") > 0 Then
                                        ws_SQLString = "DELETE FROM AttachmentTimesheetDetail  WHERE atmdID = " & wr_Atmd.Item("atmdID")
                                        cmd_Comm.DeleteStatement(ws_SQLString)
                                    End If
                                Else
                                    If wr_Atmd.Item("atmdID") = 0 Then
                                        If wl_TmdID <> 0 Then
                                            ws_SQLString = "INSERT INTO AttachmentTimesheetDetail(tmdID,atmdFileName,atmdNotes)" & "VALUES(" & wl_TmdID & "," & "'" & Replace(wr_Atmd.Item("atmdFileName") & "", "'", "''") & "'," & "'" & Replace(wr_Atmd.Item("atmdNotes") & "", "'", "''") & "')"
                                            Call wp_DMS()
                                            wr_Atmd.Item("atmdID") = cmd_Comm.InsertStatement(ws_SQLString)


                                        End If
                                    End If
                                End If
                            Next
                            ' The file name is read before the row is deleted, and the server file
                            ' is removed only after the DELETE succeeds. A failure on the server
                            ' raises into the Catch, which rolls the deletion back.
                            For Each wr_Ftmd In odt_FTP.Rows
                                If wr_Ftmd.Item("IsDeleted") = True Then
                                    If wr_Ftmd.Item("ftmdID") > 0 Then
                                        ws_CtmdFileName = CStr(wr_Ftmd.Item("ftmdFileName"))
                                        ws_SQLString = "DELETE FROM FtpTimesheetDetail  WHERE ftmdID = " & wr_Ftmd.Item("ftmdID")
                                        cmd_Comm.DeleteStatement(ws_SQLString)
                                        Call wp_DeleteFileFrom_FTP(ws_CtmdFileName)
                                    End If
                                Else
                                    ' The database row is inserted first and its key stored in the
                                    ' table row. The upload then reads the local ftmdFilePath, not
                                    ' the stored file name.
                                    If wr_Ftmd.Item("ftmdID") = 0 Then
                                        wl_FtmdID = 0
                                        If wl_TmdID <> 0 Then
                                            ws_CtmdFileName = CStr(wr_Ftmd.Item("ftmdFileName"))
                                            ws_SQLString = "INSERT INTO FtpTimesheetDetail(tmdID,ftmdFileName, ftmdNotes,ftmdFilesize)  VALUES(" & wl_TmdID & ",'" & Replace(ws_CtmdFileName, "'", "''") & "'," & "'" & Replace(wr_Ftmd.Item("ftmdNotes") & "", "'", "''") & "'," & "" & wr_Ftmd.Item("ftmdFilesize") & ")"
                                            wl_FtmdID = cmd_Comm.InsertStatement(ws_SQLString)
                                            wr_Ftmd.Item("ftmdID") = wl_FtmdID
                                            ws_CtmdFileName = CStr(wr_Ftmd.Item("ftmdFilePath"))
                                            Call wp_Upload_File_On_FTP(ws_CtmdFileName)
                                        End If
                                    End If
                                End If
                            Next
                            'Editing TimeSheetDetails 
                            ws_SQLString = Nothing
                        Else
                            ' An existing entry is rewritten in full. Notes are checked for DBNull
                            ' here instead of appended to "", then their quotes are doubled.
                            If wr_DetRow.Item("TmdID") > 0 Then
                                ws_ActDate = Format(o_MonthView.CalendarInfo.ActiveDay.Date, "MM/dd/yyyy")
                                If IsDBNull(wr_DetRow.Item("TmdtNotes")) Then
                                    ws_FtmtdNotes = ""
                                Else
                                    ws_FtmtdNotes = wr_DetRow.Item("TmdtNotes")
                                    ws_FtmtdNotes = ws_FtmtdNotes.Replace("'", "''")
                                End If
                                ws_SQLString = " UPDATE TimeSheetDetail SET  PMID =" & wr_DetRow.Item("ProjectID") & "," & " WMID =" & wr_DetRow.Item("WorkID") & "," & " tsID =" & wr_DetRow.Item("TaskID") & ", " & " stsID =" & wr_DetRow.Item("SubTaskID") & "," & " TmdFromTime ='" & FormatDateTime(CDate(wr_DetRow.Item("FromTime")), DateFormat.ShortTime) & "'," & " TmdToTime ='" & FormatDateTime(CDate(wr_DetRow.Item("ToTime")), DateFormat.ShortTime) & "'," & " tmdtNotes = '" & ws_FtmtdNotes & "'," & " TmdNoOfHours = " & wr_DetRow.Item("TmdNoOfHours") & "" & " WHERE TmdID=" & wr_DetRow.Item("TmdID") & ""
                                cmd_Comm.UpdateStatement(ws_SQLString)
                                ' Link changes apply only while the current detail row is the one
                                ' in wl_TmdID. A save that updates several rows touches the link
                                ' table only once, for that row.
                                For Each wr_Ltmd In odt_TskLink.Rows
                                    If wr_Ltmd.Item("IsDeleted") = True Then
                                        If wr_Ltmd.Item("ltmdID") > 0 And wr_DetRow.Item("tmdID") = wl_TmdID Then
                                            ws_SQLString = "DELETE FROM LinkTimeSheetDetail  WHERE ltmdID = " & wr_Ltmd.Item("ltmdID")
                                            cmd_Comm.DeleteStatement(ws_SQLString)
                                        End If
                                    Else
                                        If wr_Ltmd.Item("ltmdID") = 0 And wr_DetRow.Item("tmdID") = wl_TmdID Then
                                            If wl_TmdID <> 0 Then
                                                ws_SQLString = "INSERT INTO LinkTimeSheetDetail(tmdID,ltmdFilePath,ltmdFileName,ltmdNotes)" & "VALUES(" & wl_TmdID & ",'" & Replace(wr_Ltmd.Item("ltmdFilePath") & "", "'", "''") & "'," & "'" & Replace(wr_Ltmd.Item("ltmdFileName") & "", "'", "''") & "'," & "'" & Replace(wr_Ltmd.Item("ltmdNotes") & "", "'", "''") & "')"
                                                wr_Ltmd.Item("ltmdID") = cmd_Comm.InsertStatement(ws_SQLString)
                                            End If
                                        End If
                                    End If
                                Next

                                ' Follows the same wl_TmdID rule as the links. A deleted
                                ' attachment also has its file removed through wp_DeleteDMS, after
                                ' its row is deleted.
                                For Each wr_Atmd In odt_TskAttachment.Rows
                                    If wr_Atmd.Item("IsDeleted") = True Then
                                        If wr_Atmd.Item("atmdID") > 0 And wr_DetRow.Item("tmdID") = wl_TmdID Then
                                            ws_SQLString = "DELETE FROM AttachmentTimesheetDetail  WHERE atmdID = " & wr_Atmd.Item("atmdID")
                                            cmd_Comm.DeleteStatement(ws_SQLString)
                                            Call wp_DeleteDMS(CStr(wr_Atmd.Item("atmdFileName")))
                                        End If
                                    Else
                                        If wr_Atmd.Item("atmdID") = 0 And wr_DetRow.Item("tmdID") = wl_TmdID Then
                                            If wl_TmdID <> 0 Then
                                                ws_SQLString = "INSERT INTO AttachmentTimesheetDetail(tmdID,atmdFileName,atmdNotes)" & "VALUES(" & wl_TmdID & "," & "'" & Replace(wr_Atmd.Item("atmdFileName") & "", "'", "''") & "'," & "'" & Replace(wr_Atmd.Item("atmdNotes") & "", "'", "''") & "')"
                                                cmd_Comm.InsertStatement(ws_SQLString)
                                                Call wp_DMS()
                                            End If
                                        End If
                                    End If
                                Next
                                ' Unlike the link and attachment loops, this loop does not compare
                                ' the row's tmdID with wl_TmdID. It runs for every stored detail
                                ' row being updated.
                                For Each wr_Ftmd In odt_FTP.Rows
                                    If wr_Ftmd.Item("IsDeleted") = True Then
                                        If wr_Ftmd.Item("ftmdID") > 0 Then
                                            ws_CtmdFileName = CStr(wr_Ftmd.Item("ftmdFileName"))
                                            ws_SQLString = "DELETE FROM FtpTimesheetDetail  WHERE ftmdID = " & wr_Ftmd.Item("ftmdID")
                                            cmd_Comm.DeleteStatement(ws_SQLString)
                                            Call wp_DeleteFileFrom_FTP(ws_CtmdFileName)
                                        End If
                                    Else
                                        If wr_Ftmd.Item("ftmdID") = 0 Then
                                            wl_FtmdID = 0
                                            If wl_TmdID <> 0 Then
                                                ws_CtmdFileName = CStr(wr_Ftmd.Item("ftmdFileName"))
                                                ws_SQLString = "INSERT INTO FtpTimesheetDetail(tmdID,ftmdFileName, ftmdNotes,ftmdFilesize)  VALUES(" & wl_TmdID & ",'" & Replace(ws_CtmdFileName, "'", "''") & "'," & "'" & Replace(wr_Ftmd.Item("ftmdNotes") & "", "'", "''") & "'," & "" & wr_Ftmd.Item("ftmdFilesize") & ")"
                                                wl_FtmdID = cmd_Comm.InsertStatement(ws_SQLString)
                                                wr_Ftmd.Item("ftmdID") = wl_FtmdID
                                                ws_CtmdFileName = CStr(wr_Ftmd.Item("ftmdFilePath"))
                                                Call wp_Upload_File_On_FTP(ws_CtmdFileName)
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                            ws_SQLString = Nothing
                        End If
                    End If
                End If
            Next

            ' Both calls write through OAccessTrans, which was set to this transaction, so they
            ' are committed or rolled back with the rest.
            If wd_OTHrs > 0 Then
                Call wp_EditOTReason()
            Else
                Call wp_DeleteOT()
            End If

            cmd_Comm.CommitTransaction()

        Catch myException As Exception
            cmd_Comm.RollbackTransaction()
            MsgBox(myException.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads tasks, then projects. An exception in wp_FillTask skips wp_FillProject, and the
    ''' message is shown instead of raised.
    ''' </summary>
    Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Call wp_FillTask()
            Call wp_FillProject()

        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
End Class

Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Saves the active day in one transaction. It updates the Timesheet header's hours and notes,
    ''' then deletes, inserts or updates each detail row by its IsDeleted flag and TmdID. After
    ''' commit it reloads the day, and any failure rolls the whole batch back.
    ''' </summary>
    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim ld_OTHours As Double
        Dim lc_LeaveType As New ClsConditionBuilder
        Dim ldr_Row As DataRow
        Dim ls_Date As String
        Dim ld_NoOfHours As Double
        Dim ls_Where As String
        Dim larg_Fields As New clsDataStore.Access.Transaction
        Dim ls_Notes As String
        Dim ls_SQL As String

        Try

            ls_Where = "'" & Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd") & "'"
            ' Only rows not flagged for deletion count. With none, Compute returns DBNull, which
            ' becomes 0. Entries of 5 and 4.5 hours give 9.5.
            ld_NoOfHours = CDbl(IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE")), 0, odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE")))

            ' Overtime is the excess over wd_BaseHrs, rounded to two places: base 8 with 9.5 hours
            ' gives 1.5. A total at or below base leaves 0.
            If ld_NoOfHours > wd_BaseHrs Then
                ld_OTHours = Math.Round(ld_NoOfHours - wd_BaseHrs, 2)
            End If

            If Trim(uteNotes.Text) = "" Then
                ls_Notes = ""
            Else
                ' Single quotes are doubled so the notes stay inside the quoted SQL literal.
                ls_Notes = Trim(uteNotes.Text.Replace("'", "''"))
            End If

            ' Every statement below runs inside this transaction, so the header and detail changes
            ' are stored together or not at all.
            larg_Fields.BeginTransaction()

            ' InvariantCulture writes 1.5 with a dot whatever the machine's locale is, so the SQL
            ' number parses.
            ls_SQL = "UPDATE Timesheet SET tmOTHours = " & ld_OTHours.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", tmNoOfHours = " & ld_NoOfHours.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                     ",tmNotes = '" & ls_Notes & "' WHERE tmID = " & wl_TmID

            larg_Fields.UpdateStatement(ls_SQL)

            For Each ldr_Row In odt_DayTable.Rows

                ls_Date = CStr(umvmMonth.CalendarInfo.ActiveDay.Date)

                If ldr_Row("IsDeleted") = True Then

                    ' A flagged row with TmdID 0 was never stored, so there is nothing to delete.
                    If ldr_Row("TmdID") > 0 Then
                        ls_SQL = "DELETE FROM TimeSheetDetail WHERE TmdID=" & ldr_Row("TmdID")
                        larg_Fields.DeleteStatement(ls_SQL)
                        ls_SQL = Nothing
                    End If

                Else

                    ' Rows with TmdID 0 are new and are inserted under the day's wl_TmID.
                    If ldr_Row("TmdID") = 0 Then

                        ls_Date = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
                        ls_SQL = " INSERT INTO TimeSheetDetail(tmID,PMID,WMID,tsID,stsID,TmdFromTime, TmdToTime,TmdNoOfHours,tmdtNotes)" & _
                                 " VALUES(" & wl_TmID & "," & _
                                 ldr_Row("ProjectID") & "," & _
                                 "" & _
                                 ldr_Row("WorkID") & "," & _
                                 ldr_Row("TaskID") & "," & _
                                 "" & _
                                 ldr_Row("SubTaskID") & "," & _
                                 "'" & FormatDateTime(CStr(ldr_Row("FromTime")), DateFormat.ShortTime) & "'," & _
                                 "'" & FormatDateTime(CStr(ldr_Row("ToTime")), DateFormat.ShortTime) & "'," & _
                                 "" & _
                                  Convert.ToString(ldr_Row("TmdNoOfHours"), System.Globalization.CultureInfo.InvariantCulture) & ",'" & _
                                  Convert.ToString(ldr_Row("tmdtNotes")).Replace("'", "''") & "')"

                        ' The inserted row keeps TmdID 0 in the table. Only the reload after the
                        ' commit replaces it, so skipping that reload would let a second save
                        ' insert it again.
                        larg_Fields.InsertStatement(ls_SQL)
                        ls_SQL = Nothing

                    ElseIf ldr_Row("TmdID") > 0 Then

                        ls_Date = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "MM/dd/yyyy")

                        ls_SQL = " UPDATE TimeSheetDetail SET " & _
                                " PMID =" & ldr_Row("ProjectID") & "," & _
                                " WMID =" & ldr_Row("WorkID") & "," & _
                                " tsID =" & ldr_Row("TaskID") & ", " & _
                                " stsID =" & ldr_Row("SubTaskID") & "," & _
                                " TmdFromTime ='" & FormatDateTime(CStr(ldr_Row("FromTime")), DateFormat.ShortTime) & "'," & _
                                " TmdToTime ='" & FormatDateTime(CStr(ldr_Row("ToTime")), DateFormat.ShortTime) & "'," & _
                                " tmdtNotes = '" & Convert.ToString(ldr_Row("tmdtNotes")).Replace("'", "''") & "'," & _
                                " TmdNoOfHours = " & Convert.ToString(ldr_Row("TmdNoOfHours"), System.Globalization.CultureInfo.InvariantCulture) & "" & _
                                " WHERE TmdID=" & ldr_Row("TmdID") & ""

                        ' An existing row is rewritten in full, whether or not any of its values
                        ' changed.
                        larg_Fields.UpdateStatement(ls_SQL)
                        ls_SQL = Nothing
                    End If
                End If
            Next

            ' The commit comes only after every row's statement has succeeded.
            larg_Fields.CommitTransaction()

            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")

            ' The view and table are emptied before wp_Retrieve refills them, so rows are not
            ' doubled.
            udvDay.CalendarInfo.Appointments.Clear()
            odt_DayTable.Clear()
            wp_Retrieve()
            wp_AddTableStyles()

        Catch ex As Exception
            ' The rollback undoes the header update and any detail statements already run. The
            ' in-memory table is left as it was, so a retry sends the same changes.
            larg_Fields.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ldr_Row = Nothing
        End Try
    End Sub

    Private Sub wp_Fill() Implements ITransaction.wp_Fill

    End Sub


End Class

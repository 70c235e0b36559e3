' Manages the timesheet form's per-edition layout, its status labels, and the link and attachment
' lists for the selected calendar day. wp_SetControlEdition first shows or hides the explorer-bar
' groups from the feature flags, then hides further controls based on modLogin.lg_Edition.
' wp_GetTmID stores the Timesheet row for the active day in wl_TmID. wp_FillLink,
' wp_FillAttachment, wp_ViewAttFile, wp_DeleteAttFile and wp_DeleteDMS all read that field, so it
' must be set before they run. wp_GetStmID sets wl_StmID and wl_StatusID and shows one status
' label. Attachments are kept under DMSPath in a folder named after the timesheet ID, and are
' opened through a copy in C:\Temp\TimeTracker_DMS.
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Office.Interop
Imports TimeTracker.ClsMain
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32

Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form

#Region " Local Variable "
#End Region

#Region " SetControlEdition "
    ''' <summary>
    ''' Runs in two stages: the feature flags set groups 1 to 3, then the edition case can hide
    ''' more. Because the edition cases only hide controls, a group hidden by a flag stays hidden
    ''' whatever the edition is.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            ' LinkEnable controls group 2, FTPEnable controls group 3 and DMSEnable controls group
            ' 1. No flag touches groups 4 and 5; only the edition cases below hide them.
            If BasCommon.LinkEnable = True Then
                uebMyTimesheet.Groups(2).Visible = True
            Else
                uebMyTimesheet.Groups(2).Visible = False
            End If
            If BasCommon.FTPEnable = True Then
                uebMyTimesheet.Groups(3).Visible = True
            Else
                uebMyTimesheet.Groups(3).Visible = False
            End If
            If BasCommon.DMSEnable = True Then
                uebMyTimesheet.Groups(1).Visible = True
            Else
                uebMyTimesheet.Groups(1).Visible = False
            End If
            ' Cases 1, 2, 6 and 8 hide groups 1 to 5 and the notes, attachment, expense and leave
            ' controls. Cases 4 and 5 leave group 1 to the DMS flag and keep the leave icon,
            ' moving it to a new position.
            Select Case modLogin.lg_Edition
                Case 1
                    uebMyTimesheet.Groups(1).Visible = False
                    uebMyTimesheet.Groups(2).Visible = False
                    uebMyTimesheet.Groups(3).Visible = False
                    uebMyTimesheet.Groups(4).Visible = False
                    uebMyTimesheet.Groups(5).Visible = False
                    tsbQukLnk.Visible = False
                    lblNotes.Visible = False
                    uteNotes.Visible = False
                    btnNotes.Visible = False
                    llOtHrs.Visible = False
                    lblAtt.Visible = False
                    pbAttachment.Visible = False
                    lblimgExpense.Visible = False
                    pbExpense.Visible = False
                    lblLeave.Visible = False
                    pbLeave.Visible = False
                    lbltaskSummary.Visible = False
                    grdTaskSummary.Visible = False
                    tsmiRecentTask.Visible = False
                    tsmOpenAtt.Visible = False
                    ' With the controls above hidden, the total labels move to fixed client
                    ' coordinates. Here lblTotal goes to (4,209) and lblTimeSheetTotal to (2,248).
                    lblTotal.Location = New Point(4, 209)
                    lblTimeSheetTotal.Location = New Point(2, 248)
                ' Case 2 matches case 1, except that the task summary label and grid stay visible
                ' and the totals sit lower, at (29,225) and (26,258).
                Case 2
                    uebMyTimesheet.Groups(1).Visible = False
                    uebMyTimesheet.Groups(2).Visible = False
                    uebMyTimesheet.Groups(3).Visible = False
                    uebMyTimesheet.Groups(4).Visible = False
                    uebMyTimesheet.Groups(5).Visible = False
                    tsbQukLnk.Visible = False
                    lblNotes.Visible = False
                    uteNotes.Visible = False
                    btnNotes.Visible = False
                    llOtHrs.Visible = False
                    lblAtt.Visible = False
                    pbAttachment.Visible = False
                    lblimgExpense.Visible = False
                    pbExpense.Visible = False
                    lblLeave.Visible = False
                    pbLeave.Visible = False
                    tsmiRecentTask.Visible = False
                    tsmOpenAtt.Visible = False
                    lblTotal.Location = New Point(29, 225)
                    lblTimeSheetTotal.Location = New Point(26, 258)
                ' Case 3 has no statements, so only the flag-based group visibility from above
                ' applies. Case 7 and Case Else behave the same way.
                Case 3
                ' Case 4 keeps group 1 and the leave controls and hides context-menu item index 4.
                ' It also moves pbLeave to (277,222) and lblLeave to (295,222), with lblLeave
                ' widened to 120, into the space left by the hidden attachment and expense icons.
                Case 4
                    uebMyTimesheet.Groups(2).Visible = False
                    uebMyTimesheet.Groups(3).Visible = False
                    uebMyTimesheet.Groups(4).Visible = False
                    uebMyTimesheet.Groups(5).Visible = False
                    cmsAdd.Items(4).Visible = False
                    lblNotes.Visible = False
                    uteNotes.Visible = False
                    btnNotes.Visible = False
                    llOtHrs.Visible = False
                    lblimgExpense.Visible = False
                    pbExpense.Visible = False
                    tsmOpenAtt.Visible = False
                    lblTotal.Location = New Point(29, 225)
                    lblTimeSheetTotal.Location = New Point(26, 258)
                    tsmiExpQl.Visible = False
                    tsmiQlLeave.Visible = False
                    lblAtt.Visible = False
                    pbAttachment.Visible = False
                    pbLeave.Location = New Point(277, 222)
                    lblLeave.Location = New Point(295, 222)
                    lblLeave.Width = 120
                ' Case 5 is the same as case 4 except that lblTimeSheetTotal is not moved and
                ' keeps its designer position.
                Case 5
                    uebMyTimesheet.Groups(2).Visible = False
                    uebMyTimesheet.Groups(3).Visible = False
                    uebMyTimesheet.Groups(4).Visible = False
                    uebMyTimesheet.Groups(5).Visible = False
                    cmsAdd.Items(4).Visible = False
                    lblNotes.Visible = False
                    uteNotes.Visible = False
                    btnNotes.Visible = False
                    llOtHrs.Visible = False
                    lblimgExpense.Visible = False
                    pbExpense.Visible = False
                    tsmOpenAtt.Visible = False
                    lblTotal.Location = New Point(29, 225)
                    tsmiExpQl.Visible = False
                    tsmiQlLeave.Visible = False
                    lblAtt.Visible = False
                    pbAttachment.Visible = False
                    pbLeave.Location = New Point(277, 222)
                    lblLeave.Location = New Point(295, 222)
                    lblLeave.Width = 120
                ' Case 6 hides the same set as case 1 and moves lblTotal, but leaves
                ' lblTimeSheetTotal where it is.
                Case 6
                    uebMyTimesheet.Groups(1).Visible = False
                    uebMyTimesheet.Groups(2).Visible = False
                    uebMyTimesheet.Groups(3).Visible = False
                    uebMyTimesheet.Groups(4).Visible = False
                    uebMyTimesheet.Groups(5).Visible = False
                    tsbQukLnk.Visible = False
                    lblNotes.Visible = False
                    uteNotes.Visible = False
                    btnNotes.Visible = False
                    llOtHrs.Visible = False
                    lblAtt.Visible = False
                    pbAttachment.Visible = False
                    lblimgExpense.Visible = False
                    pbExpense.Visible = False
                    lblLeave.Visible = False
                    pbLeave.Visible = False
                    lbltaskSummary.Visible = False
                    grdTaskSummary.Visible = False
                    tsmiRecentTask.Visible = False
                    tsmOpenAtt.Visible = False
                    lblTotal.Location = New Point(4, 209)
                Case 7
                ' Case 8 repeats case 1 exactly, including both label positions.
                Case 8
                    uebMyTimesheet.Groups(1).Visible = False
                    uebMyTimesheet.Groups(2).Visible = False
                    uebMyTimesheet.Groups(3).Visible = False
                    uebMyTimesheet.Groups(4).Visible = False
                    uebMyTimesheet.Groups(5).Visible = False
                    tsbQukLnk.Visible = False
                    lblNotes.Visible = False
                    uteNotes.Visible = False
                    btnNotes.Visible = False
                    llOtHrs.Visible = False
                    lblAtt.Visible = False
                    pbAttachment.Visible = False
                    lblimgExpense.Visible = False
                    pbExpense.Visible = False
                    lblLeave.Visible = False
                    pbLeave.Visible = False
                    lbltaskSummary.Visible = False
                    grdTaskSummary.Visible = False
                    tsmiRecentTask.Visible = False
                    tsmOpenAtt.Visible = False
                    lblTotal.Location = New Point(4, 209)
                    lblTimeSheetTotal.Location = New Point(2, 248)
                Case Else
            End Select
        Catch ex As Exception
            ' If any statement fails, the rest of the block is skipped, so the controls can be
            ' left partly configured.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " GetTmID "
    ''' <summary>
    ''' Finds the Timesheet row for the logged-in employee (ObjectForm.gl_EmpID) on the day active
    ''' in umvmMonth and stores it in wl_TmID. The link and attachment methods below use that field.
    ''' </summary>
    Private Sub wp_GetTmID()
        Dim lo_CdnBuilder As New ClsConditionBuilder
        Dim ls_Sql As String
        Try
            ' Only the date part of the active day is used, formatted year-month-day with
            ' two-digit month and day, so the time of day plays no part in the match.
            Dim ls_Date As String = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
            ls_Sql = "SELECT tmID FROM Timesheet"
            With lo_CdnBuilder
                .BaseQuery = ls_Sql
                ' Two equality conditions, on tmDate and empID, are added to the builder. GetQuery
                ' then returns them combined with the base query.
                .Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
                .Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
                ls_Sql = .GetQuery
            End With
            wl_TmID = clsDataStore.Access.GetSingleValue(ls_Sql)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Sql = Nothing
        End Try

    End Sub
#End Region

#Region " GetStmID "
    ''' <summary>
    ''' Looks for a submitted timesheet whose period contains the active day and whose status is 4,
    ''' 5 or 6. It stores the ID in wl_StmID and then shows the label that matches the status.
    ''' </summary>
    Private Sub wp_GetStmID()
        Dim lo_CdnBuilder As New ClsConditionBuilder
        Dim ls_Sql As String
        Try
            Dim ls_Date As String = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
            ' The status filter is written into the base query, and the builder appends the
            ' employee and date conditions after it. The date test is inclusive on both ends: a
            ' period running from day 1 to day 7 matches an active day of 1 or 7.
            ls_Sql = "SELECT stmID FROM SubmitTimesheet " & _
                        " WHERE (stmStatus_syscID = " & 4 & " OR stmStatus_syscID = " & 6 & _
                                " OR stmStatus_syscID = " & 5 & ")"
            With lo_CdnBuilder
                .BaseQuery = ls_Sql
                .Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
                .Add("stmToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
                .Add("stmFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
                ls_Sql = .GetQuery
            End With
            wl_StmID = clsDataStore.Access.GetSingleValue(ls_Sql)
            ' A wl_StmID of 0 is taken to mean no matching submission. In that case the three
            ' status labels are hidden and picLock keeps whatever visibility it already had.
            If wl_StmID <> 0 Then
                lo_CdnBuilder = New ClsConditionBuilder
                ' Same filter as the first query, but this one returns the status column of the
                ' matching submission.
                ls_Sql = "SELECT stmStatus_syscID FROM SubmitTimesheet " & _
                        " WHERE (stmStatus_syscID = " & 4 & " OR stmStatus_syscID = " & 6 & _
                                " OR stmStatus_syscID = " & 5 & ")"
                With lo_CdnBuilder
                    .BaseQuery = ls_Sql
                    .Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
                    .Add("stmToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
                    .Add("stmFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
                    ls_Sql = .GetQuery
                End With

                ' The status is read only while wl_StatusID is still 0. A nonzero value left over
                ' from an earlier call is kept and decides the label.
                If wl_StatusID = 0 Then
                    wl_StatusID = clsDataStore.Access.GetSingleValue(ls_Sql)
                End If

                ' Status 4 shows lblStatus, 6 shows lblStatusApproved and 5 shows
                ' lblStatusRejected. Every branch hides picLock.
                If wl_StatusID = 4 Then
                    lblStatus.Visible = True
                    lblStatusApproved.Visible = False
                    lblStatusRejected.Visible = False
                    picLock.Visible = False
                ElseIf wl_StatusID = 6 Then
                    lblStatusApproved.Visible = True
                    lblStatus.Visible = False
                    lblStatusRejected.Visible = False
                    picLock.Visible = False
                ElseIf wl_StatusID = 5 Then
                    lblStatusRejected.Visible = True
                    lblStatus.Visible = False
                    lblStatusApproved.Visible = False
                    picLock.Visible = False
                Else
                    lblStatus.Visible = False
                    lblStatusApproved.Visible = False
                    lblStatusRejected.Visible = False
                    picLock.Visible = False
                End If

            Else
                lblStatus.Visible = False
                lblStatusApproved.Visible = False
                lblStatusRejected.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " GetOTHours "
    ''' <summary>
    ''' Reads the employee's base hours into wd_BaseHrs, with a database null becoming 0. Because
    ''' IIf evaluates both of its arguments, GetSingleValue runs twice on every call.
    ''' </summary>
    Private Sub wp_GetOTHours()
        Dim ls_Sql As String
        Try
            ls_Sql = "SELECT empbasehrs FROM Employee WHERE empID = " & ObjectForm.gl_EmpID
            wd_BaseHrs = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_Sql)), 0, clsDataStore.Access.GetSingleValue(ls_Sql))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Sql = Nothing
        End Try
    End Sub
#End Region

#Region " Appearance "
    ''' <summary>
    ''' Sets the active calendar day bold when odt_DayTable has rows and not bold when it is empty.
    ''' A new Appearance replaces the day's previous one each time, so this must run after
    ''' odt_DayTable has been loaded for that day.
    ''' </summary>
    Private Sub wp_Appearance()
        Dim lo_App As New Infragistics.Win.Appearance
        Try
            If odt_DayTable.Rows.Count = 0 Then
                lo_App.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                umvmMonth.CalendarLook.DaysOfYearLook(umvmMonth.CalendarInfo.ActiveDay.Date).Appearance = lo_App
            Else
                lo_App.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                umvmMonth.CalendarLook.DaysOfYearLook(umvmMonth.CalendarInfo.ActiveDay.Date).Appearance = lo_App
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            lo_App = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same rule as wp_Appearance to the active day: bold when odt_DayTable has rows
    ''' and not bold when it has none.
    ''' </summary>
    Private Sub wp_AppearanceHoliday()
        Dim lo_App As New Infragistics.Win.Appearance
        Try
            If odt_DayTable.Rows.Count = 0 Then
                lo_App.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                umvmMonth.CalendarLook.DaysOfYearLook(umvmMonth.CalendarInfo.ActiveDay.Date).Appearance = lo_App
            Else
                lo_App.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                umvmMonth.CalendarLook.DaysOfYearLook(umvmMonth.CalendarInfo.ActiveDay.Date).Appearance = lo_App
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#End Region

#Region " FillLink "
    ''' <summary>
    ''' Binds grdLink to the LinkTimesheet rows for wl_TmID. The ID is concatenated into the SQL
    ''' text, so wp_GetTmID must have run for the current day first.
    ''' </summary>
    Private Sub wp_FillLink()
        Dim ls_Str As String
        Try
            ls_Str = "SELECT ltmID,tmID,ltmFilePath,ltmFileName,ltmNotes " & _
                       " FROM LinkTimesheet WHERE tmID = " & wl_TmID
            grdLink.DataSource = clsDataStore.Access.FillStatement(ls_Str)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Str = Nothing
        End Try
    End Sub
#End Region

#Region " FillAttachment "
    ''' <summary>
    ''' Binds grdAttachment to the AttachmentTimesheet rows for wl_TmID. Only file names are stored
    ''' here; the files themselves are found under DMSPath by wp_ViewAttFile.
    ''' </summary>
    Private Sub wp_FillAttachment()
        Dim ls_Str As String
        Try
            ls_Str = "SELECT atmID,tmID,atmFileName,atmNotes " & _
                       " FROM AttachmentTimesheet WHERE tmID = " & wl_TmID
            grdAttachment.DataSource = clsDataStore.Access.FillStatement(ls_Str)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Str = Nothing
        End Try
    End Sub
#End Region

#Region " ViewLinkFile "
    ''' <summary>
    ''' Opens the full path stored in ltmFilePath on grdLink's current row, using the shell's
    ''' default program for that file type. A path that no longer exists produces a message instead
    ''' of an exception.
    ''' </summary>
    Private Sub wp_ViewLinkFile()
        Try
            Dim ls_FilePath As String
            If grdLink.RowCount = 0 Then
                MsgBox(" Please select file to view.", MsgBoxStyle.Exclamation, "TimeTracker")
            ElseIf grdLink.RowCount > 0 Then
                ls_FilePath = grdLink.CurrentRow.Cells("ltmFilePath").Value
                If File.Exists(ls_FilePath) = True Then
                    Process.Start(ls_FilePath)
                Else
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " DeleteLinkFile "
    ''' <summary>
    ''' Deletes the LinkTimesheet record for grdLink's current row, with no confirmation, then
    ''' reloads the grid. The linked file on disk is not touched.
    ''' </summary>
    Private Sub wp_DeleteLinkFile()
        Try
            If grdLink.Rows.Count = 0 Then
                MsgBox("Please select a record to delete", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            wl_LinkID = grdLink.Item("ltmID", grdLink.CurrentRow.Index).Value

            Dim ls_Sql As String = "DELETE FROM LinkTimesheet WHERE ltmID = " & wl_LinkID
            clsDataStore.Access.DeleteStatement(ls_Sql)
            wp_FillLink()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " ViewAttFile "
    ''' <summary>
    ''' Builds the stored path from DMSPath, the timesheet ID and the file name. For example,
    ''' DMSPath "D:\Docs", wl_TmID 12 and file "a.pdf" give
    ''' "D:\Docs\TimeTracker_DMS\Timesheet\12\a.pdf". The file is then opened from its copy in the
    ''' temp folder.
    ''' </summary>
    Private Sub wp_ViewAttFile()
        Try
            Dim ls_FilePath As String
            Dim ls_Path As String
            If grdAttachment.RowCount = 0 Then
                MsgBox("Please select file to view", MsgBoxStyle.Exclamation, "TimeTracker")
            Else
                ls_Path = DMSPath
                If System.IO.Directory.Exists(ls_Path) = False Then
                    MsgBox("Please select DMS Path, contact your system administrator", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If
                ' When wl_TmID is 0 or negative, nothing is opened and no message is shown.
                If wl_TmID > 0 Then
                    ls_FilePath = ls_Path & "\TimeTracker_DMS\Timesheet\" & wl_TmID & "\" & grdAttachment.CurrentRow.Cells("atmFileName").Value
                    If Not System.IO.Directory.Exists("C:\Temp\TimeTracker_DMS") Then
                        System.IO.Directory.CreateDirectory("C:\Temp\TimeTracker_DMS")
                    End If
                    ' The stored file is opened through a copy in C:\Temp\TimeTracker_DMS. A temp
                    ' file with the same name is copied over from the stored file before it is
                    ' opened.
                    If File.Exists("C:\Temp\TimeTracker_DMS\" & grdAttachment.CurrentRow.Cells("atmFileName").Value) Then
                        ' File.Copy without the overwrite argument throws if the target exists, so
                        ' this branch passes True. A missing source file throws in either branch
                        ' and is reported by the handler below.
                        File.Copy(ls_FilePath, "C:\Temp\TimeTracker_DMS\" & grdAttachment.CurrentRow.Cells("atmFileName").Value, True)
                        Process.Start("C:\Temp\TimeTracker_DMS\" & grdAttachment.CurrentRow.Cells("atmFileName").Value)
                    Else
                        File.Copy(ls_FilePath, "C:\Temp\TimeTracker_DMS\" & grdAttachment.CurrentRow.Cells("atmFileName").Value)
                        Process.Start("C:\Temp\TimeTracker_DMS\" & grdAttachment.CurrentRow.Cells("atmFileName").Value)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " ViewFile "
    ''' <summary>
    ''' Opens the ltmdFilePath of the first row in odt_TskLink, whatever row is selected on screen.
    ''' An empty table produces the prompt message instead.
    ''' </summary>
    Private Sub wp_ViewFile()
        Try
            Dim ls_FilePath As String
            If odt_TskLink.Rows.Count = 0 Then
                MsgBox(" Please select file to view.", MsgBoxStyle.Exclamation, "TimeTracker")
            ElseIf odt_TskLink.Rows.Count > 0 Then
                ls_FilePath = odt_TskLink.Rows(0).Item("ltmdFilePath")
                If File.Exists(ls_FilePath) = True Then
                    Process.Start(ls_FilePath)
                Else
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " DeleteAttFile "
    ''' <summary>
    ''' Order matters here. The ID and file name are read from the current row before
    ''' wp_FillAttachment rebinds the grid, which would change which row is current.
    ''' </summary>
    Private Sub wp_DeleteAttFile()
        Try
            If grdAttachment.RowCount = 0 Then
                MsgBox("Please select a record to delete", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            wl_AttID = grdAttachment.Item("atmID", grdAttachment.CurrentRow.Index).Value

            Dim ls_Sql As String = "DELETE FROM AttachmentTimesheet WHERE atmID = " & wl_AttID
            clsDataStore.Access.DeleteStatement(ls_Sql)
            ' Removes the stored file after its database row is gone. If the DMS delete fails, the
            ' record is already deleted.
            wp_DeleteDMS(grdAttachment.Item("atmFileName", grdAttachment.CurrentRow.Index).Value)
            wp_FillAttachment()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " DeleteDMS "
    ''' <summary>
    ''' Deletes the stored attachment at the same DMSPath\TimeTracker_DMS\Timesheet\&lt;wl_TmID&gt;\
    ''' path that wp_ViewAttFile reads from. A missing file is skipped without a message, and any
    ''' copy in C:\Temp\TimeTracker_DMS is left in place.
    ''' </summary>
    Private Sub wp_DeleteDMS(ByVal FileName As String)
        Try
            Dim ls_Path As String = DMSPath
            If System.IO.File.Exists(ls_Path & "\TimeTracker_DMS\Timesheet\" & wl_TmID & "\" & FileName) Then
                System.IO.File.Delete(ls_Path & "\TimeTracker_DMS\Timesheet\" & wl_TmID & "\" & FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

End Class

' Loads the per-day and per-timesheet details that the time sheet form shows next to its calendar:
' holiday state and coloring, notes, overtime reasons, expenses and their submission status,
' forgot-timesheet edit rights, and files kept on an FTP server. The data methods read the active
' calendar day from umvmMonth and the employee from ObjectForm.gl_EmpID. They build SQL either by
' concatenation or through ClsConditionBuilder, and write results into grids, labels or form
' fields such as wl_HllID, wl_SEID, wl_ExpStsID and wb_CanEdit. wp_ForgotTmsDate fills
' ws_ForogotTmsDate, which wp_UpdateForgotTms compares with the active day, so it must run first
' for that day. Query errors are shown in a message box, while wp_DeleteFileFrom_FTP and the two
' download routines rethrow the errors they catch.
#Region " Imports "

Imports System.Data.SqlClient
#End Region

Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Data_Member "

#End Region

#Region " Controls "
#End Region

#Region "wp_Getholid"
    ''' <summary>
    ''' Sets the form field wl_HllID to the HolidayList entry that falls on the active day within
    ''' the employee's holiday list, or to 0 when no value is found. It first reads the employee's
    ''' hlID, then filters HolidayList by that ID and by the day's date.
    ''' </summary>
    Private Sub wp_GetHolID()
        Dim ll_EmpHllID As Long
        Dim objConBuilder As New ClsConditionBuilder
        Dim ls_Qry As String

        Try

            ls_Qry = "SELECT hlID FROM Employee WHERE empID = " & ObjectForm.gl_EmpID

            ' IIf evaluates both of its arguments, so the query is sent twice. A DBNull hlID
            ' becomes 0, and that 0 is then used as the hlID filter.
            ll_EmpHllID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_Qry)), 0, clsDataStore.Access.GetSingleValue(ls_Qry))
            ' Formatted as yyyy-MM-dd so the value does not depend on the machine's regional date
            ' format.
            Dim hDate As String = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")
            ls_Qry = "SELECT hllID,hllDate FROM HolidayList"
            objConBuilder.BaseQuery = ls_Qry
            objConBuilder.Add("hlID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                          ClsConditionBuilder.DataType.NumericType, ll_EmpHllID, Nothing, True)
            objConBuilder.Add("hllDate", ClsConditionBuilder.ComparisionOperator.Equals, _
                                          ClsConditionBuilder.DataType.DateType, hDate, Nothing, True)
            ls_Qry = objConBuilder.GetQuery
            ' The result is stored in wl_HllID rather than returned, for other form code to read.
            wl_HllID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_Qry)), 0, clsDataStore.Access.GetSingleValue(ls_Qry))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "wp_GetHolidaysInMonth"
    ''' <summary>
    ''' Colors each holiday of the active month on the calendar with a pink background and black
    ''' text. The filter compares only the month number, so rows from any year in that month are
    ''' returned, and each is passed to GetDayLook with its own stored date.
    ''' </summary>
    Private Sub wp_GetHolidaysInMonth()

        Dim dtrDate As DataRow
        Dim dtHoliday As New DataTable
        Dim ls_SQLQuery As String
        Dim ls_Month As String

        Try
            ls_Month = umvmMonth.CalendarInfo.ActiveDay.Month.MonthNumber
            ls_SQLQuery = "SELECT hllDate FROM HolidayList WHERE MONTH(hllDate) = " & ls_Month

            clsDataStore.Access.FillStatement(ls_SQLQuery, dtHoliday)

            ' An empty result leaves the calendar unchanged, and this method does not clear colors
            ' set by an earlier call.
            For Each dtrDate In dtHoliday.Rows
                umvmMonth.CalendarLook.GetDayLook(dtrDate("HllDate"), True).Appearance.BackColor = Color.Pink
                umvmMonth.CalendarLook.GetDayLook(dtrDate("HllDate"), True).Appearance.ForeColor = Color.Black
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "wp_RetrieveNotes"
    ''' <summary>
    ''' Shows the notes of the current timesheet wl_TmID in uteNotes. A NULL tmNotes is shown as an
    ''' empty box instead of raising a conversion error.
    ''' </summary>
    Private Sub wp_RetrieveNotes()
        Dim ls_Qry As String
        Dim ls_Notes As String

        Try
            ls_Qry = "SELECT tmNotes FROM Timesheet WHERE tmID = " & wl_TmID

            ls_Notes = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_Qry)), "", clsDataStore.Access.GetSingleValue(ls_Qry))

            uteNotes.Text = ls_Notes
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#End Region

#Region "wp_FillOTReason"
    ''' <summary>
    ''' Binds grdOTReason to the overtime reasons of timesheet wl_TmID, replacing the previous data
    ''' source on each call. The LEFT JOIN keeps reasons whose ortReason_usrcID has no usrChild row;
    ''' for those, usrcName is NULL.
    ''' </summary>
    Private Sub wp_FillOTReason()
        Dim ls_Qry As String

        Try
            ls_Qry = "SELECT ortID,tmID,ortReason_usrcID,usrcName,ortDescription,ortHours " & _
                     " FROM OTReasonTimesheet LEFT JOIN usrChild " & _
                     " ON OTReasonTimesheet.ortReason_usrcID = usrChild.usrcID " & _
                     " WHERE tmID = " & wl_TmID

            grdOTReason.DataSource = clsDataStore.Access.FillStatement(ls_Qry)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "wp_FillGrdExp"
    ''' <summary>
    ''' Loads the employee's expense lines for the active day into grdExpense and shows their total
    ''' in lblimgExpense. When there are lines, it also looks up the expense submission period that
    ''' covers the day and stores it in wl_SEID.
    ''' </summary>
    Private Sub wp_FillGrdExp()
        Dim ll_ExpAmount As Double
        Dim drExp As DataRow
        Dim dtExp As New DataTable
        Dim ll_ExpID As Long
        Dim ls_Qry As String
        Dim ldt_Date As String
        Dim objConBuilder As New ClsConditionBuilder

        Try

            ldt_Date = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")

            ' The LEFT JOINs keep every ExpenseDetail row. expDate and empID come from the joined
            ' Expense header, so the conditions added below filter on that header.
            ls_Qry = "SELECT ExpenseDetail.expID,usrChild.usrcName,exdAmount, exdDescription " & _
                     "FROM (ExpenseDetail LEFT JOIN Expense ON Expense.expID = ExpenseDetail.expID) " & _
                     " LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID "

            objConBuilder.BaseQuery = ls_Qry
            objConBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.DateType, ldt_Date, Nothing, True)
            objConBuilder.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                                ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            ls_Qry = objConBuilder.GetQuery()

            clsDataStore.Access.FillStatement(ls_Qry, dtExp)


            grdExpense.DataSource = dtExp

            ' Worked example: lines of 12.5 and 7.5 give ll_ExpAmount 20, which is written to the
            ' label as text.
            For Each drExp In dtExp.Rows
                ll_ExpAmount += drExp("exdAmount")
            Next

            If dtExp.Rows.Count > 0 Then
                lblimgExpense.Text = ll_ExpAmount
            End If


            ' This check uses the grid's row count, not the table's. When the grid is empty, the
            ' label is reset to 0 instead of keeping the previous day's total.
            If grdExpense.RowCount > 0 Then
                ' Only the first row's expID is checked, because all rows already share the same
                ' day and employee.
                ll_ExpID = dtExp.Rows(0)("expID")

                If ll_ExpID > 0 Then
                    objConBuilder = New ClsConditionBuilder()
                    ' Picks the period whose seFromDate is on or before the day and whose seToDate
                    ' is on or after it. For a day D, a period from D-3 to D+2 matches, and so
                    ' does one that starts or ends on D itself.
                    ls_Qry = "SELECT SEID FROM SubmitExpense"
                    objConBuilder.BaseQuery = ls_Qry
                    objConBuilder.Add("seToDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                                 ClsConditionBuilder.DataType.DateType, ldt_Date, Nothing, True)
                    objConBuilder.Add("seFromDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                                 ClsConditionBuilder.DataType.DateType, ldt_Date, Nothing, True)
                    objConBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                                            ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
                    ls_Qry = objConBuilder.GetQuery()

                    ' wl_SEID is only assigned here, so it keeps its earlier value when there are
                    ' no lines or the first expID is not above 0.
                    wl_SEID = clsDataStore.Access.GetSingleValue(ls_Qry)

                End If


            Else
                lblimgExpense.Text = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#End Region

#Region "Count Attachment"
    ''' <summary>
    ''' Shows the attachment count in lblAtt. With FTP storage on, only grdFTP is counted. Otherwise
    ''' local attachments and links are added together, so 2 attachments and 1 link show 3.
    ''' </summary>
    Private Sub wp_CountAtt()
        Try
            Dim ll_Count As Long
            If wb_FTP_Enable = True Then
                ll_Count = grdFTP.RowCount
            Else
                ll_Count = grdAttachment.RowCount + grdLink.RowCount
            End If
            lblAtt.Text = ll_Count

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "wp_GetExpenseStatus"
    ''' <summary>
    ''' Reads the employee's expense submission status for the active day into wl_ExpStsID and shows
    ''' it in lblExpStatus.
    ''' </summary>
    Private Sub wp_GetExpenseStatus()
        Dim objConBuilder As New ClsConditionBuilder
        Dim ls_Qry As String
        Dim ldt_Date As String

        Try

            ldt_Date = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")

            ls_Qry = "SELECT seStatus_syscID FROM SubmitExpense"

            objConBuilder.BaseQuery = ls_Qry
            objConBuilder.Add("seDate", ClsConditionBuilder.ComparisionOperator.Equals, _
                                          ClsConditionBuilder.DataType.DateType, ldt_Date, Nothing, True)
            objConBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            ls_Qry = objConBuilder.GetQuery()

            ' A DBNull status becomes 0.
            wl_ExpStsID = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_Qry)), 0, clsDataStore.Access.GetSingleValue(ls_Qry))

            ' Codes 4, 6 and 5 map to Submitted, Approved and Rejected. Any other value, including
            ' the 0 used for DBNull, hides the label.
            If wl_ExpStsID = 4 Then
                lblExpStatus.Visible = True

                lblExpStatus.Text = "Submitted"
            ElseIf wl_ExpStsID = 6 Then
                lblExpStatus.Visible = True

                lblExpStatus.Text = "Approved"
            ElseIf wl_ExpStsID = 5 Then
                lblExpStatus.Visible = True
                lblExpStatus.Text = "Rejected"
            Else
                lblExpStatus.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region "wp_ForgotTmsDate()"
    ''' <summary>
    ''' Decides wb_CanEdit for the active day from the employee's forgot-timesheet requests with
    ''' status 6. It also keeps the requested timesheet date in ws_ForogotTmsDate for
    ''' wp_UpdateForgotTms.
    ''' </summary>
    Private Sub wp_ForgotTmsDate()

        Dim drd_FrtTms As DataRow
        Dim ls_Qry As String
        Dim ls_fromdate As String
        Dim ls_MDate As String
        Dim lds_CurDate As String
        Dim objConBuilder As New ClsConditionBuilder

        Try
            ' Starts as not editable. A day with no matching request, or a query that throws,
            ' therefore leaves editing off.
            wb_CanEdit = False

            ' odt_FrtTms is a form-level table; it is cleared first so rows from an earlier call
            ' are not mixed with this fill.
            odt_FrtTms.Clear()

            ' The server date, not the local clock, decides whether a stamp counts as today.
            lds_CurDate = Format(ObjectForm.gdt_SQLDate, "yyyy-MM-dd")

            ls_fromdate = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")

            ls_Qry = "SELECT ftrID,empID,ftrTimesheetDate,ftrModifiedDate " & _
                     " FROM ForgotTimesheetRequest " & _
                     " WHERE ftrStatus_SyscID = " & 6 & ""

            objConBuilder.BaseQuery = ls_Qry
            objConBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                       ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            objConBuilder.Add("ftrTimesheetDate", ClsConditionBuilder.ComparisionOperator.Equals, _
                                        ClsConditionBuilder.DataType.DateType, ls_fromdate, Nothing, True)
            ls_Qry = objConBuilder.GetQuery()

            clsDataStore.Access.FillStatement(ls_Qry, odt_FrtTms)


            ' Each row overwrites both wb_CanEdit and ws_ForogotTmsDate, so when there are several
            ' requests the last row decides.
            For Each drd_FrtTms In odt_FrtTms.Rows
                ws_ForogotTmsDate = IIf(IsDBNull((drd_FrtTms.Item("ftrTimesheetDate"))), "", (drd_FrtTms.Item("ftrTimesheetDate")))

                If IsDBNull(drd_FrtTms.Item("ftrModifiedDate")) Then
                    ls_MDate = ""
                Else

                    ls_MDate = Format(drd_FrtTms.Item("ftrModifiedDate"), "yyyy-MM-dd")
                End If

                ' An empty stamp allows editing. A stamp from any day other than today's server
                ' date blocks it.
                If ls_MDate = "" Then
                    wb_CanEdit = True
                ElseIf ls_MDate = lds_CurDate Then
                    wb_CanEdit = True

                Else
                    wb_CanEdit = False
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#End Region

#Region " wp_UpdateForgotTms "
    ''' <summary>
    ''' Does nothing unless ws_ForogotTmsDate, set by an earlier wp_ForgotTmsDate, matches the
    ''' active day. That call must therefore come first for the same day.
    ''' </summary>
    Private Sub wp_UpdateForgotTms()
        Dim ls_Qry As String
        Dim ls_ModDate As String

        Try
            ls_ModDate = umvmMonth.CalendarInfo.ActiveDay.Date
            ' Both sides are converted to strings implicitly, so they match only when the stored
            ' timesheet date and the active day turn into the same text. An empty
            ' ws_ForogotTmsDate never matches.
            If ls_ModDate = ws_ForogotTmsDate Then


                ' Stamps the server date on the employee's forgot-timesheet request for the active
                ' day only. Read with wp_ForgotTmsDate, a request
                ' stamped on server date D stays editable while gdt_SQLDate is D and is closed
                ' from the next day on.
                ls_Qry = "UPDATE ForgotTimesheetRequest " & _
                         " SET ftrModifiedDate = '" & Format(ObjectForm.gdt_SQLDate, "yyyy-MM-dd") & "'" & _
                         " WHERE empID = " & ObjectForm.gl_EmpID & _
                         " AND ftrTimesheetDate = @p0"

                ' The active day is bound to @p0 in yyyy-MM-dd form.
                clsDataStore.Access.UpdateStatement(ls_Qry, Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd"))
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#End Region

#Region "wp_FillFTP()"
    ''' <summary>
    ''' Binds grdFTP to the file records of timesheet wl_TmID. wp_CountAtt reads this grid's row
    ''' count when FTP storage is enabled.
    ''' </summary>
    Private Sub wp_FillFTP()
        Dim ls_Qry As String
        Try
            ls_Qry = "SELECT ftmID,tmID,ftmFileName,ftmNotes " & _
                     " FROM FtpTimesheet WHERE tmID = " & wl_TmID

            grdFTP.DataSource = clsDataStore.Access.FillStatement(ls_Qry)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Qry = Nothing
        End Try
    End Sub
#End Region

#Region " wp_DeleteFileFrom_FTP "

    '****************************************************************************************************
    '  Purpose : This Procedure deletes the file from FTP Server
    '****************************************************************************************************

    Private Sub wp_DeleteFileFrom_FTP(ByVal FileName As String)
        ' The file is looked for at FTPURL/TimeTracker_DMS/Timesheet/<wl_TmID>/<FileName>, so
        ' wl_TmID must still be the timesheet the file belongs to.
        Dim lrp_FtpWebReq As System.Net.FtpWebRequest
        Dim lrp_FtpResp As System.Net.FtpWebResponse = Nothing
        Dim lsp_Password, lsp_PutDirectory, lsp_strUrl, lsp_UserName As String
        lsp_PutDirectory = String.Empty
        Try
            lsp_strUrl = FTPURL
            lsp_UserName = FTPUserID
            lsp_Password = FTPPassword
            lsp_PutDirectory = lsp_strUrl & "/TimeTracker_DMS/Timesheet/" & wl_TmID
            ' When the existence check returns False, the method returns without deleting anything
            ' or showing a message.
            If wf_CheckDirectoryOnFTP(lsp_PutDirectory & "/" & FileName) = True Then
                lrp_FtpWebReq = CType(System.Net.WebRequest.Create(lsp_PutDirectory & "/" & FileName), Net.FtpWebRequest)
                lrp_FtpWebReq.Method = System.Net.WebRequestMethods.Ftp.DeleteFile
                lrp_FtpWebReq.Credentials = New System.Net.NetworkCredential(lsp_UserName, lsp_Password)
                ' GetResponse sends the delete command. An FTP error raises an exception that is
                ' rethrown to the caller, and any response obtained is closed in Finally.
                lrp_FtpResp = CType(lrp_FtpWebReq.GetResponse, System.Net.FtpWebResponse)
                lrp_FtpWebReq = Nothing
            End If
        Catch ex As Exception
            Throw ex
        Finally
            If lrp_FtpResp Is Nothing = False Then
                lrp_FtpResp.Close()
            End If
        End Try

    End Sub

#End Region

#Region " wf_CheckDirectoryOnFTP "

    '****************************************************************************************************
    '  Purpose : TO CHECK WHETHER THE DIRECTORY EXISTS
    '****************************************************************************************************

    Private Function wf_CheckDirectoryOnFTP(ByVal DirPath As String) As Boolean
        ' Returns True unless building or sending the listing request throws; any exception, such
        ' as a missing path or rejected credentials, gives False. Callers pass a file path, and a
        ' listing that succeeds counts as the file being present.
        wf_CheckDirectoryOnFTP = True
        Dim lrp_FtpWebReq As System.Net.FtpWebRequest
        Dim lrp_FtpResp As System.Net.FtpWebResponse = Nothing
        Dim lsp_Password, lsp_UserName As String
        Try
            lsp_UserName = FTPUserID
            lsp_Password = FTPPassword
            lrp_FtpWebReq = CType(System.Net.FtpWebRequest.Create(DirPath), System.Net.FtpWebRequest)
            lrp_FtpWebReq.Credentials = New System.Net.NetworkCredential(lsp_UserName, lsp_Password)
            lrp_FtpWebReq.Method = System.Net.WebRequestMethods.Ftp.ListDirectory
            ' The response is only needed to show that the request succeeded, and it is closed in
            ' Finally.
            lrp_FtpResp = CType(lrp_FtpWebReq.GetResponse, System.Net.FtpWebResponse)
        Catch ex As Exception
            wf_CheckDirectoryOnFTP = False
        Finally
            If lrp_FtpResp Is Nothing = False Then
                lrp_FtpResp.Close()
            End If
        End Try
    End Function

#End Region

#Region " wp_DeleteFTPFile "

    '****************************************************************************************************
    ' Purpose: To Delete Row from FTPTimesheet Table and File From FTP Directory
    '****************************************************************************************************

    Private Sub wp_DeleteFTPFile()
        ' Deletes the selected FtpTimesheet row from the database, then the file of the same name
        ' from the timesheet's FTP folder. The row goes first, and an error from the FTP step is
        ' shown in the message box below.
        Dim ll_ftmID As Long
        Dim ls_SQLQuery As String
        Try
            ' An empty grid stops here; otherwise CurrentRow is taken as the selection.
            If grdFTP.RowCount = 0 Then
                MsgBox("Please select a record to delete", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If

            ll_ftmID = grdFTP.Item("ftmID", grdFTP.CurrentRow.Index).Value

            ls_SQLQuery = "DELETE FROM FtpTimesheet WHERE ftmID = " & ll_ftmID

            clsDataStore.Access.DeleteStatement(ls_SQLQuery)
            ' The file name comes from the grid's current row, which this method does not refresh,
            ' so it still belongs to the row just deleted.
            wp_DeleteFileFrom_FTP(grdFTP.Item("ftmFileName", grdFTP.CurrentRow.Index).Value)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " wp_ViewFTP "
    ''' <summary>
    ''' Opens the selected file. A row with ftmID 0, or any row while wl_TmID is 0, is treated as
    ''' not uploaded yet and opened from its local ftmFilePath. Other rows are downloaded from the
    ''' timesheet's FTP folder and then opened.
    ''' </summary>
    Private Sub wp_ViewFTP()

        Dim ls_ViewFileName As String
        Try


            ' Or does not short-circuit, so CurrentRow is read even when wl_TmID is 0.
            If wl_TmID = 0 Or grdFTP.CurrentRow.Cells("ftmID").Value = 0 Then
                ls_ViewFileName = grdFTP.CurrentRow.Cells("ftmFilePath").Value
                If System.IO.File.Exists(ls_ViewFileName) Then
                    ' Process.Start opens the file with the program registered for its extension.
                    Diagnostics.Process.Start(ls_ViewFileName)
                Else
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "TimeTracker")
                End If
                Exit Sub
            Else
                wp_DwnldFileFrmFTP(grdFTP.CurrentRow.Cells("ftmFileName").Value)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#End Region

#Region " wp_DwnldFileFrmFTP "

    '****************************************************************************************************
    '  Purpose : DOWNLOAD FILE FROM FTP SERVER
    '****************************************************************************************************

    Private Function wf_GetLocalFilePath(ByVal ls_FileName As String) As String
        ' Every local copy lives under C:\Temp\TimeTracker_DMS. GetFullPath resolves any .. parts
        ' before the prefix check. Example: 12\a.pdf becomes C:\Temp\TimeTracker_DMS\12\a.pdf,
        ' while ..\..\a.pdf resolves outside the base and raises IOException.
        Dim ls_Base As String = System.IO.Path.GetFullPath("C:\Temp\TimeTracker_DMS".Replace("\"c, System.IO.Path.DirectorySeparatorChar))
        Dim ls_Path As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(ls_Base, ls_FileName))
        ' The separator is appended to the base, so a sibling folder such as TimeTracker_DMS2 does
        ' not pass the check.
        If Not ls_Path.StartsWith(ls_Base & System.IO.Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
            Throw New System.IO.IOException("Invalid file name: " & ls_FileName)
        End If
        Return ls_Path
    End Function

    ''' <summary>
    ''' Opens a timesheet file from the local copy, downloading it first from
    ''' FTPURL/TimeTracker_DMS/Timesheet/&lt;wl_TmID&gt;/ when no copy exists. When any of the three
    ''' FTP settings equals "Not Defined", it only shows a settings message.
    ''' </summary>
    Private Sub wp_DwnldFileFrmFTP(ByVal ls_ViewFileName As String)
        Dim lrp_FtpWebReq As System.Net.FtpWebRequest
        Dim lsp_strUrl, lsp_UserName, lsp_Password As String
        Dim lrp_FtpResp As System.Net.FtpWebResponse
        Dim sst As System.IO.Stream = Nothing
        Dim lrp_Fstream As System.IO.FileStream = Nothing
        Dim lrp_Reader As System.IO.StreamReader = Nothing
        Dim iRead As Integer
        Dim ls_LocalFile As String
        Try
            lsp_strUrl = FTPURL
            lsp_UserName = FTPUserID
            lsp_Password = FTPPassword
            If lsp_UserName <> "Not Defined" And lsp_Password <> "Not Defined" And lsp_strUrl <> "Not Defined" Then

                ls_LocalFile = wf_GetLocalFilePath(System.IO.Path.Combine(CStr(wl_TmID), ls_ViewFileName))
                If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(ls_LocalFile)) = False Then
                    System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(ls_LocalFile))
                End If
                ' The local copy is kept per timesheet. An existing file is opened as it is,
                ' without downloading again.
                If System.IO.File.Exists(ls_LocalFile) = True Then
                    Diagnostics.Process.Start(ls_LocalFile)
                Else
                    lrp_FtpWebReq = CType(System.Net.WebRequest.Create(lsp_strUrl & "/TimeTracker_DMS/Timesheet/" & wl_TmID & "/" & ls_ViewFileName), Net.FtpWebRequest)
                    lrp_FtpWebReq.Credentials = New System.Net.NetworkCredential(lsp_UserName, lsp_Password)
                    lrp_FtpResp = CType(lrp_FtpWebReq.GetResponse, System.Net.FtpWebResponse)
                    sst = lrp_FtpResp.GetResponseStream()
                    lrp_Fstream = System.IO.File.Create(ls_LocalFile)
                    ' VB array bounds are inclusive, so the buffer holds 1025 bytes. Each pass
                    ' writes only the iRead bytes actually received, and a read of 0 ends the
                    ' stream.
                    Dim lbyt_Buf(1024) As Byte
                    Do
                        iRead = sst.Read(lbyt_Buf, 0, lbyt_Buf.Length)
                        If iRead = 0 Then Exit Do
                        lrp_Fstream.Write(lbyt_Buf, 0, iRead)
                    Loop
                    lrp_Fstream.Flush()
                    lrp_Fstream.Close()
                    ' Clearing the reference marks the copy as complete, so Finally does not
                    ' delete the file.
                    lrp_Fstream = Nothing
                    Diagnostics.Process.Start(ls_LocalFile)
                End If
            Else
                MsgBox("Please verify the settings for" & vbCrLf & " - UserID" & vbCrLf & " - Password" & vbCrLf & " - Download Path", MsgBoxStyle.Information, "TimeTracker")

            End If


        Catch ex As UriFormatException
            ' These catches rethrow unchanged after Finally runs; wp_ViewFTP, the caller, shows
            ' the message.
            Throw ex
        Catch ex As System.Net.WebException
            Throw ex
        Catch ex As System.IO.IOException
            Throw ex
        Finally
            ' Runs on failure too, so the response stream and the file stream are closed. The file
            ' stream is still set here only when the copy did not finish, so that file is removed.
            If lrp_Reader Is Nothing = False Then
                lrp_Reader.Close()
            ElseIf sst Is Nothing = False Then
                sst.Close()
            End If
            If lrp_Fstream Is Nothing = False Then
                lrp_Fstream.Close()
                System.IO.File.Delete(ls_LocalFile)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens a task file, either from its local copy or after downloading it. It uses the same
    ''' settings check and copy loop as wp_DwnldFileFrmFTP.
    ''' </summary>
    Private Sub wp_DwnldFileFrmTskFTP(ByVal ls_ViewFileName As String)
        Dim lrp_FtpWebReq As System.Net.FtpWebRequest
        Dim lsp_strUrl, lsp_UserName, lsp_Password As String
        Dim lrp_FtpResp As System.Net.FtpWebResponse
        Dim sst As System.IO.Stream = Nothing
        Dim lrp_Fstream As System.IO.FileStream = Nothing
        Dim lrp_Reader As System.IO.StreamReader = Nothing
        Dim iRead As Integer
        Dim ls_LocalFile As String
        Try
            lsp_strUrl = FTPURL
            lsp_UserName = FTPUserID
            lsp_Password = FTPPassword
            If lsp_UserName <> "Not Defined" And lsp_Password <> "Not Defined" And lsp_strUrl <> "Not Defined" Then

                ' wf_GetLocalFilePath receives Task\<wl_TmdID>\<name>, so task copies sit beside
                ' the timesheet folders under the same base.
                ls_LocalFile = wf_GetLocalFilePath(System.IO.Path.Combine("Task", CStr(wl_TmdID), ls_ViewFileName))
                If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(ls_LocalFile)) = False Then
                    System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(ls_LocalFile))
                End If
                If System.IO.File.Exists(ls_LocalFile) = True Then
                    Diagnostics.Process.Start(ls_LocalFile)
                Else
                    ' Same as the timesheet download, but under the Task folder keyed by wl_TmdID,
                    ' locally too.
                    lrp_FtpWebReq = CType(System.Net.WebRequest.Create(lsp_strUrl & "/TimeTracker_DMS/Task/" & wl_TmdID & "/" & ls_ViewFileName), Net.FtpWebRequest)
                    lrp_FtpWebReq.Credentials = New System.Net.NetworkCredential(lsp_UserName, lsp_Password)
                    lrp_FtpResp = CType(lrp_FtpWebReq.GetResponse, System.Net.FtpWebResponse)
                    sst = lrp_FtpResp.GetResponseStream()
                    lrp_Fstream = System.IO.File.Create(ls_LocalFile)
                    Dim lbyt_Buf(1024) As Byte
                    Do
                        iRead = sst.Read(lbyt_Buf, 0, lbyt_Buf.Length)
                        If iRead = 0 Then Exit Do
                        lrp_Fstream.Write(lbyt_Buf, 0, iRead)
                    Loop
                    lrp_Fstream.Flush()
                    lrp_Fstream.Close()
                    Diagnostics.Process.Start(ls_LocalFile)
                End If
            Else
                MsgBox("Please verify the settings for" & vbCrLf & " - UserID" & vbCrLf & " - Password" & vbCrLf & " - Download Path", MsgBoxStyle.Information, "TimeTracker")

            End If


        Catch ex As UriFormatException
            Throw ex
        Catch ex As System.Net.WebException
            Throw ex
        Catch ex As System.IO.IOException
            Throw ex
        Finally
            If lrp_Reader Is Nothing = False Then
                lrp_Reader.Close()
            ElseIf sst Is Nothing = False Then
                sst.Close()
            End If
            ' In this method, Finally only closes the file stream and does not delete the local
            ' file.
            If lrp_Fstream Is Nothing = False Then
                lrp_Fstream.Close()
            End If
        End Try
    End Sub

#End Region

End Class

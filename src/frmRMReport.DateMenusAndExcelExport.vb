' Date filter menu handlers, Excel export and edition-based hiding of menu items for the report
' form. Each period menu item gets a from/to pair from clsApp.DatePeriod, checks both date pickers
' and writes the pair into them. The items in the first region then rebuild the report through
' wp_ShowReport; the "Q" items in the second region only set the pickers. Both export paths write
' grdReports through ExportExcel under a name built from the selected tree node and the current
' date and time. wp_SetEdition and the export methods read lg_Edition to decide which features are
' available. The mouseDownLoc field is shared by the two drag handlers of the search group box.
Imports System.IO
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc

Partial Public Class frmRMReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Point inside uegbSearchBox where the left button went down; MouseMove measures the drag from
    ''' it, so MouseDown must run first.
    ''' </summary>
    Private mouseDownLoc As Point

#Region "Filter Menus"
    ''' <summary>
    ''' The period is filled into ByRef locals, both pickers are checked so the range takes part in
    ''' the filter, and the report is rebuilt. Any failure is shown in a message box and the cursor
    ''' is still reset, because the reset comes after the Try block.
    ''' </summary>
    Private Sub tsmiCurYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Current.Year(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same steps as the current-year item, but with the week that follows the current one.
    ''' </summary>
    Private Sub tsmiNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Next.Week(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same steps as the current-year item, but with the month that follows the current one.
    ''' </summary>
    Private Sub tsmiNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Next.Month(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same steps as the current-year item, but with the year that follows the current one.
    ''' </summary>
    Private Sub tsmiNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Next.Year(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Unchecking both pickers drops the date range from the filter, and the report is rebuilt at
    ''' once. No new dates are written, so the old values stay in the pickers.
    ''' </summary>
    Private Sub tsmiDateFilteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDateFilteAll.Click
        Try
            Me.dtpfromdate.Checked = False
            Me.dtptodate.Checked = False
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Each click toggles the custom search box. It is expanded and placed only when it becomes
    ''' visible: 950 pixels left of the toolstrip's right edge and 10 pixels below its top.
    ''' </summary>
    Private Sub tsmiCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCustom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.uegbSearchBox.Visible = Not Me.uegbSearchBox.Visible
            If Me.uegbSearchBox.Visible Then
                Me.uegbSearchBox.Expanded = True
                Me.uegbSearchBox.Location = New Point((Me.tsRMReport.Right - 950), (Me.tsRMReport.Top + 10))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region
#Region "Filteration Menus"
    ''' <summary>
    ''' Unlike the first region, these handlers only fill the pickers and do not call wp_ShowReport,
    ''' so the grid keeps its old contents until the report is run some other way.
    ''' </summary>
    Private Sub tsmiQPreviousWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Previous.Week(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQPreviousMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Previous.Month(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQPreviousYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Previous.Year(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The Today period also fills both pickers, so from and to are set together like the other
    ''' ranges.
    ''' </summary>
    Private Sub tsmiQCurrentToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentToday.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Current.Today(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Current.Week(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Current.Month(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Current.Year(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub tsmiQNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Next.Week(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Next.Month(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sFromDate, sToDate As DateTime
        Try
            clsApp.DatePeriod.Next.Year(sFromDate, sToDate)
            Me.dtpfromdate.Checked = True
            Me.dtptodate.Checked = True
            Me.dtpfromdate.Value = sFromDate
            Me.dtptodate.Value = sToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clears the date range by unchecking both pickers; as with the other "Q" items, no report is
    ''' rebuilt here.
    ''' </summary>
    Private Sub tsmiQAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.dtpfromdate.Checked = False
            Me.dtptodate.Checked = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    ''' <summary>
    ''' Hides features by edition. Editions 1 and 8 hide the same items: the previous/current/next
    ''' period menus, the group menu, and Open and Save As, and they remove the export drop-down
    ''' arrow. Edition 2 keeps the period menus and hides only the export choices. Any other value
    ''' leaves every item visible.
    ''' </summary>
    Private Sub wp_SetEdition()
        Try
            Select Case lg_Edition
                Case 1
                    Me.tsmiPrevious.Visible = False
                    Me.tsmiCurrent.Visible = False
                    Me.tsmiNext.Visible = False
                    Me.tsmiSRGroup.Visible = False
                    Me.tsmiOpen.Visible = False
                    Me.tsmiSaveAs.Visible = False
                    Me.btnExportExcel.ShowDropDownArrow = False

                Case 2
                    Me.tsmiOpen.Visible = False
                    Me.tsmiSaveAs.Visible = False
                    Me.btnExportExcel.ShowDropDownArrow = False

                Case 8
                    Me.tsmiPrevious.Visible = False
                    Me.tsmiCurrent.Visible = False
                    Me.tsmiNext.Visible = False
                    Me.tsmiSRGroup.Visible = False
                    Me.tsmiOpen.Visible = False
                    Me.tsmiSaveAs.Visible = False
                    Me.btnExportExcel.ShowDropDownArrow = False

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#Region "Drag Groupbox"
    ''' <summary>
    ''' The location is reset first, so a right or middle click leaves the origin at (0,0) instead
    ''' of a stale point.
    ''' </summary>
    Private Sub uegbSearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbSearchBox.MouseDown
        Try
            mouseDownLoc = New Point
            If e.Button = Windows.Forms.MouseButtons.Left Then
                mouseDownLoc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' e.Location is relative to the box, so the difference from the press point is the distance
    ''' moved. Adding it to Location keeps the grab point under the cursor. For example, a press at
    ''' (20,5) and a move to (30,8) shifts the box by (10,3).
    ''' </summary>
    Private Sub uegbSearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbSearchBox.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Me.uegbSearchBox.Location += e.Location - mouseDownLoc
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Lists filters that the date pickers do not show; only the employee is checked. The message
    ''' is empty when the combo is disabled or the selected value is 0. The And is not
    ''' short-circuited, so SelectedValue is compared even when the combo is disabled.
    ''' </summary>
    Private Sub lblFilteredBy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblFilteredBy.Click
        Try
            Dim sFiltered As String = ""
            If Me.cboEmployee.Enabled = True And Me.cboEmployee.SelectedValue <> 0 Then
                sFiltered = sFiltered & "Employee : " & Me.cboEmployee.Text
            End If
            MsgBox(sFiltered, MsgBoxStyle.Information, "Additional Filter")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Open and Save As delegate to the export methods, which handle their own edition checks and
    ''' cursor.
    ''' </summary>
    Private Sub tsmiOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOpen.Click
        Try
            wp_ExportToExcel_Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub


    Private Sub tsmiSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSaveAs.Click
        Try
            wp_ExportToExcel_SaveAs()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Exports into a temporary folder and opens the file at once.
    ''' </summary>
    Private Sub wp_ExportToExcel_Open()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Exit Try, rather than Exit Sub, lets execution reach the cursor reset after the Try
            ' block.
            If lg_Edition = 1 Then
                MsgBox("This Option is available in higher editions." & vbNewLine & _
"Contact sales@vendor.example for more details.", MsgBoxStyle.Information, "TimeTracker")
                Exit Try
            End If

            ' An empty grid ends the method without any message, so the cursor has to be reset
            ' here.
            If Me.grdReports.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If

            ' Both strings depend on the culture, which is why the separators are replaced before
            ' they go into a file name.
            Dim sDate As String = DateTime.Now.ToShortDateString
            Dim sTime As String = DateTime.Now.ToLongTimeString
            Dim sPath As String
            ' The name of the selected report node starts the file name; with no node selected,
            ' the exception lands in the Catch below.
            Dim sFileName As String = tvRMReports.SelectedNode.Text

            ' A short date's slashes and a long time's colons cannot appear in Windows file names,
            ' so both become underscores; for example, a time of 10:05:30 AM becomes 10_05_30 AM.
            sDate = sDate.Replace("/", "_")
            sTime = sTime.Replace(":", "_")
            ' Fixed folder, created on demand; CreateDirectory also makes any missing parent
            ' folders.
            sPath = "C:\Temp\TimeTracker"

            If Not Directory.Exists(sPath) Then
                Directory.CreateDirectory(sPath)
            End If

            ' The time to the second goes into the name, so repeated exports land in separate
            ' files rather than overwriting each other.
            Dim sFinalPathAndFileName As String = sPath & "\TT_" & sFileName & "_" & sDate & "_" & sTime & ".xls"

            ' The file must be written in full before wp_OpenExcelDocument opens it.
            ExportExcel.Export(Me.grdReports, sFinalPathAndFileName)
            ' Open Excel.
            Me.wp_OpenExcelDocument(sFinalPathAndFileName)

            sDate = Nothing
            sTime = Nothing
            sFinalPathAndFileName = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same edition check, empty-grid exit and name building as the open path, but the user picks
    ''' the location through sfdExcelFile.
    ''' </summary>
    Private Sub wp_ExportToExcel_SaveAs()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 1 Then
                MsgBox("This Option is available in higher editions." & vbNewLine & _
"Contact sales@vendor.example for more details.", MsgBoxStyle.Information, "TimeTracker")
                Exit Try
            End If

            If Me.grdReports.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If

            Dim sDate As String = DateTime.Now.ToShortDateString
            Dim sTime As String = DateTime.Now.ToLongTimeString
            Dim sFileName As String = tvRMReports.SelectedNode.Text

            sDate = sDate.Replace("/", "_")
            sTime = sTime.Replace(":", "_")
            ' Prep the dialog by setting a file name and filter
            Me.sfdExcelFile.Filter = "Excel Workbook(*.xls*)|*.xls*"
            Me.sfdExcelFile.DefaultExt = "xls"
            Me.sfdExcelFile.FileName = "TT_" & sFileName & "_" & sDate & "_" & sTime & ".xls"
            Me.sfdExcelFile.Title = "Save Your File"

            ' If they clicked 'OK' on the save dialog.
            If Me.sfdExcelFile.ShowDialog = DialogResult.OK Then
                ' The chosen path is used as it is; any extension the dialog adds comes from
                ' DefaultExt.
                Dim sFinalPathAndFileName As String = Me.sfdExcelFile.FileName


                ' Perform the excel export.
                Me.ExportExcel.Export(Me.grdReports, sFinalPathAndFileName)


                ' Splits the path so a long folder and the file name can go on separate lines of
                ' the confirmation.
                Dim sDirectoryPath As String = Path.GetDirectoryName(sFinalPathAndFileName)
                Dim sSavedFileName As String = Path.GetFileName(sFinalPathAndFileName)

                ' Short directory paths, such as the drive root "C:\" (3 characters) for
                ' "C:\a.xls", are shown as the full path on one line instead.
                If sDirectoryPath.Length > 5 Then
                    MsgBox("Data has been successfully exported to Excel." & vbNewLine & _
                   "File location:" & vbNewLine & sDirectoryPath & vbNewLine & sSavedFileName, MsgBoxStyle.Information, "Export Report")
                Else
                    MsgBox("Data has been successfully exported to Excel." & vbNewLine & _
                   "File location:" & vbNewLine & sFinalPathAndFileName, MsgBoxStyle.Information, "Export Report")

                End If
                ' Clearing the locals here has no effect beyond this block; the cancel branch
                ' writes nothing and shows nothing.
                sDate = Nothing
                sTime = Nothing
                sFinalPathAndFileName = Nothing
            Else
                ' They clicked 'Cancel' on the save dialog.
                ' Do nothing.
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow


    End Sub

    ''' <summary>
    ''' The button always takes the open path, and only for editions 1, 2 and 8; any other edition
    ''' value does nothing. Edition 1 gets the upgrade message from wp_ExportToExcel_Open, not an
    ''' export.
    ''' </summary>
    Private Sub btnExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportExcel.Click
        Try
            Select Case lg_Edition
                Case 1
                    wp_ExportToExcel_Open()
                Case 2
                    wp_ExportToExcel_Open()
                Case 8
                    wp_ExportToExcel_Open()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try


    End Sub


End Class

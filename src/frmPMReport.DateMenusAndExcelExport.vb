' Event handlers for a report form that pick a date range, move a search panel and export the
' report grid to Excel. Each date menu item asks clsApp.DatePeriod for the first and last day of a
' period and puts them in the two date pickers. The items without Q also redraw the report through
' wp_ShowReport. The export routines write grdReports to an .xls file through ExportExcel.Export,
' either in a fixed temp folder that is then opened or at a path the user picks. lg_Edition
' decides which menus wp_SetEdition hides and whether an export runs at all.
Option Explicit On
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.VisualBasic
Partial Public Class frmPMReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'Point where the search groupbox was grabbed
    Private searchBoxGrabPoint As Point

#Region "Date selection"
    ''' <summary>
    ''' Sets the range to the previous month and redraws the report. Every date handler below
    ''' follows the same steps: wait cursor, ask DatePeriod for the period's bounds, copy them into
    ''' the pickers, and show any error in a message box.
    ''' </summary>
    Private Sub tsmiPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreMonth.Click
        ' The wait cursor stays up while DatePeriod and wp_ShowReport run. It is set before the
        ' Try, so the reset at the end runs whether or not an exception was caught.
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            ' DatePeriod fills daFrom and daTo through their ByRef parameters. If it throws, the
            ' pickers keep their old values and wp_ShowReport is not called.
            clsApp.DatePeriod.Previous.Month(daFrom, daTo)
            ' Checking both pickers marks the range as in use. The All handlers clear these same
            ' flags instead, and the picker values are left as they were.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

            ' Runs only after both pickers hold the new bounds, so the report is built from the
            ' range just chosen and not a half-updated one.
            wp_ShowReport()

        Catch ex As Exception
            ' Catch handles the error here and does not rethrow it, so the click never escapes the
            ' form with an exception.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        ' Reached after success and after a caught error alike, because the Catch above doesn't
        ' leave the Sub.
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same steps as tsmiPreMonth_Click, but uses the bounds of the previous year.
    ''' </summary>
    Private Sub tsmiPreYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreYear.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Previous.Year(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Uses DatePeriod.Current.Today for both ends. Whether the From and To values differ in time
    ''' of day is decided by that call, not by this handler.
    ''' </summary>
    Private Sub tsmiCurToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurToday.Click
        Me.Cursor = Cursors.WaitCursor
        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Current.Today(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Current-week version of the pattern. Where the week starts is decided inside
    ''' DatePeriod.Current.Week.
    ''' </summary>
    Private Sub tsmiCurWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Current.Week(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Current-month version of the pattern, followed by a report refresh.
    ''' </summary>
    Private Sub tsmiCurMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Current.Month(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Current-year version of the pattern, followed by a report refresh.
    ''' </summary>
    Private Sub tsmiCurYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurYear.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Current.Year(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Next-week version of the pattern, followed by a report refresh.
    ''' </summary>
    Private Sub tsmiNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextWeek.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Next.Week(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Next-month version of the pattern, followed by a report refresh.
    ''' </summary>
    Private Sub tsmiNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextMonth.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Next.Month(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Next-year version of the pattern, followed by a report refresh.
    ''' </summary>
    Private Sub tsmiNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextYear.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Next.Year(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Drops the date range by unchecking both pickers, then redraws the report. The cursor is not
    ''' changed here, and the picker values stay as they were, so checking the boxes again brings
    ''' back the last range.
    ''' </summary>
    Private Sub tsmiDateFilteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDateFilteAll.Click
        Try
            dtpFromDate.Checked = False
            dtpToDate.Checked = False

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The Q handlers only fill the pickers. Unlike the handlers above, they don't call
    ''' wp_ShowReport, so the grid keeps its current contents after the click. This one uses the
    ''' previous week.
    ''' </summary>
    Private Sub tsmiQPreviousWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousWeek.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Previous.Week(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Q version for the previous month. It sets the pickers only and does not refresh the report.
    ''' </summary>
    Private Sub tsmiQPreviousMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousMonth.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Previous.Month(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Q version for the previous year. It sets the pickers only.
    ''' </summary>
    Private Sub tsmiQPreviousYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousYear.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Previous.Year(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Q version for today. It sets the pickers only.
    ''' </summary>
    Private Sub tsmiQCurrentToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentToday.Click
        Me.Cursor = Cursors.WaitCursor
        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Current.Today(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Q version for the current week. It sets the pickers only.
    ''' </summary>
    Private Sub tsmiQCurrentWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Current.Week(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Q version for the current month. It sets the pickers only.
    ''' </summary>
    Private Sub tsmiQCurrentMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Current.Month(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Q version for the current year. It sets the pickers only.
    ''' </summary>
    Private Sub tsmiQCurrentYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentYear.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Current.Year(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Q version for the next week. It sets the pickers only.
    ''' </summary>
    Private Sub tsmiQNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextWeek.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Next.Week(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Q version for the next month. It sets the pickers only.
    ''' </summary>
    Private Sub tsmiQNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextMonth.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Next.Month(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Q version for the next year. It sets the pickers only.
    ''' </summary>
    Private Sub tsmiQNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextYear.Click
        Me.Cursor = Cursors.WaitCursor

        Dim daFrom As DateTime       'Initialize Date
        Dim daTo As DateTime         'This variable store the first day and last day of selected period

        Try
            clsApp.DatePeriod.Next.Year(daFrom, daTo)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = daFrom
            dtpToDate.Value = daTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Q version of "all dates". It unchecks both pickers and leaves their values and the report
    ''' untouched.
    ''' </summary>
    Private Sub tsmiQAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpFromDate.Checked = False
            dtpToDate.Checked = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    ''' <summary>
    ''' Hides the menu items that lg_Edition does not allow. Editions not named in the Select keep
    ''' every item visible.
    ''' </summary>
    Private Sub wp_SetEdition()
        Try
            Select Case lg_Edition
                ' BE and PE lose the Previous, Current and Next period menus, the group menu, and
                ' both export menu items. Hiding the drop-down arrow leaves btnExportExcel as a
                ' plain button that goes straight to wp_ExportToExcel_Open.
                Case ENTdition.BE, ENTdition.PE
                    tsmiPrevious.Visible = False
                    tsmiCurrent.Visible = False
                    tsmiNext.Visible = False
                    tsmiSRGroup.Visible = False
                    tsmiOpen.Visible = False
                    tsmiSaveAs.Visible = False
                    btnExportExcel.ShowDropDownArrow = False

                ' LE keeps the period menus but loses the Open and Save As export items, along
                ' with the arrow that would show them.
                Case ENTdition.LE
                    tsmiOpen.Visible = False
                    tsmiSaveAs.Visible = False
                    btnExportExcel.ShowDropDownArrow = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    'Move search groupbox
    Private Sub uegbSearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbSearchBox.MouseDown
        Try
            ' Only a left press records the grab point. MouseMove moves the box only while the
            ' left button is held, so a drag can only start from a left press.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                searchBoxGrabPoint = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub uegbSearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbSearchBox.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' e.Location is relative to the box, so the box shifts by how far the cursor has
                ' moved from the grab point. For example, grabbing at (10,5) and moving to (14,8)
                ' shifts the box by (4,3), which puts the cursor back over the same spot on the
                ' box.
                Me.uegbSearchBox.Location = Me.uegbSearchBox.Location + New Size(e.Location - New Size(searchBoxGrabPoint))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub tsPMReport_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsPMReport.ItemClicked

    End Sub

    ''' <summary>
    ''' Shows the filters applied besides the dates. Only the project filter is reported, and only
    ''' while cboProject is enabled and has a non-zero value.
    ''' </summary>
    Private Sub lblFilteredBy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFilteredBy.Click
        Try
            Dim strMessage As String = ""
            ' A SelectedValue of 0 counts as "no project chosen". The And here evaluates both
            ' sides even when the combo is disabled.
            If cboProject.Enabled = True And cboProject.SelectedValue <> 0 Then
                strMessage = "Project : " & cboProject.Text
            End If

            ' With no project filter, the box opens with an empty message.
            MsgBox(strMessage, MsgBoxStyle.Information, "Additional Filter")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Menu entry for exporting and opening straight away. Any error that escapes the export is
    ''' shown here.
    ''' </summary>
    Private Sub tsmiOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOpen.Click
        Try

            wp_ExportToExcel_Open()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Menu entry for exporting to a file the user chooses.
    ''' </summary>
    Private Sub tsmiSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSaveAs.Click
        Try
            wp_ExportToExcel_SaveAs()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    'Export report data to Excel and Open from TEMP folder
    Private Sub wp_ExportToExcel_Open()
        ' Exports grdReports to a time-stamped .xls in a fixed folder and opens it through
        ' wp_OpenExcelDocument.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' For the BE edition it shows the upgrade notice, and Exit Try skips to the cursor
            ' reset after End Try, so no file is written.
            If lg_Edition = ENTdition.BE Then
                MsgBox("This Option is available in higher editions." & vbNewLine & _
                       "Contact sales@vendor.example for more details.", MsgBoxStyle.Information, "TimeTracker")
                Exit Try
            End If

            ' An empty grid produces no file. The cursor is reset here because Exit Sub skips the
            ' reset at the end of the Sub.
            If grdReports.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
            'Get current date(0:0:0 Format)
            Dim iDate As String = DateTime.Now.ToShortDateString          '01/12/2006
            Dim iTime = DateTime.Now.ToLongTimeString
            ' A node must be selected in tvMyReports. With none, reading Text throws and the Catch
            ' below shows the message.
            Dim Report_Name As String = tvMyReports.SelectedNode.Text
            ' Separators are replaced so the stamp can sit inside a file name. Only "/" is swapped
            ' in the date, so a culture that writes dates with other characters keeps them.
            iDate = iDate.Replace("/", "_")
            ' For example, the long time "14:05:09" becomes "14_05_09". Colons are not allowed in
            ' Windows file names.
            iTime = iTime.Replace(":", "_")
            ' A fixed folder on drive C, so the export depends on that path being writable.
            Dim FolderName As String = "C:\Temp\TimeTracker"
            'Folder dosen't exist create new 
            If System.IO.Directory.Exists(FolderName) = False Then
                ' CreateDirectory also creates any missing parent folders, so a missing C:\Temp is
                ' handled too.
                System.IO.Directory.CreateDirectory(FolderName)
            End If

            'Set each report file by today date
            Dim FilePath As String = FolderName & "\TT_" & Report_Name & "_" & iDate & "_" & iTime & ".xls"
            ' The file name is the report name plus the date and the time to the second, so two
            ' exports within the same second get the same path.
            ExportExcel.Export(Me.grdReports, FilePath)
            ' Opens the file only after Export has returned. If Export throws, nothing is opened.
            wp_OpenExcelDocument(FilePath)
            iDate = Nothing
            iTime = Nothing
            FilePath = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    'Export report data and save to selected path as excel file
    Private Sub wp_ExportToExcel_SaveAs()
        ' Exports the grid to a path picked in sfdExcelFile and reports where it was saved. It has
        ' the same edition and empty-grid guards as wp_ExportToExcel_Open.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' BE shows the notice and falls through to the cursor reset without opening the
            ' dialog.
            If lg_Edition = ENTdition.BE Then
                MsgBox("This Option is available in higher editions." & vbNewLine & _
                       "Contact sales@vendor.example for more details.", MsgBoxStyle.Information, "TimeTracker")
                Exit Try
            End If
            ' An empty grid leaves before the dialog, so the user is never asked for a path.
            If grdReports.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If

            'Get current date(0:0:0 Format)
            Dim iDate As String = DateTime.Now.ToShortDateString          '01/12/2006
            Dim iTime = DateTime.Now.ToLongTimeString
            ' Same rule as the Open routine: reading the selected node's text fails when no report
            ' node is selected.
            Dim Report_Name As String = tvMyReports.SelectedNode.Text
            iDate = iDate.Replace("/", "_")
            iTime = iTime.Replace(":", "_")

            ' The *.xls* pattern lists both .xls and .xlsx files. DefaultExt adds .xls when the
            ' typed name has no extension.
            sfdExcelFile.Filter = "Excel Workbook(*.xls*)|*.xls*"
            sfdExcelFile.DefaultExt = "xls"
            ' Suggests the same name pattern the Open routine uses, for example
            ' TT_<report>_<date>_14_05_09.xls.
            sfdExcelFile.FileName = "TT_" & Report_Name & "_" & iDate & "_" & iTime & ".xls"
            sfdExcelFile.Title = "Save Your File"
            ' The dialog is modal, so the export waits until the user closes it.
            Dim DailogResult As DialogResult = sfdExcelFile.ShowDialog()
            Dim FilePath As String = ""
            If DailogResult = DialogResult.OK Then
                FilePath = sfdExcelFile.FileName
            Else
                ' Cancel or close means no export and no message. Exit Try goes straight to the
                ' cursor reset.
                Exit Try
            End If

            ' Writes to the chosen path. A write failure goes to the Catch, and the success
            ' message below is skipped.
            ExportExcel.Export(Me.grdReports, FilePath)
            Dim FolderPath As String = Path.GetDirectoryName(FilePath)
            Dim iFileName As String = Path.GetFileName(FilePath)
            ' Only a folder path longer than five characters is shown on its own line above the
            ' file name. For a drive root such as "C:\" (three characters), the full path is shown
            ' on one line instead.
            If FolderPath.Length > 5 Then
                MsgBox("Data has been successfully exported to Excel." & vbNewLine & "File location:" & vbNewLine & FolderPath & vbNewLine & iFileName, MsgBoxStyle.Information, "Export Report")
            Else
                MsgBox("Data has been successfully exported to Excel." & vbNewLine & "File location:" & vbNewLine & FilePath, MsgBoxStyle.Information, "Export Report")
            End If
            iDate = Nothing
            iTime = Nothing
            FilePath = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The button itself always exports and opens for BE, LE and PE, and BE then sees the upgrade
    ''' notice. Any other edition value matches no Case, so a click on the button body does nothing
    ''' here.
    ''' </summary>
    Private Sub btnExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportExcel.Click
        Try
            Select Case lg_Edition
                Case ENTdition.BE, ENTdition.LE, ENTdition.PE
                    wp_ExportToExcel_Open()
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

End Class

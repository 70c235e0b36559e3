' Handlers for the MIS form's quick-filter menu items set the From/To date pickers to a period
' computed by clsApp.DatePeriod, or uncheck both to drop the date bounds. Two helpers read the Tag
' of the node selected in tvMyMIS: one sets the date caption and the other builds a "filtered by"
' description from each picker's checked state and value. The export path saves a copy of
' ucMyMIS.Image as a PNG with white made transparent, then opens the saved file through the shell.
' Exceptions are reported in a "TimeTracker" message box instead of being rethrown, and the cursor
' reset sits after each Try block, so it runs whether or not an error occurred.
Imports System.Drawing.Drawing2D

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart

Partial Public Class frmMyMIS
    Inherits System.Windows.Forms.Form

#Region " Other Controls "
#Region " Quick Filter "
    ''' <summary>
    ''' Puts the previous week into both pickers. Both are checked as well as given values, so
    ''' wp_SetFilterTitle reports the range as bounded at both ends ("for the period ... To ...").
    ''' </summary>
    Private Sub tsmiQPreviousWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim d1 As System.DateTime
        Dim d2 As System.DateTime
        Try
            ' If this call throws, neither picker is touched, because the Checked and Value
            ' assignments come after it inside the same Try.
            clsApp.DatePeriod.Previous.Week(d1, d2)
            Me.dtpFromDate.Checked = True : Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = d1 : Me.dtpToDate.Value = d2
        Catch ex As Exception
            ' The message box is modal, so the wait cursor stays until the user dismisses it and
            ' the line after End Try restores the arrow.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern as the previous-week handler. Only the DatePeriod member that supplies d1 and
    ''' d2 differs.
    ''' </summary>
    Private Sub tsmiQPreviousMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim d1 As System.DateTime
        Dim d2 As System.DateTime
        Try
            clsApp.DatePeriod.Previous.Month(d1, d2)
            Me.dtpFromDate.Checked = True : Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = d1 : Me.dtpToDate.Value = d2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Previous-year variant of the same pattern.
    ''' </summary>
    Private Sub tsmiQPreviousYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim d1 As System.DateTime
        Dim d2 As System.DateTime
        Try
            clsApp.DatePeriod.Previous.Year(d1, d2)
            Me.dtpFromDate.Checked = True : Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = d1 : Me.dtpToDate.Value = d2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Today variant. Whatever Current.Today returns for d1 and d2 becomes the From and To values.
    ''' No time-of-day adjustment is made here.
    ''' </summary>
    Private Sub tsmiQCurrentToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentToday.Click
        Me.Cursor = Cursors.WaitCursor
        Dim d1 As System.DateTime
        Dim d2 As System.DateTime
        Try
            clsApp.DatePeriod.Current.Today(d1, d2)
            Me.dtpFromDate.Checked = True : Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = d1 : Me.dtpToDate.Value = d2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Current-week variant. The later handlers up to tsmiQNextYear repeat this shape with Current,
    ''' Next, Week, Month and Year.
    ''' </summary>
    Private Sub tsmiQCurrentWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim d1 As System.DateTime
        Dim d2 As System.DateTime
        Try
            clsApp.DatePeriod.Current.Week(d1, d2)
            Me.dtpFromDate.Checked = True : Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = d1 : Me.dtpToDate.Value = d2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim d1 As System.DateTime
        Dim d2 As System.DateTime
        Try
            clsApp.DatePeriod.Current.Month(d1, d2)
            Me.dtpFromDate.Checked = True : Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = d1 : Me.dtpToDate.Value = d2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim d1 As System.DateTime
        Dim d2 As System.DateTime
        Try
            clsApp.DatePeriod.Current.Year(d1, d2)
            Me.dtpFromDate.Checked = True : Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = d1 : Me.dtpToDate.Value = d2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim d1 As System.DateTime
        Dim d2 As System.DateTime
        Try
            clsApp.DatePeriod.Next.Week(d1, d2)
            Me.dtpFromDate.Checked = True : Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = d1 : Me.dtpToDate.Value = d2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim d1 As System.DateTime
        Dim d2 As System.DateTime
        Try
            clsApp.DatePeriod.Next.Month(d1, d2)
            Me.dtpFromDate.Checked = True : Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = d1 : Me.dtpToDate.Value = d2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim d1 As System.DateTime
        Dim d2 As System.DateTime
        Try
            clsApp.DatePeriod.Next.Year(d1, d2)
            Me.dtpFromDate.Checked = True : Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = d1 : Me.dtpToDate.Value = d2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Unchecks both pickers but keeps their values. A later quick filter or manual check brings
    ''' the old dates back into effect, and wp_SetFilterTitle takes its "All ..." branch while both
    ''' are unchecked.
    ''' </summary>
    Private Sub tsmiQAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.dtpFromDate.Checked = False : Me.dtpToDate.Checked = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    ''' <summary>
    ''' Chooses the date caption from the selected node's Tag. The Tag is converted to String and
    ''' compared against numeric cases, so a Tag of "1" or "2" gives "Timesheet Date", "3" gives
    ''' "Expense Date", and anything else clears the caption. With no selected node, the exception
    ''' is shown in a message box and the caption keeps its previous text.
    ''' </summary>
    Private Sub wp_SetCustomTitle()
        Dim param As String
        Try
            param = CType(Me.tvMyMIS.SelectedNode.Tag, String)
            Select Case param
                Case 1, 2
                    Me.lblCustomTitle.Text = "Timesheet Date"
                Case 3
                    Me.lblCustomTitle.Text = "Expense Date"
                Case Else
                    Me.lblCustomTitle.Text = ""
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Describes the active date filter for the selected report node, whose Tag is read as a Long.
    ''' Tags 0, 1000, 2000 and 3000 clear the label. Tags 1 and 2 describe timesheet dates, and 3
    ''' describes expense dates. Any other Tag leaves the label as it was, because the Select has no
    ''' Case Else.
    ''' </summary>
    Private Sub wp_SetFilterTitle()
        Me.Cursor = Cursors.WaitCursor
        Dim param As Long
        Try
            param = CType(Me.tvMyMIS.SelectedNode.Tag, Long)
            Select Case param
                Case 0, 1000, 2000, 3000
                    Me.lblFilteredBy.Text = ""
                Case 1
                    ' The four branches follow the pickers' checked states. For example, From
                    ' checked at 1 March and To unchecked produces "Timesheet date from " followed
                    ' by that date in the system short-date format.
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        Me.lblFilteredBy.Text = "Timesheet date for the period " & FormatDateTime(Me.dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(Me.dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        Me.lblFilteredBy.Text = "Timesheet date from " & FormatDateTime(Me.dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        Me.lblFilteredBy.Text = "Timesheet date till " & FormatDateTime(Me.dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        ' Reached when both pickers are unchecked, which is the state
                        ' tsmiQAll_Click leaves behind.
                        Me.lblFilteredBy.Text = "All timesheet project summary"
                    End If
                ' Uses the same date wording as Tag 1. Only the unfiltered text differs, naming
                ' task rather than project summary.
                Case 2
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        Me.lblFilteredBy.Text = "Timesheet date for the period " & FormatDateTime(Me.dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(Me.dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        Me.lblFilteredBy.Text = "Timesheet date from " & FormatDateTime(Me.dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        Me.lblFilteredBy.Text = "Timesheet date till " & FormatDateTime(Me.dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        Me.lblFilteredBy.Text = "All timesheet task summary"
                    End If
                ' Expense reports use the same four-way check but say "Expense date" and "All
                ' expenses".
                Case 3
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        Me.lblFilteredBy.Text = "Expense date for the period " & FormatDateTime(Me.dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(Me.dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        Me.lblFilteredBy.Text = "Expense date from " & FormatDateTime(Me.dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        Me.lblFilteredBy.Text = "Expense date till " & FormatDateTime(Me.dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        Me.lblFilteredBy.Text = "All expenses"
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Wraps the export in a wait cursor. wp_ExportToPng catches its own exceptions, so errors
    ''' usually appear from inside it rather than from this Catch.
    ''' </summary>
    Private Sub tsbExportToPng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportToPng.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ExportToPng()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_ExportToPng()
        Try
            ' Limits the save dialog to PNG files, matching the format passed to Save below.
            Me.sfd_MIS.Filter = "PNG (*.png)|*.png"
            If (Me.sfd_MIS.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                Dim bmp As Bitmap
                ' Works on a clone, so MakeTransparent changes the copy and not the image held by
                ' ucMyMIS. If Image is Nothing or not a Bitmap, the cast fails and the outer Catch
                ' reports it before anything is written.
                bmp = CType(Me.ucMyMIS.Image.Clone, Bitmap)
                Try
                    ' Every pure white pixel becomes fully transparent in the saved file,
                    ' including any white background.
                    bmp.MakeTransparent(Color.White)
                    bmp.Save(Me.sfd_MIS.FileName, System.Drawing.Imaging.ImageFormat.Png)
                Finally
                    ' The Finally releases the copy even when Save fails. That exception then
                    ' reaches the outer Catch, which skips both the success message and opening
                    ' the file.
                    bmp.Dispose()
                End Try
                Dim message As String
                message = "MIS Save Sucessfully! FileName : - " & Me.sfd_MIS.FileName
                MsgBox(message, MsgBoxStyle.Information, "TimeTracker")
                ' Runs only after the modal success message is closed and the file has been
                ' written.
                wp_openimage(Me.sfd_MIS.FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Asks the shell to open the given path with whatever program is associated with its
    ''' extension, and requests a maximized window. Failures such as a missing file association are
    ''' shown in a message box and not rethrown.
    ''' </summary>
    Private Sub wp_openimage(ByVal File As String)
        Try
            Dim objProcess As New Process
            Dim objStartInfo As New System.Diagnostics.ProcessStartInfo
            objStartInfo.FileName = File
            objStartInfo.UseShellExecute = True
            objStartInfo.WindowStyle = ProcessWindowStyle.Maximized
            objProcess.StartInfo = objStartInfo
            ' The Using block releases the handle of any process that was started straight away,
            ' without waiting for it. When the shell starts no new process, Process.Start returns
            ' Nothing and the Using block simply skips disposal.
            Using objStarted As Process = Process.Start(objStartInfo)
            End Using
            objProcess.Dispose()
            objStartInfo = Nothing
            GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

End Class

' Handles two sets of date-range menu items and the custom search panel on the MIS report form.
' The first set fills the from/to date pickers from clsApp.DatePeriod. It then reruns the report
' through wp_ShowReport, but only when a node in tvRMMIS is selected and its Tag is 0, 1000, 2000
' or 3000. The quick items (tsmiQ…) only set or clear the pickers and leave the report as it is.
' Both "All" items uncheck the pickers instead of computing dates. The custom search panel is
' shown or hidden from the menu and can be dragged with the left button, using a grab point that
' MouseDown stores and MouseMove reads.
Imports System.Windows.Forms
Imports System.ComponentModel

Partial Public Class frmRMMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Date Filter - Common Date Filter"

    ''' <summary>
    ''' Sets the pickers to the current week and reruns the selected report. The handlers down to
    ''' tsmiDateFilteAll_Click follow this same flow and differ only in which period helper they
    ''' call.
    ''' </summary>
    Private Sub tsmiCurWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurWeek.Click
        ' These locals have the same names as the picker controls and hide them inside this
        ' method, so the controls must be reached through Me.
        Dim dtpFromDate, dtpToDate As Date

        Me.Cursor = Cursors.WaitCursor

        Try
            ' The period helper writes the start and end of the range into the two locals, which
            ' are copied into the pickers below.
            clsApp.DatePeriod.Current.Week(dtpFromDate, dtpToDate)

            ' Checking the pickers makes their dates take effect as a filter. This is done before
            ' the report checks, so a click that is later rejected still leaves the new range in
            ' the pickers.
            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

            ' With no report chosen there is nothing to rerun, so the jump to GetOut skips
            ' wp_ShowReport and only restores the cursor.
            If tvRMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                GoTo GetOut
            End If

            ' Only Tags 0, 1000, 2000 and 3000 accept a date filter; the empty Case lets those
            ' carry on to the rerun. For example, a node tagged 1500 falls to Case Else and gets
            ' the message instead.
            Select Case tvRMMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                Case Else
                    MsgBox("Date Filter option is not available for selected report", _
                            MsgBoxStyle.Exclamation, "TimeTracker")
                    GoTo GetOut
            End Select

            ' Reached only when a report is selected and its Tag is one of the accepted values.
            wp_ShowReport()

        Catch ex As Exception
            ' After the error is shown, control falls through to GetOut, so the wait cursor is
            ' still cleared.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

' Shared exit for both early jumps and the normal path, so the cursor is reset however the checks
' turn out.
GetOut:
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same flow as tsmiCurWeek_Click, using the current month range from DatePeriod.Current.Month.
    ''' </summary>
    Private Sub tsmiCurMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurMonth.Click
        Dim dtpFromDate, dtpToDate As Date

        Me.Cursor = Cursors.WaitCursor

        Try
            clsApp.DatePeriod.Current.Month(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

            If tvRMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                GoTo GetOut
            End If

            Select Case tvRMMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                Case Else
                    MsgBox("Date Filter option is not available for selected report", _
                            MsgBoxStyle.Exclamation, "TimeTracker")
                    GoTo GetOut
            End Select

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

GetOut:
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same flow as tsmiCurWeek_Click, using the current year range from DatePeriod.Current.Year.
    ''' </summary>
    Private Sub tsmiCurYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurYear.Click
        Dim dtpFromDate, dtpToDate As Date

        Me.Cursor = Cursors.WaitCursor

        Try
            clsApp.DatePeriod.Current.Year(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

            If tvRMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                GoTo GetOut
            End If

            Select Case tvRMMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                Case Else
                    MsgBox("Date Filter option is not available for selected report", _
                            MsgBoxStyle.Exclamation, "TimeTracker")
                    GoTo GetOut
            End Select

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

GetOut:
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same flow as tsmiCurWeek_Click, using the following week from DatePeriod.Next.Week.
    ''' </summary>
    Private Sub tsmiNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextWeek.Click
        Dim dtpFromDate, dtpToDate As Date

        Me.Cursor = Cursors.WaitCursor

        Try
            clsApp.DatePeriod.Next.Week(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

            If tvRMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                GoTo GetOut
            End If

            Select Case tvRMMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                Case Else
                    MsgBox("Date Filter option is not available for selected report", _
                            MsgBoxStyle.Exclamation, "TimeTracker")
                    GoTo GetOut
            End Select

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

GetOut:
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same flow as tsmiCurWeek_Click, using the following month from DatePeriod.Next.Month.
    ''' </summary>
    Private Sub tsmiNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextMonth.Click
        Dim dtpFromDate, dtpToDate As Date

        Me.Cursor = Cursors.WaitCursor

        Try
            clsApp.DatePeriod.Next.Month(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

            If tvRMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                GoTo GetOut
            End If

            Select Case tvRMMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                Case Else
                    MsgBox("Date Filter option is not available for selected report", _
                            MsgBoxStyle.Exclamation, "TimeTracker")
                    GoTo GetOut
            End Select

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

GetOut:
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same flow as tsmiCurWeek_Click, using the following year from DatePeriod.Next.Year.
    ''' </summary>
    Private Sub tsmiNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextYear.Click
        Dim dtpFromDate, dtpToDate As Date

        Me.Cursor = Cursors.WaitCursor

        Try
            clsApp.DatePeriod.Next.Year(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

            If tvRMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                GoTo GetOut
            End If

            Select Case tvRMMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                Case Else
                    MsgBox("Date Filter option is not available for selected report", _
                            MsgBoxStyle.Exclamation, "TimeTracker")
                    GoTo GetOut
            End Select

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

GetOut:
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Removes the date limits by unchecking both pickers; no dates are computed and the current
    ''' picker values are left as they are. The same report checks then decide whether the report is
    ''' rerun.
    ''' </summary>
    Private Sub tsmiDateFilteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDateFilteAll.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.dtpFromDate.Checked = False
            Me.dtpToDate.Checked = False

            If tvRMMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                GoTo GetOut
            End If

            Select Case tvRMMIS.SelectedNode.Tag
                Case 0, 1000, 2000, 3000
                Case Else
                    MsgBox("Date Filter option is not available for selected report", _
                            MsgBoxStyle.Exclamation, "TimeTracker")
                    GoTo GetOut
            End Select

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

GetOut:
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Shows or hides the custom search panel on each click. Its position is recomputed only when
    ''' it becomes visible.
    ''' </summary>
    Private Sub tsmiCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCustom.Click
        Try

            Me.uegbCustomSearch.Visible = Not Me.uegbCustomSearch.Visible

            If Me.uegbCustomSearch.Visible = True Then
                Me.uegbCustomSearch.Expanded = True
                ' Places the panel 950 pixels left of the toolstrip's right edge and 10 pixels
                ' below its top. For example, a toolstrip whose Right is 1200 and Top is 25 puts
                ' the panel at (250, 35). A toolstrip narrower than 950 pixels gives a negative x.
                Me.uegbCustomSearch.Location = New Point(Me.tsRMMIS.Right - 950, Me.tsRMMIS.Top + 10)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only hides the panel; the pickers and the report are left unchanged.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor

        Try

            Me.uegbCustomSearch.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A quick item: it sets the pickers to the previous week but does not check the selected
    ''' report or call wp_ShowReport. The change only shows up once the report is run by some other
    ''' action. The tsmiQ handlers below follow this same pattern.
    ''' </summary>
    Private Sub tsmiQPreviousWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousWeek.Click
        Dim dtpFromDate, dtpToDate As Date

        Me.Cursor = Cursors.WaitCursor

        Try
            clsApp.DatePeriod.Previous.Week(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Quick item for the previous month; it sets the pickers only.
    ''' </summary>
    Private Sub tsmiQPreviousMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousMonth.Click
        Dim dtpFromDate, dtpToDate As Date
        Me.Cursor = Cursors.WaitCursor

        Try
            clsApp.DatePeriod.Previous.Month(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Quick item for the previous year; it sets the pickers only.
    ''' </summary>
    Private Sub tsmiQPreviousYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtpFromDate, dtpToDate As Date

        Try
            clsApp.DatePeriod.Previous.Year(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Quick item for today. Both ends of the range come from DatePeriod.Current.Today, and the
    ''' report is not rerun.
    ''' </summary>
    Private Sub tsmiQCurrentToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentToday.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dtpFromDate, dtpToDate As Date

        Try
            clsApp.DatePeriod.Current.Today(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Quick counterpart of tsmiCurWeek_Click: same range from DatePeriod.Current.Week, but no
    ''' report rerun.
    ''' </summary>
    Private Sub tsmiQCurrentWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentWeek.Click
        Me.Cursor = Cursors.WaitCursor

        Dim dtpFromDate, dtpToDate As Date

        Try
            clsApp.DatePeriod.Current.Week(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Quick counterpart of tsmiCurMonth_Click; it sets the pickers without a rerun.
    ''' </summary>
    Private Sub tsmiQCurrentMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentMonth.Click
        Me.Cursor = Cursors.WaitCursor

        Dim dtpFromDate, dtpToDate As Date

        Try
            clsApp.DatePeriod.Current.Month(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Quick counterpart of tsmiCurYear_Click; it sets the pickers without a rerun.
    ''' </summary>
    Private Sub tsmiQCurrentYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentYear.Click
        Me.Cursor = Cursors.WaitCursor

        Dim dtpFromDate, dtpToDate As Date

        Try
            clsApp.DatePeriod.Current.Year(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Quick counterpart of tsmiNextWeek_Click; it sets the pickers without a rerun.
    ''' </summary>
    Private Sub tsmiQNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextWeek.Click
        Me.Cursor = Cursors.WaitCursor

        Dim dtpFromDate, dtpToDate As Date

        Try
            clsApp.DatePeriod.Next.Week(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Quick counterpart of tsmiNextMonth_Click; it sets the pickers without a rerun.
    ''' </summary>
    Private Sub tsmiQNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextMonth.Click
        Me.Cursor = Cursors.WaitCursor

        Dim dtpFromDate, dtpToDate As Date

        Try
            clsApp.DatePeriod.Next.Month(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Quick counterpart of tsmiNextYear_Click; it sets the pickers without a rerun.
    ''' </summary>
    Private Sub tsmiQNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextYear.Click
        Me.Cursor = Cursors.WaitCursor

        Dim dtpFromDate, dtpToDate As Date

        Try
            clsApp.DatePeriod.Next.Year(dtpFromDate, dtpToDate)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True

            Me.dtpFromDate.Value = dtpFromDate
            Me.dtpToDate.Value = dtpToDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Unchecks both pickers to drop the date limits, without the report checks or rerun that
    ''' tsmiDateFilteAll_Click performs.
    ''' </summary>
    Private Sub tsmiQAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQAll.Click

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.dtpFromDate.Checked = False
            Me.dtpToDate.Checked = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Custom Search"

    ''' <summary>
    ''' Leaves the event arguments untouched, so expanding or collapsing the panel is never
    ''' cancelled here.
    ''' </summary>
    Private Sub uegbCustomSearch_ExpandedStateChanging(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles uegbCustomSearch.ExpandedStateChanging

    End Sub

    ''' <summary>
    ''' Point inside the panel, in the panel's own coordinates, where the left button was last
    ''' pressed. MouseDown writes it and MouseMove reads it. Before the first press it is (0, 0).
    ''' </summary>
    Private mptCustomSearchGrab As Point

    Private Sub uegbCustomSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbCustomSearch.MouseDown
        ' Only a left press records the grab point, which matches the left-button check in
        ' MouseMove. For example, pressing at (20, 5) stores that point as the drag anchor.
        If e.Button = Windows.Forms.MouseButtons.Left Then mptCustomSearchGrab = e.Location
    End Sub

    ''' <summary>
    ''' Dragging with the left button moves the panel. The MouseDown position is stored, so each move
    ''' event shifts the panel by the cursor's offset from the grabbed point.
    ''' </summary>
    Private Sub uegbCustomSearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbCustomSearch.MouseMove
        Try

            ' Example: with the grab point at (20, 5) and the cursor now at (26, 3) inside the
            ' panel, the panel moves by (6, -2). After it moves, the cursor is back at (20, 5)
            ' relative to the panel.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Subtracting the grabbed point leaves only the cursor's movement since MouseDown,
                ' so the grabbed point stays under the cursor while dragging.
                Me.uegbCustomSearch.Location = Me.uegbCustomSearch.Location + CType(e.Location - CType(mptCustomSearchGrab, Size), Size)
            End If

        Catch ex As Exception
            ' The message appears for each failing move event while the button stays down, because
            ' nothing stops the drag after an error.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

End Class

' Handles the date-range menu items of the organization MIS form. Each item either asks
' clsApp.DatePeriod for a start and end date and writes them into the dtpFromDate and dtpToDate
' pickers, or unchecks both pickers for the All choice. The tsmi items without a Q then check
' tvOrgMIS's selected node and call wp_ShowReport, unless nothing is selected or the node's Tag is
' a root or group value. The tsmiQ items only load the pickers and call nothing else. Each date
' handler shows a wait cursor while it works and reports exceptions in a TimeTracker message box,
' while the remaining handlers toggle, place and drag the uegbCustomSearch group box.
Imports UI_Validation
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinToolTip
Imports System.Windows.Forms
Partial Public Class frmOrganizationMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Date Filter Menu - Click"

    ''' <summary>
    ''' Sets the pickers to the current month and, for a report node, refreshes the report. The
    ''' pickers are filled before the node checks, so a missing or group selection still leaves the
    ''' new range on screen and only shows a message. Exit Try jumps past wp_ShowReport straight to
    ''' the cursor reset after End Try.
    ''' </summary>
    Private Sub tsmiCurMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurMonth.Click
        Dim startDate, endDate As DateTime
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Both locals start at DateTime.MinValue. They receive the period's bounds through the
            ' call's arguments, and the pickers read them only after the call returns.
            clsApp.DatePeriod.Current.Month(startDate, endDate)
            ' Both pickers are checked before their values are set. A range loaded after the All
            ' choice, which unchecks them, is therefore shown as active again.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

            ' SelectedNode is Nothing when the tree has no selection. Testing it first keeps the
            ' Tag read in the Select Case from running against a null node.
            If tvOrgMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If


            ' The root and group tags 0, 1000, 2000 and 3000 get the message and no refresh, but
            ' the new range stays on the pickers. Report tags go on to wp_ShowReport.
            Select Case tvOrgMIS.SelectedNode.Tag

                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try

            End Select
            ' Reached only for a selected node whose Tag is outside 0, 1000, 2000 and 3000. By
            ' this point the pickers already hold the new range, so anything wp_ShowReport reads
            ' from them sees it.
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' Placed after End Try so the wait cursor is cleared on every path: a normal finish, an
        ' early Exit Try, or a caught exception.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow as the current-month item, using the current year's bounds from Current.Year.
    ''' </summary>
    Private Sub tsmiCurYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurYear.Click

        Dim startDate, endDate As DateTime
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Current.Year(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

            If tvOrgMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If

            ' Tag is an Object, so each Case value is compared with it at run time. A node tagged
            ' 2000, for example, matches the group case and stops here without a refresh.
            Select Case tvOrgMIS.SelectedNode.Tag

                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try

            End Select

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow as the current-month item, using the range returned by Next.Week.
    ''' </summary>
    Private Sub tsmiNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextWeek.Click

        Dim startDate, endDate As DateTime
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Next.Week(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

            If tvOrgMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If

            Select Case tvOrgMIS.SelectedNode.Tag

                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try

            End Select
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow again, using Next.Month for the bounds.
    ''' </summary>
    Private Sub tsmiNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextMonth.Click
        Dim startDate, endDate As DateTime
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Next.Month(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

            If tvOrgMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If

            Select Case tvOrgMIS.SelectedNode.Tag

                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try

            End Select


            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow again, using Next.Year for the bounds.
    ''' </summary>
    Private Sub tsmiNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextYear.Click

        Dim startDate, endDate As DateTime
        Me.Cursor = Cursors.WaitCursor
        Try
            clsApp.DatePeriod.Next.Year(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

            If tvOrgMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If

            Select Case tvOrgMIS.SelectedNode.Tag

                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try

            End Select

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clears the date range instead of loading one: both pickers are unchecked and their Value is
    ''' left as it was. The same selection guards run before wp_ShowReport, so a group node keeps
    ''' the unchecked state without a refresh.
    ''' </summary>
    Private Sub tsmiDateFilteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDateFilteAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpFromDate.Checked = False
            dtpToDate.Checked = False

            If tvOrgMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Try
            End If

            Select Case tvOrgMIS.SelectedNode.Tag

                Case 0, 1000, 2000, 3000
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "TimeTracker")
                    Exit Try

            End Select

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toggles the custom-range group box. No cursor change is made and no report is refreshed
    ''' here.
    ''' </summary>
    Private Sub tsmiCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCustom.Click
        Try
            uegbCustomSearch.Visible = Not uegbCustomSearch.Visible

            ' Expanding and placing happen only when the box is shown, so hiding it keeps its last
            ' position and expanded state.
            If uegbCustomSearch.Visible Then
                uegbCustomSearch.Expanded = True
                ' Anchors the box by the toolstrip's right edge. With tsOrgMIS.Right at 1200 and
                ' Top at 0, the box goes to (250, 10); a toolstrip whose right edge is under 950
                ' gives a negative X.
                uegbCustomSearch.Location = New System.Drawing.Point(tsOrgMIS.Right - 950, tsOrgMIS.Top + 10)

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Group Box"

    Private Sub uegbCustomSearch_ExpandedStateChanging(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub uegbCustomSearch_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try

            Dim DragStartPoint As Point
            DragStartPoint = New Point(0, 0)

            If e.Button = MouseButtons.Left Then
                DragStartPoint = e.Location
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub uegbCustomSearch_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If e.Button = MouseButtons.Left Then
                ' Get the difference between
                ' the two points.
                With uegbCustomSearch
                    ' While the left button is held, each move shifts the box by the cursor's
                    ' position inside it. With the cursor at (30, 12), the box moves 30 pixels
                    ' right and 12 down on that event.
                    .Location = .Location + New Size(e.Location - New Size(0, 0))
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "Grid Events"

    Private Sub grdOrgMIS_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrgMIS.CellContentClick

    End Sub

#End Region

#Region "Chart Events"
    Private Sub ucOrgMIS_ChartDataClicked(sender As Object, e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles ucOrgMIS.ChartDataClicked

    End Sub

#End Region

    ''' <summary>
    ''' The tsmiQ quick items only load the pickers: there is no tree-selection check and no
    ''' wp_ShowReport call. The cursor is set before Try, and the reset after End Try still runs
    ''' when the period call throws.
    ''' </summary>
    Private Sub tsmiQPreviousWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim startDate, endDate As Date

        Try

            ' Previous.Week fills the locals. Previous periods appear only among the quick items
            ' in this class.
            clsApp.DatePeriod.Previous.Week(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQPreviousMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim startDate, endDate As Date

        Try

            clsApp.DatePeriod.Previous.Month(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQPreviousYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim startDate, endDate As Date

        Try

            clsApp.DatePeriod.Previous.Year(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Uses Current.Today, which has no counterpart among the non-quick tsmi items here.
    ''' </summary>
    Private Sub tsmiQCurrentToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentToday.Click
        Me.Cursor = Cursors.WaitCursor
        Dim startDate, endDate As Date

        Try

            clsApp.DatePeriod.Current.Today(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim startDate, endDate As Date

        Try

            clsApp.DatePeriod.Current.Week(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim startDate, endDate As Date

        Try

            clsApp.DatePeriod.Current.Month(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim startDate, endDate As Date

        Try

            clsApp.DatePeriod.Current.Year(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads the same range as tsmiNextWeek_Click but stops before the selection checks and the
    ''' report refresh.
    ''' </summary>
    Private Sub tsmiQNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim startDate, endDate As Date

        Try

            clsApp.DatePeriod.Next.Week(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim startDate, endDate As Date

        Try

            clsApp.DatePeriod.Next.Month(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim startDate, endDate As Date

        Try

            clsApp.DatePeriod.Next.Year(startDate, endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = startDate
            dtpToDate.Value = endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Quick counterpart of the All item: unchecks both pickers and keeps their values, without
    ''' checking the selection or refreshing anything.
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


End Class

' Configures the report grid grdReports on the report form: its styling, hiding columns for the
' selected report and edition, user toggles for filtering, grouping and summaries, a column
' chooser, the custom search box and a previous-week shortcut. wp_HideGridColumn reads the tag of
' the selected report tree node and hides helper ID or cost columns depending on lg_Edition, so it
' relies on the grid already holding that report's columns. Most handlers share one pattern: the
' work sits in a Try block that shows any exception in a critical message box instead of letting
' it escape. Wait-cursor handlers restore the arrow after that block. The context menu items keep
' their check marks in step with the grid layout flags they switch.
Imports TimeTracker.clsApp
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class frmPMReport
  Inherits System.Windows.Forms.Form
  Implements IMaster

#Region "WriteProtecteds"
#End Region

#Region "WriteLevels"
  ''' <summary>
  ''' Two DataTables created with each form instance and reachable from every part of this partial
  ''' class.
  ''' </summary>
  Private odt_Employee As New DataTable, odt_Project As New DataTable

#End Region

#Region "Events"

  ''' <summary>
  ''' Hides columns for the report identified by i rather than by the tree selection; only the value
  ''' 43 is handled here, and any other value leaves the layout unchanged.
  ''' </summary>
  Private Sub wp_HideGridColumnQueries(ByVal i As Integer)
    Try
      Select Case i
        Case 43
          'My Activities
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("empID").Hidden = True
      End Select
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub
  Private Sub wp_CheckRightsOnLoad()
    Try
      ' Rights module 39 governs exporting; the button state below is taken from whatever value
      ' wb_Export holds after this call.
      Call gp_CheckModuleRights(39, wb_Export)
      ' Both states are set explicitly, so a button disabled for an earlier check is enabled again
      ' when the right is present.
      If wb_Export = False Then Me.btnExportExcel.Enabled = False
      If wb_Export = True Then Me.btnExportExcel.Enabled = True

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub
  ''' <summary>
  ''' Column lookups are by key in band 0. If a key is absent, the exception ends the whole method,
  ''' and any columns listed after it in the same case stay visible.
  ''' </summary>
  Private Sub wp_HideGridColumn()
    Dim tmpTag As String

    Try
      ' A null SelectedNode or Tag fails here or in the match below, and that failure is shown
      ' through the Catch block.
      tmpTag = CStr(Me.tvMyReports.SelectedNode.Tag)

      ' The string tag is matched against numeric cases, so a tag of "10" selects Case 10; a
      ' non-numeric tag fails the conversion and reaches the Catch block.
      Select Case tmpTag
        Case 1
          'Standard Activity Report
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("lvType_syscID").Hidden = True
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("lvID").Hidden = True
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("rlID").Hidden = True
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("hllID").Hidden = True


          ' Edition 2 additionally hides Remarks; other editions keep it visible.
          If lg_Edition = 2 Then
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("Remarks").Hidden = True
          End If


        Case 2
          'Standard Activity Summary Report
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("lvType_syscID").Hidden = True
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("lvID").Hidden = True
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("rlID").Hidden = True
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("hllID").Hidden = True

          If lg_Edition = 2 Then
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("Remarks").Hidden = True
          End If

        ' Listed with no statements so the exception report keeps every column visible.
        Case 1001
          'Exception Report

        Case 4
          'Employee Cost Report
          Select Case lg_Edition
            ' For editions 2, 4 and 5 the Work and Sub Task columns are hidden; other editions
            ' show them.
            Case 2, 4, 5
              Me.grdReports.DisplayLayout.Bands(0).Columns.Item("Work").Hidden = True
              Me.grdReports.DisplayLayout.Bands(0).Columns.Item("Sub Task").Hidden = True
          End Select

        Case 9
          'Overtime
          Select Case lg_Edition
            Case 2, 4, 5
              Me.grdReports.DisplayLayout.Bands(0).Columns.Item("OT Hours").Hidden = True
              Me.grdReports.DisplayLayout.Bands(0).Columns.Item("Notes").Hidden = True
          End Select

        Case 10
          '(My) Projects
          If lg_Edition = 4 Or lg_Edition = 5 Then
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("OT Hours").Hidden = True
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("OT Cost").Hidden = True
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("Total Cost").Hidden = True
          End If
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("lvType_syscID").Hidden = True
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("lvID").Hidden = True
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("rlID").Hidden = True
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("hllID").Hidden = True

        Case 11
          'My (ordinary) tasks
          If lg_Edition = 4 Or lg_Edition = 5 Then
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("OT Hours").Hidden = True
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("OT Cost").Hidden = True
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("Total Cost").Hidden = True
          End If

        Case 12
          'My Tasks
          If lg_Edition = 4 Or lg_Edition = 5 Then
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("OT Hours").Hidden = True
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("OT Cost").Hidden = True
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("Total Cost").Hidden = True
          End If

        Case 7000
          'Tasks Due
          If lg_Edition = 4 Or lg_Edition = 5 Then
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("OT Hours").Hidden = True
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("OT Cost").Hidden = True
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("Total Cost").Hidden = True
          End If

        Case 21
          'All Activities Assigned for/to ...
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("lvType_syscID").Hidden = True
          ' Status is hidden only for editions 4 and 5, while lvType_syscID is hidden for all
          ' editions.
          If lg_Edition = 4 Or lg_Edition = 5 Then
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("Status").Hidden = True
          End If

        Case 22
          '[my element(s)]
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("lvID").Hidden = True
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("empID").Hidden = True

        Case 61
          'All projects of the module [...]
          Me.grdReports.DisplayLayout.Bands(0).Columns.Item("PMID").Hidden = True

        Case 57 ' Approve Planned Effort
          If lg_Edition = 4 Or lg_Edition = 5 Then
            Me.grdReports.DisplayLayout.Bands(0).Columns.Item("Needs Approval").Hidden = True
          End If

        ' These report tags are matched explicitly so their grids keep all columns; they behave
        ' the same as an unlisted tag.
        Case 51, 52, 62, 63
      End Select

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub
  Private Sub tsbFieldChooser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFieldChooser.Click
    Dim oFieldChooser As ColumnChooserDialog
    Dim oColchooser As UltraGridColumnChooser

    Try
      ' The chooser opens only when the grid has rows, so clicking with an empty result does
      ' nothing.
      If Me.grdReports.Rows.Count > 0 Then
        oFieldChooser = New ColumnChooserDialog
        ' Setting the owner keeps the modeless dialog above the form and ties its lifetime to it.
        oFieldChooser.Owner = Me

        oColchooser = oFieldChooser.ColumnChooserControl

        oColchooser.SourceGrid = Me.grdReports
        oColchooser.CurrentBand = Me.grdReports.DisplayLayout.Bands(0)
        ' All columns from every band are listed with check boxes, so the user can hide and show
        ' columns directly in the grid.
        oColchooser.Style = ColumnChooserStyle.AllColumnsWithCheckBoxes
        oColchooser.MultipleBandSupport = MultipleBandSupport.DisplayColumnsFromAllBands

        ' Show is modeless, so the user can keep working in the grid while the chooser is open;
        ' the caption is set afterwards.
        oFieldChooser.Show()
        oFieldChooser.Text = "Field Chooser"
      End If
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try

  End Sub
  Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
    Me.Cursor = Cursors.WaitCursor
    Try
      Me.uegbSearchBox.Visible = False
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
    ' The cursor is reset outside the Try block, so it returns to the arrow even when hiding the
    ' box fails.
    Me.Cursor = Cursors.Arrow
  End Sub

  'ContextMenuStrip
  Private Sub tsmiSRFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSRFilter.Click
    Try
      ' The item's check state is flipped by hand and drives grid filtering. An Indeterminate
      ' state matches neither branch, so nothing changes.
      If Me.tsmiSRFilter.CheckState = CheckState.Checked Then
        Me.tsmiSRFilter.CheckState = CheckState.Unchecked
        Me.grdReports.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.False
      ElseIf Me.tsmiSRFilter.CheckState = CheckState.Unchecked Then
        Me.tsmiSRFilter.CheckState = CheckState.Checked
        Me.grdReports.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
      End If
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub
  Private Sub tsmiSRGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSRGroup.Click
    Try
      If Me.tsmiSRGroup.CheckState = CheckState.Checked Then
        Me.tsmiSRGroup.CheckState = CheckState.Unchecked
        ' Unchecking returns the band to the horizontal view, which removes the group-by area;
        ' checking switches to OutlookGroupBy so columns can be dragged there.
        Me.grdReports.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal
      ElseIf Me.tsmiSRGroup.CheckState = CheckState.Unchecked Then
        Me.tsmiSRGroup.CheckState = CheckState.Checked
        Me.grdReports.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
      End If
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub
  Private Sub tsmiSRAggregate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSRAggregate.Click
    Try
      If Me.tsmiSRAggregate.CheckState = CheckState.Checked Then
        Me.tsmiSRAggregate.CheckState = CheckState.Unchecked
        ' Summaries are switched through the layout-wide Override, so the setting applies to every
        ' band that does not override it.
        Me.grdReports.DisplayLayout.Override.AllowRowSummaries = AllowRowSummaries.False
      ElseIf Me.tsmiSRAggregate.CheckState = CheckState.Unchecked Then
        Me.tsmiSRAggregate.CheckState = CheckState.Checked
        Me.grdReports.DisplayLayout.Override.AllowRowSummaries = AllowRowSummaries.True
      End If
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
  End Sub
#End Region

#Region "Button Events"

#End Region

#Region "Menu Events"
  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call.
    Me.tsPMReport.Renderer = New ClsToolbarRenderer
    Me.cmsDateFilter.Renderer = New ClsToolbarRenderer
    Me.cmsQuickDateQ.Renderer = New ClsToolbarRenderer
  End Sub
#End Region

#Region "Button Events"
  Private Sub tsmiCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCustom.Click
    Me.Cursor = Cursors.WaitCursor
    Try
      ' Each click toggles the search box. Expanding and repositioning happen only when it becomes
      ' visible.
      Me.uegbSearchBox.Visible = Not Me.uegbSearchBox.Visible
      If Me.uegbSearchBox.Visible = True Then
        Me.uegbSearchBox.Expanded = True
        ' The box is placed relative to the toolbar: with a toolbar Right of 1200 and Top of 0,
        ' its top-left corner lands at (250, 10). A narrow form can give a negative X.
        Me.uegbSearchBox.Location = New Point(Me.tsPMReport.Right - 950, Me.tsPMReport.Top + 10)
      End If
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
    Me.Cursor = Cursors.Arrow
  End Sub
#End Region

#Region "Private Subs"
  ''' <summary>
  ''' Applies the grid's look through DisplayLayout and its Override, which every band inherits
  ''' unless a band sets its own values. Running it again only reapplies the same values.
  ''' </summary>
  Private Sub wp_SetGridInterface()
    Me.Cursor = Cursors.WaitCursor
    Try
      'Appearance
      Me.grdReports.DisplayLayout.Appearance.BorderColor = Color.Gainsboro
      Me.grdReports.DisplayLayout.Appearance.BackGradientStyle = GradientStyle.None
      'Group By
      Me.grdReports.DisplayLayout.GroupByBox.Appearance.BackColor = Color.White
      Me.grdReports.DisplayLayout.GroupByBox.Appearance.BorderColor = Color.FromArgb(224, 224, 224)
      Me.grdReports.DisplayLayout.GroupByBox.BandLabelAppearance.BackColor = Color.Silver
      Me.grdReports.DisplayLayout.GroupByBox.PromptAppearance.BackColor = Color.White
      ' Color.Empty and GradientStyle.None together leave the prompt a flat white with no
      ' gradient.
      Me.grdReports.DisplayLayout.GroupByBox.PromptAppearance.BackColor2 = Color.Empty
      Me.grdReports.DisplayLayout.GroupByBox.PromptAppearance.BackGradientStyle = GradientStyle.None
      Me.grdReports.DisplayLayout.GroupByBox.PromptAppearance.ForeColor = Color.FromArgb(77, 77, 77)


      'Selected Row Appearance
      Me.grdReports.DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.FromArgb(90, 90, 90)
      'Selected Cell Appearance
      Me.grdReports.DisplayLayout.Override.SelectedCellAppearance.BackColor = Color.FromArgb(240, 244, 244)
      Me.grdReports.DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
      Me.grdReports.DisplayLayout.Override.ActiveRowAppearance.ForeColor = Color.Black
      Me.grdReports.DisplayLayout.Override.BorderStyleCell = UIElementBorderStyle.Solid
      Me.grdReports.DisplayLayout.Override.BorderStyleRow = UIElementBorderStyle.Solid
      Me.grdReports.DisplayLayout.Override.BorderStyleHeader = UIElementBorderStyle.Solid
      Me.grdReports.DisplayLayout.Override.CellAppearance.BorderColor = Color.FromArgb(224, 224, 224)

      'GroupByRow Appearance
      Me.grdReports.DisplayLayout.Override.GroupByRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
      Me.grdReports.DisplayLayout.Override.GroupByRowAppearance.BackColor2 = Color.Empty
      Me.grdReports.DisplayLayout.Override.GroupByRowAppearance.BackGradientAlignment = GradientAlignment.Default
      Me.grdReports.DisplayLayout.Override.GroupByRowAppearance.BackGradientStyle = GradientStyle.None
      Me.grdReports.DisplayLayout.Override.GroupByRowAppearance.BorderColor = Color.Silver
      Me.grdReports.DisplayLayout.Override.GroupByRowAppearance.ForeColor = Color.FromArgb(77, 77, 77)

      'HeaderAppearance
      Me.grdReports.DisplayLayout.Override.HeaderAppearance.BackColor = Color.White
      Me.grdReports.DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.White
      Me.grdReports.DisplayLayout.Override.HeaderAppearance.BorderColor = Color.Silver
      Me.grdReports.DisplayLayout.Override.HeaderAppearance.BackGradientStyle = GradientStyle.None
      Me.grdReports.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
      Me.grdReports.DisplayLayout.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.True
      Me.grdReports.DisplayLayout.Override.HeaderAppearance.ForeColor = Color.FromArgb(77, 77, 77)

      ' Header text and fills are set above, but this header style controls how the header is
      ' drawn.
      Me.grdReports.DisplayLayout.Override.HeaderStyle = HeaderStyle.WindowsVista

      'RowAppearance
      Me.grdReports.DisplayLayout.Override.RowAppearance.BorderColor = Color.FromArgb(224, 224, 224)
      Me.grdReports.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 9
      Me.grdReports.DisplayLayout.Override.RowAppearance.ForeColor = Color.FromArgb(77, 77, 77)

      ' 150 is the default width for columns that have no width of their own; columns the user
      ' resizes keep their new width.
      Me.grdReports.DisplayLayout.Override.DefaultColWidth = 150
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
    Me.Cursor = Cursors.Arrow
  End Sub
#End Region

#Region "Predefined Report Interval"
  Private Sub tsmiPreWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreWeek.Click
    Me.Cursor = Cursors.WaitCursor
    Dim dtFrom As Date, dtTo As Date

    Try
      ' dtFrom and dtTo are filled by this call and then copied into the pickers.
      DatePeriod.Previous.Week(dtFrom, dtTo)
      ' The pickers are checked before their values are set, so both carry the new dates rather
      ' than being left unset.
      Me.dtpFromDate.Checked = True
      Me.dtpToDate.Checked = True

      Me.dtpFromDate.Value = dtFrom
      Me.dtpToDate.Value = dtTo

      ' The report is run only after both dates are in place; a failure in either step skips it
      ' and shows the message instead.
      Call wp_ShowReport()
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
    End Try
    Me.Cursor = Cursors.Arrow
  End Sub
#End Region

End Class

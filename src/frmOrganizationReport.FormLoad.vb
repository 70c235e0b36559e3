' Sets up the organization smart-report form when it loads and clears its shared reference when it
' closes. The Load handler checks rights, picks an org-tree filler from lg_Edition, seeds the date
' pickers with this month's range, fills and then disables the project, task and employee combos,
' styles grdReports, and finally applies the edition and title settings. The three combo fillers
' share one pattern: a SQL union that puts an '<<All>>' row with id 0 ahead of the active records.
' Each result is loaded through clsDataStore.Access.FillStatement into a form-level table, which
' becomes the combo's data source. Each step catches its own exceptions and shows them in a
' critical message box instead of letting them escape.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmOrganizationReport
    Inherits System.Windows.Forms.Form
    Implements IMaster


    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function
    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Private Sub WP_Retrieve() Implements IMaster.wp_Retrieve

    End Sub
    Private Sub WP_Delete() Implements IMaster.wp_Delete

    End Sub
    Private Sub wp_Fill() Implements IMaster.wp_Fill

    End Sub
    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub
    Private Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub

    ''' <summary>
    ''' Clears objfrmOrgReports so that reference no longer points at this closed instance.
    ''' </summary>
    Private Sub frmOrganizationReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            objfrmOrgReports = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The wait cursor is set before the Try and restored after End Try, so it is reset even when a
    ''' step throws. The Catch shows the message, and every setup step after the failing one is
    ''' skipped. The tree filled below must end up with at least one root node, because
    ''' Nodes.Item(0) is expanded later and throws on an empty tree.
    ''' </summary>
    Private Sub frmOrganizationReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            '...specify the form icon
            Me.Icon = My.Resources.GalbetiaLogo
            ' Rights are checked before any list is filled, so every later step runs after that
            ' call has adjusted the form.
            Call wp_CheckRightsOnLoad()
            ' Only editions 1, 8 and 2 show tsmioptions, while 4, 5 and every other value disable
            ' btnShow instead. For example, lg_Edition = 3 matches no Case, so it takes Case Else
            ' and calls wp_FillOrgTree with btnShow disabled.
            Select Case lg_Edition
                Case 1 '...lite edition
                    Call wp_FillOrgTree_Lite()
                    tsmioptions.Visible = True
                Case 8 '...basic edition
                    Call wp_FillOrgTree_Basic()
                    tsmioptions.Visible = True
                Case 2 '...standard edition
                    Call wp_FillOrgTree_standard()
                    tsmioptions.Visible = True
                Case 4 '...professional edition
                    btnShow.Enabled = False
                    Call wp_FillOrgTree_prof()
                Case 5 '...premium Edition
                    btnShow.Enabled = False
                    Call wp_FillOrgTree_prem()
                Case Else
                    btnShow.Enabled = False
                    Call wp_FillOrgTree()
            End Select
            ' Edition 3 has already passed through Case Else above, and it is the only value that
            ' also shows the field chooser.
            If lg_Edition = 3 Then
                tsbFieldChooser.Visible = True
            End If

            '...expand the first node of org structure tree.
            tvOrgReports.Nodes.Item(0).Expand()

            '...initialize the from/to date controls with current month's dates
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            ' The two locals are passed to wp_GetThisMonthDate and then copied to the pickers,
            ' which were marked checked just before.
            Dim vdt_FromDate, vdt_ToDate As Date
            wp_GetThisMonthDate(vdt_FromDate, vdt_ToDate)
            dtpFromDate.Value = vdt_FromDate
            dtpToDate.Value = vdt_ToDate

            '...disable the date controls 
            lblFromDate.Enabled = False
            ' The preset range is locked together with its labels and btnDates, so the user cannot
            ' change it at load.
            dtpFromDate.Enabled = False
            lblToDate.Enabled = False
            dtpToDate.Enabled = False

            '...disable the dates button
            btnDates.Enabled = False

            '...fill project combo
            lblemp.Enabled = False
            ' All three combos are bound first and only disabled after every fill has run, so
            ' their data is already in place when they are locked.
            Call wp_FillProject()
            '...fill task combo
            Call wp_FillTask()
            '...fill employee combo
            Call wp_FillEmployee()
            cboProject.Enabled = False
            cboTask.Enabled = False
            cboEmployee.Enabled = False

            '...set grid interface
            Call wp_SetGridInterface()
            ' No filter is applied at load, so the filter caption starts blank.
            lblFilteredBy.Text = ""

            '...expand all nodes of smart report tree
            tvOrgReports.Nodes.Item(0).ExpandAll()

            '...set the report label 
            lblText.Text = "Report"
            '...empty custom title label
            lblCustomTitle.Text = ""
            '...set form's interface according to its edition.
            Call wp_SetEdition()
            ' wp_SetEdition and wp_SetIcon run after every default above, so nothing earlier in
            ' this handler overwrites what they set.
            Call wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_SetIcon()
        Try
            ' Sets only the title text, split over two lines by vbCrLf.
            tsptitle.Text = "Organization" & vbCrLf & "Smart Report"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)
        End Try
    End Sub

#Region "Grid settings"
    ''' <summary>
    ''' Styles the grid through DisplayLayout.Override, the layout-wide default for all bands, so
    ''' the flat grey-on-white look applies to every band rather than to single columns.
    ''' </summary>
    Private Sub wp_SetGridInterface()
        Me.Cursor = Cursors.WaitCursor
        Try
            '...set grid interface according to flat theme
            grdReports.DisplayLayout.Appearance.BorderColor = Color.Gainsboro
            grdReports.DisplayLayout.Appearance.BackGradientStyle = GradientStyle.None
            grdReports.DisplayLayout.GroupByBox.Appearance.BackColor = Color.White
            grdReports.DisplayLayout.GroupByBox.Appearance.BorderColor = Color.FromArgb(224, 224, 224)

            grdReports.DisplayLayout.GroupByBox.BandLabelAppearance.BackColor = Color.Silver
            grdReports.DisplayLayout.GroupByBox.PromptAppearance.BackColor = Color.White
            grdReports.DisplayLayout.GroupByBox.PromptAppearance.BackColor2 = Color.Empty
            grdReports.DisplayLayout.GroupByBox.PromptAppearance.BackGradientStyle = GradientStyle.None
            grdReports.DisplayLayout.GroupByBox.PromptAppearance.ForeColor = Color.FromArgb(77, 77, 77)

            ' A selected row gets a dark grey background, while the active row and selected cells
            ' share a pale blue-grey, so the two states stay visually distinct.
            grdReports.DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.FromArgb(90, 90, 90)
            grdReports.DisplayLayout.Override.SelectedCellAppearance.BackColor = Color.FromArgb(240, 244, 244)

            grdReports.DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
            grdReports.DisplayLayout.Override.ActiveRowAppearance.ForeColor = Color.Black

            grdReports.DisplayLayout.Override.BorderStyleCell = UIElementBorderStyle.Solid
            grdReports.DisplayLayout.Override.BorderStyleRow = UIElementBorderStyle.Solid
            grdReports.DisplayLayout.Override.BorderStyleHeader = UIElementBorderStyle.Solid

            grdReports.DisplayLayout.Override.CellAppearance.BorderColor = Color.FromArgb(224, 224, 224)

            grdReports.DisplayLayout.Override.GroupByRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
            grdReports.DisplayLayout.Override.GroupByRowAppearance.BackColor2 = Color.Empty
            grdReports.DisplayLayout.Override.GroupByRowAppearance.BackGradientAlignment = GradientAlignment.Default
            grdReports.DisplayLayout.Override.GroupByRowAppearance.BackGradientStyle = GradientStyle.None
            grdReports.DisplayLayout.Override.GroupByRowAppearance.BorderColor = Color.Silver
            grdReports.DisplayLayout.Override.GroupByRowAppearance.ForeColor = Color.FromArgb(77, 77, 77)

            '...HEADERS

            grdReports.DisplayLayout.Override.HeaderAppearance.BackColor = Color.White
            grdReports.DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.White
            grdReports.DisplayLayout.Override.HeaderAppearance.BorderColor = Color.Silver
            grdReports.DisplayLayout.Override.HeaderAppearance.BackGradientStyle = GradientStyle.None
            grdReports.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            grdReports.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            grdReports.DisplayLayout.Override.HeaderAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            ' Headers use 10 pt bold text, against the 9 pt text set for rows below.
            grdReports.DisplayLayout.Override.HeaderStyle = HeaderStyle.WindowsVista

            '...RECORDS
            grdReports.DisplayLayout.Override.RowAppearance.BorderColor = Color.FromArgb(224, 224, 224)
            grdReports.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 9
            grdReports.DisplayLayout.Override.RowAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            ' Columns without a width of their own start at 150.
            grdReports.DisplayLayout.Override.DefaultColWidth = 150
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
#End Region 'Grid settings

#Region "Fill Combos"
    Private Sub wp_FillEmployee()
        Dim vs_sql As String
        Try
            '...filling employee combobox
            vs_sql = _
             " SELECT TOP 1 '<<All>>' AS EMPNAME,0 AS EMPID" & _
             " FROM EMPLOYEE" & _
             " UNION ALL " & _
             " SELECT empName,empID FROM Employee E" & _
             " WHERE E.empIsActive = " & ClsValueParser.BooleanValue(True) & _
             " order by empName "

            ' The first SELECT reads one row from EMPLOYEE only to carry the constant '<<All>>'
            ' entry with id 0. If EMPLOYEE has no rows, the list therefore has no '<<All>>' entry
            ' either. UNION ALL then appends the active employees. The ORDER BY sorts the combined
            ' list by name, so where '<<All>>' lands depends on how the database orders '<'
            ' against the names.
            odt_Employee = clsDataStore.Access.FillStatement(vs_sql)
            cboEmployee.DataSource = odt_Employee
            cboEmployee.DisplayMember = "empName"
            ' Id 0 is the value carried by the '<<All>>' row, set apart from the ids of real
            ' employees.
            cboEmployee.ValueMember = "empID"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_FillProject()
        Dim vs_sql As String
        Try
            '...filling project combobox
            vs_sql = _
             " SELECT TOP 1 '<<All>>' AS PMName,0 AS PMID" & _
             " FROM Project" & _
             " UNION ALL " & _
             " SELECT PMName,PMID FROM Project p" & _
             " WHERE p.PMIsActive = " & ClsValueParser.BooleanValue(True) & _
             " order by PMName "

            ' Same union pattern as the employee list: the '<<All>>' row with PMID 0 appears only
            ' when Project has at least one row, and only active projects follow it.
            odt_Project = clsDataStore.Access.FillStatement(vs_sql)
            cboProject.DataSource = odt_Project
            cboProject.DisplayMember = "PMName"
            cboProject.ValueMember = "PMID"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_FillTask()
        Dim vs_sql As String
        Try
            '...filling task combobox
            vs_sql = _
             " SELECT TOP 1 '<<All>>' AS tsName,0 AS tsID" & _
             " FROM Task" & _
             " UNION ALL " & _
             " SELECT tsName,tsID FROM Task t" & _
             " WHERE t.tsISActive = " & ClsValueParser.BooleanValue(True) & _
             " order by tsName "

            ' Same pattern again for tasks, filtered on tsISActive. The active flag comes from
            ' ClsValueParser.BooleanValue(True) rather than a fixed literal in the SQL.
            odt_Task = clsDataStore.Access.FillStatement(vs_sql)
            cboTask.DataSource = odt_Task
            cboTask.DisplayMember = "tsName"
            cboTask.ValueMember = "tsID"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

End Class

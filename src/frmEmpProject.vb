''' <summary>
''' Lets the user tick projects in a checked list and appends the ticked ones to a caller-supplied
''' employee-project table. On Load, wp_Fill builds odt_Project with an extra IsAdded column, fills
''' it from the Project table and binds it to clbEmpProject. The ItemCheck handler, helped by
''' chkSelectAll, keeps IsAdded in step with the ticks. Save runs wf_Isvalid and then wp_Add, which
''' copies every ticked project not already in the caller's table and closes the form. The caller
''' must set ModID before Load, and Project and StaticID before Save.
''' </summary>
Public Class frmEmpProject
    Implements IMaster

    ''' <summary>
    ''' Holds the value set through StaticID; zero sends Save to wp_Add and anything else to
    ''' wp_Edit.
    ''' </summary>
    Private wl_EmpProID As Long
    ''' <summary>
    ''' Decides which query wp_Fill runs, so it must be set before the form loads.
    ''' </summary>
    Private wl_ModID As Long
    ''' <summary>
    ''' The caller's table, held by reference, so rows that wp_Add appends are visible to whoever
    ''' set Project.
    ''' </summary>
    Private odt_EmpProject As DataTable
    ''' <summary>
    ''' Binding source for clbEmpProject; row positions match list item indexes, which the ItemCheck
    ''' handler relies on.
    ''' </summary>
    Private odt_Project As New DataTable

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Nothing is saved unless validation passes; validation sets its own error-provider
            ' message.
            If wf_Isvalid() Then
                If wl_EmpProID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' Every exception is caught above, so the cursor is always restored here.
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Public Property StaticID() As Long
        Get
            StaticID = wl_EmpProID
        End Get
        Set(ByVal value As Long)
            wl_EmpProID = value
        End Set
    End Property

    Public Property Project() As DataTable
        Get
            Return odt_EmpProject
        End Get
        Set(ByVal value As DataTable)
            odt_EmpProject = value
        End Set
    End Property

    Public Property ModID() As Long
        Get
            Return wl_ModID
        End Get
        Set(ByVal value As Long)
            wl_ModID = value
        End Set
    End Property

    ''' <summary>
    ''' Fails with an error-provider message when no item is ticked, and fails with a message box if
    ''' anything throws, such as Project never having been set.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Dim odtCopy As New DataTable
        Dim odr, odr4, odr5 As DataRow

        Try
            wf_Isvalid = True
            ' Works on a copy so the caller's table is only read here.
            odtCopy = odt_EmpProject.Copy
            If clbEmpProject.CheckedItems.Count = 0 Then
                wf_Isvalid = False
                epEmpProject.SetError(clbEmpProject, "Please select the items to add")
                Exit Try
            Else
                epEmpProject.SetError(clbEmpProject, "")
            End If
            For Each odr In odtCopy.Rows
                If odr("IsDeleted") = False Then
                    For Each odr5 In odt_Project.Rows
                        If odr5("IsAdded") = True Then
                            If odr("PMID") = odr5("PMID") Then
                                Exit For
                            End If
                        End If

                    Next

                End If

            Next

            If wf_Isvalid = False Then
                wf_Isvalid = False
                Exit Function
            Else
                wf_Isvalid = True
            End If

        Catch ex As Exception
            wf_Isvalid = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Try
        End Try
    End Function

    ''' <summary>
    ''' For each project row, scans the snapshot for a non-deleted row with the same PMID and
    ''' appends only ticked rows that have no such match. Example: projects 1, 2 and 3, with 1 and 3
    ''' ticked and 3 already present; only 1 is appended and the message reads "1 item(s) added".
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim ll_Project As Long
        Dim odtCopy As New DataTable
        Dim lbl_IsValid As Boolean = True
        Dim odrProject, odr, odr2 As DataRow

        Try
            ' Iterating a copy lets rows be added to odt_EmpProject inside the loop, which would
            ' break enumeration of the same collection.
            odtCopy = odt_EmpProject.Copy

            For Each odr2 In odt_Project.Rows
                If odtCopy.Rows.Count > 0 Then
                    For Each odr In odtCopy.Rows
                        If odr("IsDeleted") = False Then
                            If odr2("PMID") = odr("PMID") Then
                                lbl_IsValid = False
                                Exit For
                            Else
                                lbl_IsValid = True
                            End If
                        End If
                    Next
                Else
                    lbl_IsValid = True
                End If
                If lbl_IsValid = True Then
                    If odr2("IsAdded") = True Then
                        ' Only PMID and PMName are set; the new row's other columns take their
                        ' column defaults.
                        odrProject = odt_EmpProject.NewRow
                        odrProject.Item("PMID") = odr2("PMID")
                        odrProject.Item("PMName") = odr2("PMName")
                        odt_EmpProject.Rows.Add(odrProject)
                        ll_Project = ll_Project + 1
                    End If

                End If
             
            Next

            MsgBox(CStr(ll_Project) & " item(s) added" _
            , MsgBoxStyle.Information, "TimeTracker")
            ' The form closes only after a successful add; on an exception it stays open.
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Try
        End Try
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
       
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub

    ''' <summary>
    ''' Columns are added without checking whether they already exist, so this must run once per
    ''' instance; only the Load handler calls it.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim lsql As String

        Try
            odt_Project.Columns.Add.ColumnName = "PMID"
            odt_Project.Columns("PMID").DataType = GetType(Long)
            odt_Project.Columns("PMID").DefaultValue = 0

            odt_Project.Columns.Add.ColumnName = "PMName"
            odt_Project.Columns("PMName").DataType = GetType(String)
            odt_Project.Columns("PMName").DefaultValue = ""

            ' IsAdded is not part of either query; the fill leaves it at its default of False
            ' until the user ticks an item.
            odt_Project.Columns.Add.ColumnName = "IsAdded"
            odt_Project.Columns("IsAdded").DataType = GetType(Boolean)
            odt_Project.Columns("IsAdded").DefaultValue = False

            ' The Timesheet module lists only the current employee's active projects; every other
            ' module lists all active projects.
            Select Case wl_ModID
                Case enumModules.Timesheet
                    lsql = "SELECT PMID,PMName FROM Project " & _
                         " WHERE empID = " & ObjectForm.gl_EmpID & " AND PMIsActive = " & ClsValueParser.BooleanValue(True) & _
                         "" & " ORDER BY PMName"
                Case Else
                    lsql = "SELECT PMID,PMName FROM Project " & _
                         " WHERE PMIsActive = " & ClsValueParser.BooleanValue(True) & _
                         " ORDER BY PMName"
            End Select
            clsDataStore.Access.FillStatement(lsql, odt_Project)

            clbEmpProject.DataSource = odt_Project
            clbEmpProject.DisplayMember = "PMName"
            clbEmpProject.ValueMember = "PMID"

            ' Clears the initial selection so that no row is highlighted after binding.
            If clbEmpProject.Items.Count > 0 Then
                clbEmpProject.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Try
        Finally
            lsql = Nothing
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

        Try


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Try
        End Try
    End Sub

    Private Sub frmEmpProject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Try
        End Try
    End Sub

    Private Sub frmEmpProject_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Clearing the shared reference lets an IsNothing check like the one in
            ' btnProject_Click create a fresh form next time.
            ObjectForm.objfrmEmpProject = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Try
        End Try
    End Sub

    Private Sub btnProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProject.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Me.Close()
                ' Opens frmProject as a single MDI child, reusing the shared instance if one is
                ' already open.
                If IsNothing(ObjectForm.objfrmProject) Then
                    ObjectForm.objfrmProject = New frmProject
                    ObjectForm.objfrmProject.MdiParent = BasCommon.ow_Main
                    ObjectForm.objfrmProject.LoadProject = enumModules.Module
                    ObjectForm.objfrmProject.Show()
                Else
                    ObjectForm.objfrmProject.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Try
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds cboEmpProject to every project, active or not, with no row selected.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Dim lsql As String
       
        Try
            lsql = "SELECT PMID,PMName FROM Project" & _
                    " ORDER BY PMName"
            ' This overload returns a new table instead of filling one that is passed in.
            cboEmpProject.DataSource = clsDataStore.Access.FillStatement(lsql)

            cboEmpProject.DisplayMember = "PMName"
            cboEmpProject.ValueMember = "PMID"

            If cboEmpProject.Items.Count > 0 Then
                cboEmpProject.SelectedIndex = -1
            End If
            cboEmpProject.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Try
        Finally
            lsql = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the check state changes, so the current state is inverted. An item
    ''' that is Checked now is being unticked (IsAdded False), and an Unchecked item is being ticked
    ''' (IsAdded True).
    ''' </summary>
    Private Sub clbEmpProject_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clbEmpProject.ItemCheck
        Dim llindex As Long
        
        Try
            ' Uses SelectedIndex rather than the event's index, so the row updated is the selected
            ' one; with no selection (-1) nothing is recorded.
            llindex = clbEmpProject.SelectedIndex
            If llindex <> -1 Then
                If clbEmpProject.GetItemCheckState(clbEmpProject.SelectedIndex) = CheckState.Checked Then
                    odt_Project.Rows(llindex).Item("IsAdded") = False
                ElseIf clbEmpProject.GetItemCheckState(clbEmpProject.SelectedIndex) = CheckState.Unchecked Then
                    odt_Project.Rows(llindex).Item("IsAdded") = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Try
        End Try
    End Sub


    Private Sub lblEmpProject_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblEmpProject.Click

    End Sub

    Private Sub clbEmpProject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbEmpProject.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Selects each item before changing its tick so that the ItemCheck handler, which reads
    ''' SelectedIndex, updates IsAdded on the matching odt_Project row.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Dim llindex As Long
      
        Try
            If chkSelectAll.CheckState = CheckState.Checked Then
                For llindex = 0 To clbEmpProject.Items.Count - 1
                    clbEmpProject.SelectedIndex = llindex
                    clbEmpProject.SetItemChecked(clbEmpProject.SelectedIndex, True)
                Next
            Else
                For llindex = 0 To clbEmpProject.Items.Count - 1
                    clbEmpProject.SelectedIndex = llindex
                    clbEmpProject.SetItemChecked(clbEmpProject.SelectedIndex, False)
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Exit Try
        End Try
    End Sub

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        ' Must follow InitializeComponent, which creates TlStrip.
        TlStrip.Renderer = New ClsToolbarRenderer

    End Sub

End Class

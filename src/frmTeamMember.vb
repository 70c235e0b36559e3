''' <summary>
''' Lets the user add employees to a team member table or change the employee on one existing row,
''' writing directly into a DataTable the caller hands over through odt_TeamMembers. The caller sets
''' StaticID and that table before the form loads. Load fills a checked list of active employees,
''' and when StaticID is above zero it also loads the combo box and selects the row's current
''' employee. Checking items marks the matching odt_Employee rows through the IsAdded column, and
''' Save either appends the marked employees not already on the team or rewrites the found row, then
''' closes the form.
''' </summary>
Public Class frmTeamMember
    Implements ITransaction

    Private odt_Employee As New DataTable
    Private odt_Team As DataTable 'data source
    ''' <summary>
    ''' Key of the team row being edited. Zero means add mode and any positive value means edit
    ''' mode; Load reads it, so it must be set before the form is shown.
    ''' </summary>
    Private wl_TMemberID As Long

#Region "in use Property"
    Public Property StaticID() As Long
        Get
            Return wl_TMemberID
        End Get
        Set(ByVal value As Long)
            wl_TMemberID = value
        End Set
    End Property
    ''' <summary>
    ''' The form keeps a reference to the caller's table and adds or changes rows in it, so the
    ''' caller sees the results after the form closes without anything being returned.
    ''' </summary>
    Public Property odt_TeamMembers() As DataTable
        Get
            Return odt_Team
        End Get
        Set(ByVal value As DataTable)
            odt_Team = value
        End Set
    End Property
#End Region

#Region "User Defined Functions"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If Me.wf_Isvalid Then
                ' Zero selects add mode, which works from the checked list; any other ID edits
                ' that one row from the combo box.
                If wl_TMemberID = 0 Then
                    Me.wp_Add()
                Else
                    Me.wp_Edit()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            wf_Isvalid = True
            ' Only the checked count decides the result; in add mode at least one employee must be checked.
            If wl_TMemberID = 0 AndAlso clbEmployee.CheckedItems.Count = 0 Then
                wf_Isvalid = False
                epTeamMember.SetError(clbEmployee, "Please select the items to add")
            Else
                ' Clears any earlier error mark so a corrected selection no longer shows it.
                epTeamMember.SetError(clbEmployee, "")
            End If
            For Each drTeam As DataRow In odt_Team.Rows
                If drTeam("IsDeleted") = False Then
                    For Each drEmp As DataRow In odt_Employee.Rows
                        If drEmp("IsAdded") = True Then
                            If drTeam("empID") = drEmp("empID") Then
                                Exit For
                            End If
                        End If
                    Next
                End If
            Next
            If wf_Isvalid = True Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            ' Returning False on an exception keeps btnSave_Click from adding or editing.
            wf_Isvalid = False
        End Try
    End Function
    Private Sub wp_Add() Implements ITransaction.wp_Add
        Try
            Dim dt As New DataTable
            Dim dr As DataRow
            Dim il_Count As Long
            Dim lbl_SaveRow As Boolean = True
            ' Comparisons run against a copy taken before any row is added, so employees added in
            ' this pass are only checked against the team as it was.
            dt = odt_Team.Copy

            ' Example: team rows hold empIDs 3 and 5, neither deleted, and employees 3 and 4 are
            ' marked IsAdded. Employee 3 matches and is skipped, 4 matches nothing and is added,
            ' and the message reads 1 item(s) added.
            For Each drEmp As DataRow In odt_Employee.Rows
                If dt.Rows.Count > 0 Then
                    For Each drTeam As DataRow In dt.Rows
                        ' Rows flagged IsDeleted don't block adding the same employee again.
                        If drTeam("IsDeleted") = False Then
                            If drEmp("empID") = drTeam("empID") Then
                                lbl_SaveRow = False
                                Exit For
                            End If
                            lbl_SaveRow = True
                        End If
                    Next
                Else
                    lbl_SaveRow = True
                End If
                If lbl_SaveRow = True Then
                    If drEmp("IsAdded") = True Then
                        ' New rows get only empID and empName; other columns take whatever
                        ' defaults odt_Team defines.
                        dr = odt_Team.NewRow
                        dr("empID") = drEmp("empID")
                        dr("empName") = drEmp("empName")
                        odt_Team.Rows.Add(dr)
                        il_Count = il_Count + 1
                    End If
                End If
            Next

            MsgBox(il_Count & " item(s) added", MsgBoxStyle.Information, "TimeTracker")
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub
    Private Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub
    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim dr As DataRow
        Dim li_Row As Long
        Try
            ' Rows.Find needs odt_Team to have a primary key whose value for the edited row is
            ' StaticID. A missing key or no match ends in the Catch, and the form stays open.
            dr = odt_Team.Rows.Find(wl_TMemberID)
            li_Row = odt_Team.Rows.IndexOf(dr)
            ' Both values come from the combo box, so the row takes whichever employee is
            ' selected; Text is the display name from empName.
            odt_Team.Rows(li_Row)("empID") = Cboemployee.SelectedValue
            odt_Team.Rows(li_Row)("empName") = Cboemployee.Text
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            ' The columns are defined before the fill so the table carries the IsAdded flag, which
            ' the query doesn't return. DataTable column lookups ignore case, so EmpID here also
            ' answers to empID elsewhere.
            Dim colID As DataColumn = odt_Employee.Columns.Add
            colID.ColumnName = "EmpID"
            colID.DataType = GetType(Long)
            colID.DefaultValue = 0

            Dim colName As DataColumn = odt_Employee.Columns.Add
            colName.ColumnName = "EmpName"
            colName.DataType = GetType(String)
            colName.DefaultValue = ""

            Dim colAdd As DataColumn = odt_Employee.Columns.Add
            colAdd.ColumnName = "IsAdded"
            colAdd.DataType = GetType(Boolean)
            ' Each employee therefore starts unmarked until its item is checked.
            colAdd.DefaultValue = False

            Dim sSQL As String = " SELECT empID, empName FROM Employee  WHERE empLeaveDate IS NULL AND empIsActive = " & _
                                 ClsValueParser.BooleanValue(True) & "" & _
                                 " ORDER BY empName"
            clsDataStore.Access.FillStatement(sSQL, odt_Employee)
            clbEmployee.DataSource = odt_Employee
            clbEmployee.DisplayMember = "EmpName"
            clbEmployee.ValueMember = "EmpID"
            If clbEmployee.Items.Count > 0 Then
                ' Leaving no item selected makes clbEmployee_ItemCheck ignore checks until a row
                ' is selected, since it reads SelectedIndex.
                clbEmployee.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        ' The row is looked up outside the Try, so a table without a primary key throws to
        ' frmTeamMember_Load's handler instead of this one.
        Dim drTeam As DataRow = odt_Team.Rows.Find(wl_TMemberID)
        Try
            ' The combo box is loaded on demand by reusing the Refresh handler. It lists every
            ' employee without a leave date, including inactive ones, unlike the checked list.
            If Cboemployee.DataSource Is Nothing Then
                Me.btnRefresh_Click(btnRefresh, EventArgs.Empty)
            End If
            Cboemployee.SelectedValue = drTeam("empID")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

    Private Sub frmTeamMember_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.wp_Fill()
            ' Only an existing team member needs its current employee selected; add mode uses just
            ' the checked list.
            If wl_TMemberID > 0 Then
                Me.wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            Dim ssql As String = " SELECT empID, empName FROM Employee WHERE empLeaveDate is null ORDER BY empName"
            Cboemployee.DataSource = clsDataStore.Access.FillStatement(ssql)
            Cboemployee.DisplayMember = "empName"
            Cboemployee.ValueMember = "empID"
            If Cboemployee.Items.Count > 0 Then
                ' The list starts with no selection, so wp_Retrieve or the user picks the
                ' employee.
                Cboemployee.SelectedIndex = -1
            End If
            Cboemployee.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub btnEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmp.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                ' The form closes before the employee form opens. The shared objfrmEmployee
                ' instance is focused when it already exists; otherwise a new one is created as a
                ' child of ow_Main.
                Me.Close()
                If IsNothing(objfrmEmployee) Then
                    objfrmEmployee = New frmEmployee
                    objfrmEmployee.MdiParent = ow_Main
                    objfrmEmployee.LoadEmployee = 11
                    objfrmEmployee.Show()
                Else
                    objfrmEmployee.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub clbEmployee_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clbEmployee.ItemCheck
        Dim li_RowNo As Long
        Try
            ' The row is taken from SelectedIndex rather than the event's index, and its position
            ' in odt_Employee is taken to match the list position.
            li_RowNo = clbEmployee.SelectedIndex
            If li_RowNo <> -1 Then
                ' ItemCheck fires before the check state changes, so the state read here is the
                ' old one. Checked means the item is being unchecked and IsAdded becomes False;
                ' Unchecked means it becomes True.
                If clbEmployee.GetItemCheckState(clbEmployee.SelectedIndex) = CheckState.Checked Then
                    odt_Employee.Rows(li_RowNo)("IsAdded") = False
                ElseIf clbEmployee.GetItemCheckState(clbEmployee.SelectedIndex) = CheckState.Unchecked Then
                    odt_Employee.Rows(li_RowNo)("IsAdded") = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Dim i As Long

        Try
            If chkSelectAll.CheckState = CheckState.Checked Then
                ' Each item is selected before it is checked because clbEmployee_ItemCheck reads
                ' SelectedIndex to find the row to mark; the loop leaves the last item selected.
                For i = 0 To clbEmployee.Items.Count - 1
                    clbEmployee.SelectedIndex = i
                    clbEmployee.SetItemChecked(clbEmployee.SelectedIndex, True)
                Next
            Else
                For i = 0 To clbEmployee.Items.Count - 1
                    clbEmployee.SelectedIndex = i
                    clbEmployee.SetItemChecked(clbEmployee.SelectedIndex, False)
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' The renderer is set after InitializeComponent, which creates TlStrip.
        Me.TlStrip.Renderer = New ClsToolbarRenderer
    End Sub
End Class

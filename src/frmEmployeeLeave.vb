''' <summary>
''' A dialog that adds or edits one employee leave row in a DataTable the caller passes through
''' Leaves, with StaticID choosing the mode: zero means a new entry, and a positive value is the key
''' of an existing row. On load, wp_Fill swaps the read-only leave name box for a combo of active
''' leaves when adding, and wp_Retrieve copies the existing row into the text boxes when editing.
''' Committing a leave in the combo loads that leave's default day count from the Leave table. Save
''' validates the day count, then either appends a row or updates elvDays of the found row, and
''' closes the form. Changes go only into the caller's table.
''' </summary>
Public Class frmEmployeeLeave
    Implements IMaster

	''' <summary>
	''' Key of the row being edited, with zero meaning add mode. It must be set before the form
	''' loads, because Load and Save both branch on it.
	''' </summary>
	Dim wl_EmpLeave As Int64
	''' <summary>
	''' Leave id last committed in the combo, used to build the day-count query.
	''' </summary>
	Dim wl_LvID As Int64
	''' <summary>
	''' The caller's table, changed in place so the caller sees the new or edited row after the form
	''' closes. Rows.Find needs it to have a primary key.
	''' </summary>
	Dim odt_EmpLeave As DataTable

    Property StaticID() As Long
        Get
            Return wl_EmpLeave
        End Get
        Set(ByVal value As Long)
            wl_EmpLeave = value
        End Set
    End Property

    Property Leaves() As DataTable
        Get
            Return odt_EmpLeave
        End Get
        Set(ByVal value As DataTable)
            odt_EmpLeave = value
        End Set
    End Property

    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_Isvalid = True

            ' IsNumeric accepts values such as "1.5" or " 3 ", and no range is checked, so "-2"
            ' also passes.
            If Not IsNumeric(Me.txtNoOfDays.Text) Then
                wf_Isvalid = False
                epEmpLeave.SetError(Me.txtNoOfDays, "Please enter the no. of days in numeric form")
                Me.txtNoOfDays.Focus()
            Else
                ' An empty message removes the error icon left by an earlier failed save.
                epEmpLeave.SetError(Me.txtNoOfDays, "")
            End If

            If wf_Isvalid Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim drEmpLv As DataRow = odt_EmpLeave.NewRow
        Try
            drEmpLv("lvID") = cboEmpLeaves.SelectedValue
            drEmpLv("lvName") = cboEmpLeaves.Text
            drEmpLv("elvDays") = Trim(txtNoOfDays.Text)
            odt_EmpLeave.Rows.Add(drEmpLv)
            ' The form closes only after Rows.Add succeeds. If Add throws, for example on a
            ' duplicate primary key, the message is shown and the form stays open.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            drEmpLv = Nothing
        End Try
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
        ' The row is looked up by primary key, and its index is then used to write the new day
        ' count. The leave itself cannot be changed in edit mode.
        Dim drEmpLv As DataRow = odt_EmpLeave.Rows.Find(wl_EmpLeave)
        Dim ll_Index As Long
        Try
            ll_Index = odt_EmpLeave.Rows.IndexOf(drEmpLv)
            With odt_EmpLeave
                .Rows(ll_Index)("elvDays") = Trim(txtNoOfDays.Text)
            End With
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A new entry picks its leave from the active leaves in cboEmpLeaves, shown in place of the
    ''' read-only leave name that an edit shows.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill

        Try
            If wl_EmpLeave = 0 Then
                cboEmpLeaves.DisplayMember = "lvName"
                cboEmpLeaves.ValueMember = "lvID"
                ' Lists leaves filtered on lvIsActive, with True supplied for @p0, sorted by name.
                cboEmpLeaves.DataSource = clsDataStore.Access.FillStatement("SELECT lvID, lvName FROM Leave WHERE lvIsActive = @p0 ORDER BY lvName", True)
                ' Nothing is preselected, so the day count stays empty until the user commits a
                ' choice.
                cboEmpLeaves.SelectedIndex = -1
                ' The combo takes the text box's bounds so it appears in the same place.
                cboEmpLeaves.Bounds = txtLeave.Bounds
                cboEmpLeaves.Visible = True
                txtLeave.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Dim dr As DataRow = odt_EmpLeave.Rows.Find(wl_EmpLeave)
        Try

            ' Edit mode reads from the caller's table, not from the database.
            Me.txtLeave.Text = dr("lvName")
            Me.txtNoOfDays.Text = dr("elvDays")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            dr = Nothing
        End Try
    End Sub

    Private Sub frmEmployeeLeave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Fill runs first in both modes, and rows are retrieved only for a positive key.
            wp_Fill()
            If wl_EmpLeave > 0 Then
                wp_Retrieve()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() = True Then
                If wl_EmpLeave = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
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

    Public Sub New()
        InitializeComponent()

        Me.tsEmpLeave.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub cboEmpLeaves_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmpLeaves.SelectionChangeCommitted
        Try
            ' SelectionChangeCommitted fires only on a user choice, not on the DataSource and
            ' SelectedIndex assignments in wp_Fill.
            wl_LvID = Me.cboEmpLeaves.SelectedValue
            wp_RetrieveNoOfDays()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_RetrieveNoOfDays()
        Dim ls_SQLw As String
        Dim dt As New DataTable
        Try
            ls_SQLw = "SELECT lvNoOfDays FROM Leave WHERE lvID = " & wl_LvID
            clsDataStore.Access.FillStatement(ls_SQLw, dt)
            ' If no Leave row matches, the text box keeps its current value. A null lvNoOfDays
            ' clears it.
            If dt.Rows.Count > 0 Then
                If dt.Rows(0).IsNull("lvNoOfDays") = True Then
                    Me.txtNoOfDays.Text = ""
                Else
                    Me.txtNoOfDays.Text = dt.Rows(0)("lvNoOfDays")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQLw = Nothing
        End Try
    End Sub
End Class

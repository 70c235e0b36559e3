''' <summary>
''' An employee's requests of one leave type, the request being approved selected, with the
''' balance of that type; opened from the context menu of frmApproveLeave.
''' </summary>
Public Class frmLeaveDetails
    ''' <summary>
    ''' The rlID of the request is used only to select its row in the grid.
    ''' </summary>
    Private wl_RlID As Long
    Private wl_LvID As Long
    Private wl_EmpID As Long
    Private ws_EmpName As String
    Private ws_LeaveName As String

    ''' <summary>
    ''' The rlID of the request.
    ''' </summary>
    Public Property RequestLeave() As Long
        Get
            Return wl_RlID
        End Get
        Set(ByVal Value As Long)
            wl_RlID = Value
        End Set
    End Property

    ''' <summary>
    ''' The lvID of the request's leave type.
    ''' </summary>
    Public Property RequestType() As Long
        Get
            Return wl_LvID
        End Get
        Set(ByVal Value As Long)
            wl_LvID = Value
        End Set
    End Property

    Public Property EmpID() As Long
        Get
            Return wl_EmpID
        End Get
        Set(ByVal Value As Long)
            wl_EmpID = Value
        End Set
    End Property

    Public Property EmpName() As String
        Get
            Return ws_EmpName
        End Get
        Set(ByVal Value As String)
            ws_EmpName = Value
        End Set
    End Property

    Public Property LeaveName() As String
        Get
            Return ws_LeaveName
        End Get
        Set(ByVal Value As String)
            ws_LeaveName = Value
        End Set
    End Property

    Private Sub frmLeaveDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ldr_Balance() As DataRow
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ' The heading pairs the employee name with the leave type name, for example "Name -
            ' Leave".
            lblEmpName.Text = ws_EmpName & " - " & ws_LeaveName
            ' Days is the date difference plus one, so a request starting and ending on the same
            ' date counts as 1 day. sysChild is joined twice under different aliases, giving the
            ' status name and the half-day name. The LEFT JOINs keep requests that lack either
            ' one. Requests are sorted newest first.
            grdLeaveDetails.DataSource = clsDataStore.Access.FillStatement("SELECT RequestLeave.rlID, RequestLeave.rlAppliedDate AS [Applied Date], RequestLeave.rlFromDate AS [From Date], RequestLeave.rlToDate AS [To Date], " & _
                ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "rlFromDate", "rlToDate") & " + 1 AS [Days], h.syscName AS [Half Day], RequestLeave.rlNotes AS [Notes], " & _
                "sysChild.syscName AS [Status], RequestLeave.rlStatusReason AS [Status Reason] " & _
                "FROM (RequestLeave LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = sysChild.syscID) LEFT JOIN sysChild AS h ON RequestLeave.rlType_syscID = h.syscID " & _
                "WHERE RequestLeave.empID = @p0 AND RequestLeave.lvID = @p1 ORDER BY RequestLeave.rlFromDate DESC", wl_EmpID, wl_LvID)
            ' rlID stays in the result only so the matching row can be found, so it is hidden from
            ' view.
            grdLeaveDetails.Columns("rlID").Visible = False
            grdLeaveDetails.AutoResizeColumns()
            For Each lo_Row As DataGridViewRow In grdLeaveDetails.Rows
                ' Every row's Selected flag is set explicitly. Only the request with a matching
                ' rlID ends up selected, and none is selected if that request is not in this list.
                lo_Row.Selected = (lo_Row.Cells("rlID").Value = wl_RlID)
            Next
            ' The balance table holds every leave type for the employee. Select narrows it to this
            ' type.
            ldr_Balance = frmRequestLeave.wf_LeaveBalance(wl_EmpID).Select("lvID = " & wl_LvID)
            ' If this type has no balance row, the total label keeps its designer text.
            If ldr_Balance.Length > 0 Then
                ' Only the first matching row's four figures are shown.
                lblTotal.Text = "Total : " & ldr_Balance(0)("Total") & "   Taken : " & ldr_Balance(0)("Taken") & _
                                "   Pending : " & ldr_Balance(0)("Pending") & "   Outstanding : " & ldr_Balance(0)("Outstanding")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
        tsLeaveDetails.Renderer = New ClsToolbarRenderer
    End Sub
End Class

''' <summary>
''' An employee's submitted and approved leave requests that have not ended yet; opened from the
''' context menu of frmApproveLeave.
''' </summary>
Public Class frmPlannedLeaves
    ''' <summary>
    ''' Load reads these fields, so EmpID and EmpName must be set before the form is shown.
    ''' </summary>
    Private wl_EmpID As Long
    Private ws_EmpName As String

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

    Private Sub frmPlannedLeaves_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            lblEmpName.Text = ws_EmpName
            ' Days adds one to the date difference, so both ends count: a request from the 3rd to
            ' the 5th gives 2 + 1 = 3 days. Only requests that end today or later and whose status
            ' is Submitted or Approved are listed. The left joins keep a request even when its
            ' leave or status lookup has no match; that name is then empty.
            grdPlannedLeaves.DataSource = clsDataStore.Access.FillStatement("SELECT Leave.lvName AS [Leave], RequestLeave.rlFromDate AS [From Date], RequestLeave.rlToDate AS [To Date], " & _
                ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "rlFromDate", "rlToDate") & " + 1 AS [Days], h.syscName AS [Half Day], sysChild.syscName AS [Status], RequestLeave.rlNotes AS [Notes] " & _
                "FROM ((RequestLeave LEFT JOIN Leave ON RequestLeave.lvID = Leave.lvID) LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = sysChild.syscID) " & _
                "LEFT JOIN sysChild AS h ON RequestLeave.rlType_syscID = h.syscID " & _
                "WHERE RequestLeave.empID = @p0 AND RequestLeave.rlToDate >= @p1 AND (RequestLeave.rlStatus_syscID = @p2 OR RequestLeave.rlStatus_syscID = @p3) " & _
                "ORDER BY RequestLeave.rlFromDate", wl_EmpID, Format(Today, "yyyy-MM-dd"), CLng(eSysChild.Submitted), CLng(eSysChild.Approved))
            ' Resizing runs after binding, so the widths fit the loaded rows.
            grdPlannedLeaves.AutoResizeColumns()
        Catch ex As Exception
            ' On a failed query the message is shown and the grid stays unbound.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
        tsPlannedLeaves.Renderer = New ClsToolbarRenderer
    End Sub
End Class

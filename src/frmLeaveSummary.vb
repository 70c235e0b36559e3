''' <summary>
''' An employee's leave balance per leave type; opened from the context menu of frmApproveLeave.
''' </summary>
Public Class frmLeaveSummary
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

    Private Sub frmLeaveSummary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            lblEmpName.Text = ws_EmpName
            ' This is the same balance table that frmLeaveDetails filters by lvID, shown here in
            ' full.
            grdLeaveSummary.DataSource = frmRequestLeave.wf_LeaveBalance(wl_EmpID)
            ' The lvID column is used only for filtering elsewhere. If it is missing, the
            ' exception goes to the Catch below.
            grdLeaveSummary.Columns("lvID").Visible = False
            grdLeaveSummary.AutoResizeColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
        tsLeaveSummary.Renderer = New ClsToolbarRenderer
    End Sub
End Class

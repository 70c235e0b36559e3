''' <summary>
''' Date-, project- or task-wise hours that an employee entered in a timesheet period, opened from
''' the context menu of frmApproveTimesheet.
''' </summary>
Public Class frmSummary
    ''' <summary>
    ''' This text is used both as the window caption and as the toolbar title.
    ''' </summary>
    Private ws_MeText As String
    Private ws_FromDate As String
    Private ws_ToDate As String
    Private ws_EmpName As String
    Private wl_EmpID As Long
    Private wl_StmID As Long
    ''' <summary>
    ''' This picks the grouping. Any value other than ProjectWise or TaskWise groups by date.
    ''' </summary>
    Private we_Summary As eSummary

    Public Property MeText() As String
        Get
            Return ws_MeText
        End Get
        Set(ByVal Value As String)
            ws_MeText = Value
        End Set
    End Property

    ''' <summary>
    ''' The period, 'yyyy-MM-dd'.
    ''' </summary>
    Public Property stmFromDate() As String
        Get
            Return ws_FromDate
        End Get
        Set(ByVal Value As String)
            ws_FromDate = Value
        End Set
    End Property

    Public Property stmToDate() As String
        Get
            Return ws_ToDate
        End Get
        Set(ByVal Value As String)
            ws_ToDate = Value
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

    Public Property EmpID() As Long
        Get
            Return wl_EmpID
        End Get
        Set(ByVal Value As Long)
            wl_EmpID = Value
        End Set
    End Property

    Public Property StmID() As Long
        Get
            Return wl_StmID
        End Get
        Set(ByVal Value As Long)
            wl_StmID = Value
        End Set
    End Property

    Friend Property LoadSummary() As eSummary
        Get
            Return we_Summary
        End Get
        Set(ByVal Value As eSummary)
            we_Summary = Value
        End Set
    End Property

    Private Sub frmSummary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ls_Field, ls_Name As String
        Dim ldt_Summary As DataTable
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            Me.Text = ws_MeText
            tsptitle.Text = ws_MeText
            ' Trim drops the leading spaces that would remain when EmpName is not set.
            lblEmpName.Text = Trim(ws_EmpName & "   " & CDate(ws_FromDate) & " - " & CDate(ws_ToDate))
            ' The field and the column caption chosen here come from this fixed list only, and
            ' both are spliced into the query text.
            Select Case we_Summary
                Case eSummary.ProjectWise
                    ls_Field = "Project.PMName" : ls_Name = "Project"
                Case eSummary.TaskWise
                    ls_Field = "Task.tsName" : ls_Name = "Task"
                Case Else
                    ls_Field = "Timesheet.tmDate" : ls_Name = "Date"
            End Select
            ' The same field is used in SELECT, GROUP BY and ORDER BY, so each row is one date,
            ' project or task with its detail hours summed. For example, 3 h and 2 h on one
            ' project give 5. The INNER JOIN leaves out days that have no TimesheetDetail rows.
            ' The LEFT JOINs keep details whose project or task is missing, and these are grouped
            ' under an empty name.
            ldt_Summary = clsDataStore.Access.FillStatement("SELECT " & ls_Field & " AS [" & ls_Name & "], SUM(TimesheetDetail.tmdNoOfHours) AS [Hours] " & _
                          "FROM ((Timesheet INNER JOIN TimesheetDetail ON Timesheet.tmID = TimesheetDetail.tmID) " & _
                          "LEFT JOIN Project ON TimesheetDetail.PMID = Project.PMID) LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " & _
                          "WHERE Timesheet.empID = @p0 AND Timesheet.tmDate >= @p1 AND Timesheet.tmDate <= @p2 " & _
                          "GROUP BY " & ls_Field & " ORDER BY " & ls_Field, wl_EmpID, ws_FromDate, ws_ToDate)
            grdSummary.DataSource = ldt_Summary
            grdSummary.AutoResizeColumns()
            ' SUM over no rows gives DBNull, whose ToString is empty, and Val turns that into 0.
            ' The total is therefore 0 when the employee has no detail hours in the period.
            lblTotal.Text = "Total Hours : " & Val(ldt_Summary.Compute("SUM(Hours)", "").ToString())
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
        ' The renderer is assigned after InitializeComponent, because tsSummary is only created by
        ' that call.
        tsSummary.Renderer = New ClsToolbarRenderer
    End Sub
End Class

''' <summary>
''' The signed-in employee's timesheet days of the period about to be submitted, with the hours,
''' overtime and leave of each day; opened by View in frmSubmitTimesheet.
''' </summary>
Public Class frmSubTmsSummary
    ''' <summary>
    ''' The period strings are set by the caller before Load. They are passed as the query bounds
    ''' and parsed with CDate for the label.
    ''' </summary>
    Private ws_FromDate As String
    Private ws_ToDate As String

    ''' <summary>
    ''' The period, 'yyyy-MM-dd'.
    ''' </summary>
    Public Property FromDate() As String
        Get
            Return ws_FromDate
        End Get
        Set(ByVal Value As String)
            ws_FromDate = Value
        End Set
    End Property

    Public Property ToDate() As String
        Get
            Return ws_ToDate
        End Get
        Set(ByVal Value As String)
            ws_ToDate = Value
        End Set
    End Property

    Private Sub frmSubTmsSummary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ldt_Summary As DataTable
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ' CDate parses the 'yyyy-MM-dd' text, so the label shows the dates in the local short
            ' date format.
            lblEmpName.Text = gs_EmpName & "   " & CDate(ws_FromDate) & " - " & CDate(ws_ToDate)
            ' Leave comes from two joins: l is the leave type of the request linked through rlID,
            ' and Leave is the type entered directly on the day. ClsFieldParser.FieldIsNull builds
            ' a single expression over both. Both ends of the period are included.
            ldt_Summary = clsDataStore.Access.FillStatement("SELECT Timesheet.tmDate AS [Date], Timesheet.tmNoOfHours AS [Hours], Timesheet.tmOTHours AS [OT Hours], " & _
                          ClsFieldParser.FieldIsNull("l.lvName", "Leave.lvName") & " AS [Leave], Timesheet.tmNotes AS [Notes] " & _
                          "FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
                          "LEFT JOIN Leave AS l ON RequestLeave.lvID = l.lvID " & _
                          "WHERE Timesheet.empID = @p0 AND Timesheet.tmDate >= @p1 AND Timesheet.tmDate <= @p2 ORDER BY Timesheet.tmDate", gl_EmpID, ws_FromDate, ws_ToDate)
            grdSubTmsSummary.DataSource = ldt_Summary
            grdSubTmsSummary.AutoResizeColumns()
            ' SUM over no rows gives DBNull, whose ToString is empty, and Val turns that into 0.
            ' An empty period therefore shows Total Hours : 0 rather than failing.
            lblTotal.Text = "Total Hours : " & Val(ldt_Summary.Compute("SUM(Hours)", "").ToString()) & _
                            "   OT Hours : " & Val(ldt_Summary.Compute("SUM([OT Hours])", "").ToString())
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
        tsSubTmsSummary.Renderer = New ClsToolbarRenderer
    End Sub
End Class

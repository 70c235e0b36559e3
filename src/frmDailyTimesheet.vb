''' <summary>
''' Day by day, the tasks and hours an employee entered in a timesheet period; opened from the
''' context menu of frmApproveTimesheet, one window at a time (objfrmDailyTimesheet).
''' </summary>
Public Class frmDailyTimesheet
    ''' <summary>
    ''' Set by the caller before the form is shown; Load reads all five.
    ''' </summary>
    Private ws_FromDate As String
    Private ws_ToDate As String
    Private ws_EmpName As String
    Private ws_DisplayDate As String
    ''' <summary>
    ''' The employee whose timesheet days are listed.
    ''' </summary>
    Private wl_EmpID As Long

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

    ''' <summary>
    ''' Last day of the period, 'yyyy-MM-dd'; the query includes it.
    ''' </summary>
    Public Property ToDate() As String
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

    ''' <summary>
    ''' The first date of the period as the caller's grid shows it.
    ''' </summary>
    Public Property DisplayDate() As String
        Get
            Return ws_DisplayDate
        End Get
        Set(ByVal Value As String)
            ws_DisplayDate = Value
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

    Private Sub frmDailyTimesheet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ldt_Daily As DataTable
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ' The end date goes through CDate, so it shows in the local date format while the
            ' start shows as the caller passed it.
            lblEmpName.Text = ws_EmpName & "   " & ws_DisplayDate & " - " & CDate(ws_ToDate)
            ' Both bounds are inclusive. The inner join drops days with no detail rows, while the
            ' left joins keep a detail whose project or task is missing, with empty names.
            ldt_Daily = clsDataStore.Access.FillStatement("SELECT Timesheet.tmDate AS [Date], Project.PMName AS [Project], Task.tsName AS [Task], " & _
                        "TimesheetDetail.tmdFromTime AS [From], TimesheetDetail.tmdToTime AS [To], TimesheetDetail.tmdNoOfHours AS [Hours], TimesheetDetail.tmdtNotes AS [Notes] " & _
                        "FROM ((Timesheet INNER JOIN TimesheetDetail ON Timesheet.tmID = TimesheetDetail.tmID) " & _
                        "LEFT JOIN Project ON TimesheetDetail.PMID = Project.PMID) LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " & _
                        "WHERE Timesheet.empID = @p0 AND Timesheet.tmDate >= @p1 AND Timesheet.tmDate <= @p2 " & _
                        "ORDER BY Timesheet.tmDate, TimesheetDetail.tmdFromTime", wl_EmpID, ws_FromDate, ws_ToDate)
            grdDailyTimesheet.DataSource = ldt_Daily
            ' From and To show as 24-hour hours and minutes.
            grdDailyTimesheet.Columns("From").DefaultCellStyle.Format = "HH:mm"
            grdDailyTimesheet.Columns("To").DefaultCellStyle.Format = "HH:mm"
            ' With no rows, Compute gives DBNull, whose text is empty, and Val turns that into 0.
            ' For example, details of 7.5 and 1.5 hours show "Total Hours : 9".
            lblTotal.Text = "Total Hours : " & Val(ldt_Daily.Compute("SUM(Hours)", "").ToString())
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmDailyTimesheet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the global reference so the next request opens a new window.
        objfrmDailyTimesheet = Nothing
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
        tsDailyTimesheet.Renderer = New ClsToolbarRenderer
    End Sub
End Class

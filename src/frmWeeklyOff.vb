''' <summary>
''' Adds the weekly offs to a holiday list: a holiday on every ticked weekday between the two dates,
''' except on the dates the list already has. clbDays lists the days in DayOfWeek order.
''' </summary>
Public Class frmWeeklyOff
    Implements IMaster

    ''' <summary>
    ''' Holds the same table object the caller passed to Holiday, so rows added in wp_Add show up in
    ''' the caller's table without any copy.
    ''' </summary>
    Dim odt_Holiday As DataTable

    ''' <summary>
    ''' The caller's holiday list (hllDate, hllName, hllNotes, IsDeleted), changed in place.
    ''' </summary>
    Public Property Holiday() As DataTable
        Get
            Return odt_Holiday
        End Get
        Set(ByVal Value As DataTable)
            odt_Holiday = Value
        End Set
    End Property

    ''' <summary>
    ''' Both checks always run, so the day list and the to-date can be flagged together. A check
    ''' that passes clears its earlier error.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        wf_Isvalid = True
        If clbDays.CheckedItems.Count = 0 Then
            wf_Isvalid = False
            epWeeklyOff.SetError(clbDays, "Please select the days")
        Else
            epWeeklyOff.SetError(clbDays, "")
        End If
        ' Only the date parts are compared, so the same day in both pickers is valid and gives a
        ' one-day range.
        If dtpToDate.Value.Date < dtpFromDate.Value.Date Then
            wf_Isvalid = False
            epWeeklyOff.SetError(dtpToDate, "Please enter To Date greater than From Date")
        Else
            epWeeklyOff.SetError(dtpToDate, "")
        End If
    End Function

    ''' <summary>
    ''' Walks each date from the from-date to the to-date inclusive. It adds a row for every checked
    ''' weekday whose date no undeleted row already holds, named with that day's text from clbDays.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim ll_Count As Long
        Dim ld_Date As Date = dtpFromDate.Value.Date
        Try
            Do While ld_Date <= dtpToDate.Value.Date
                ' Rows with IsDeleted true are ignored, so a date whose holiday was deleted can be
                ' added again.
                If clbDays.GetItemChecked(ld_Date.DayOfWeek) AndAlso Not odt_Holiday.Rows.Cast(Of DataRow)().Any(Function(r) Not CBool(r("IsDeleted")) AndAlso CDate(r("hllDate")) = ld_Date) Then
                    Dim ldr_Holiday As DataRow = odt_Holiday.NewRow
                    ldr_Holiday("hllDate") = ld_Date
                    ldr_Holiday("hllName") = clbDays.Items(ld_Date.DayOfWeek)
                    ldr_Holiday("hllNotes") = "Weekly Off"
                    odt_Holiday.Rows.Add(ldr_Holiday)
                    ll_Count += 1
                End If
                ld_Date = ld_Date.AddDays(1)
            Loop
            MsgBox(ll_Count & " item(s) added", MsgBoxStyle.Information, "TimeTracker")
            Me.Close()
        Catch ex As Exception
            ' Rows added before the exception stay in the caller's table, because the form closes
            ' only on success.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub

    ''' <summary>
    ''' The dates start as the current year.
    ''' </summary>
    Private Sub frmWeeklyOff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFromDate.Value = New Date(Today.Year, 1, 1)
        dtpToDate.Value = New Date(Today.Year, 12, 31)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If wf_Isvalid() Then wp_Add()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
        ' The renderer is set after InitializeComponent because that call creates the toolbar.
        tsWeeklyOff.Renderer = New ClsToolbarRenderer
    End Sub

End Class

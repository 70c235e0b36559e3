''' <summary>
''' Dialog that records why a day ran into overtime: a reason, the hours it accounts for and a
''' description, in OTReasonTimesheet. OTID 0 adds a reason to TmID, any other edits that one.
''' </summary>
Public Class frmOTReason
    Implements IMaster

#Region "Declarations"
    Private wl_TmID As Long
    Private wl_OTID As Long
    Private wl_OTReason As Long
    Private ws_Description As String
    Private wd_HrsSpent As Double
    Private wd_OTHrs As Double
    Private wd_TotalHrsSpent As Double

    Public Property TmID() As Long
        Get
            Return wl_TmID
        End Get
        Set(ByVal Value As Long)
            wl_TmID = Value
        End Set
    End Property

    Public Property OTID() As Long
        Get
            Return wl_OTID
        End Get
        Set(ByVal Value As Long)
            wl_OTID = Value
        End Set
    End Property

    Public Property OTReason() As Long
        Get
            Return wl_OTReason
        End Get
        Set(ByVal Value As Long)
            wl_OTReason = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return ws_Description
        End Get
        Set(ByVal Value As String)
            ws_Description = Value
        End Set
    End Property

    ''' <summary>
    ''' The hours the reason being edited accounts for.
    ''' </summary>
    Public Property HrsSpent() As Double
        Get
            Return wd_HrsSpent
        End Get
        Set(ByVal Value As Double)
            wd_HrsSpent = Value
        End Set
    End Property

    ''' <summary>
    ''' The overtime hours of the day.
    ''' </summary>
    Public Property OTHrs() As Double
        Get
            Return wd_OTHrs
        End Get
        Set(ByVal Value As Double)
            wd_OTHrs = Value
        End Set
    End Property

    ''' <summary>
    ''' The hours all the day's reasons account for.
    ''' </summary>
    Public Property TotalHrsSpent() As Double
        Get
            Return wd_TotalHrsSpent
        End Get
        Set(ByVal Value As Double)
            wd_TotalHrsSpent = Value
        End Set
    End Property
#End Region

#Region "Master Functions"
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            epOTReason.SetError(cboOTReason, "")
            epOTReason.SetError(txtHrsSpent, "")
            If cboOTReason.SelectedValue Is Nothing Then
                epOTReason.SetError(cboOTReason, "Please select the OT Reason")
                Return False
            End If
            If Not IsNumeric(txtHrsSpent.Text) OrElse CDbl(txtHrsSpent.Text) <= 0 Then
                epOTReason.SetError(txtHrsSpent, "Please enter the hours spent")
                Return False
            End If
            ' The reasons of a day account for no more than its overtime hours.
            If wd_TotalHrsSpent - wd_HrsSpent + CDbl(txtHrsSpent.Text) > wd_OTHrs Then
                epOTReason.SetError(txtHrsSpent, "Hours spent exceed the OT hours " & wd_OTHrs)
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        clsDataStore.Access.InsertStatement("INSERT INTO OTReasonTimesheet(tmID,ortReason_usrcID,ortDescription,ortHours) VALUES(@p0,@p1,@p2,@p3)", _
                                            wl_TmID, cboOTReason.SelectedValue, Trim(txtDescription.Text), CDbl(txtHrsSpent.Text))
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
        clsDataStore.Access.UpdateStatement("UPDATE OTReasonTimesheet SET ortReason_usrcID = @p0, ortDescription = @p1, ortHours = @p2 WHERE ortID = @p3", _
                                            cboOTReason.SelectedValue, Trim(txtDescription.Text), CDbl(txtHrsSpent.Text), wl_OTID)
    End Sub

    ''' <summary>
    ''' The reasons are the active OT reasons of the parameter master.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        cboOTReason.DataSource = clsDataStore.Access.FillStatement("SELECT usrcID,usrcName FROM usrChild WHERE usrpID = @p0 AND usrcIsActive = @p1", eUserParent.OTReason, True)
        cboOTReason.DisplayMember = "usrcName"
        cboOTReason.ValueMember = "usrcID"
        cboOTReason.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' A reason being edited shows its values; a new one is offered the hours not accounted for.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        lblOTHrs.Text = "OT Hrs : " & wd_OTHrs
        If wl_OTID > 0 Then
            cboOTReason.SelectedValue = wl_OTReason
            txtDescription.Text = ws_Description
            txtHrsSpent.Text = wd_HrsSpent
        Else
            txtHrsSpent.Text = Math.Round(wd_OTHrs - wd_TotalHrsSpent, 2)
        End If
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
        'NOT USING FOR THIS FORM
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
        'NOT USING FOR THIS FORM: a reason is deleted from the timesheet
    End Sub
#End Region

#Region "Events"
    Private Sub frmOTReason_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wp_Fill()
            wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() Then
                If wl_OTID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        tsOTReason.Renderer = New ClsToolbarRenderer
    End Sub

End Class

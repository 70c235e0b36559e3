''' <summary>
''' Dialog that records a reject reason on one row of a leave DataTable supplied by the caller
''' through SubmitLeave, together with either RLID or StaticID. On load, the row's existing
''' rlStatusReason is shown in the text box. Save writes the trimmed text back into that same row,
''' so the caller's table carries the edit after the form closes. A positive RLID makes rlID the
''' table's primary key and also sets the row's status to rejected. Otherwise StaticID is looked up
''' against whatever primary key the table already has, and only the reason is written.
''' </summary>
Public Class frmLeaveRejectReason
    Implements IMaster

    Private wl_StaID As Long
    Private odt_SubLeave As DataTable
    Private wl_RLID As Long
    ''' <summary>
    ''' Becomes True only when wp_Edit finishes without an exception, and btnSave_Click closes the
    ''' form only then.
    ''' </summary>
    Private wb_Saved As Boolean

    Property RLID() As Long
        Get
            Return wl_RLID
        End Get
        Set(ByVal Value As Long)
            wl_RLID = Value
        End Set
    End Property

    Property StaticID() As Long
        Get
            Return wl_StaID
        End Get
        Set(ByVal Value As Long)
            wl_StaID = Value
        End Set
    End Property


    Property SubmitLeave() As DataTable
        Get
            Return odt_SubLeave
        End Get
        Set(ByVal Value As DataTable)
            odt_SubLeave = Value
        End Set
    End Property

    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
        wb_Saved = False
        Try
            Dim odr_Row As DataRow
            Dim li_Index As Long

            ' RLID takes precedence over StaticID; this Find depends on wp_Retrieve having made
            ' rlID the primary key during Load.
            If wl_RLID > 0 Then
                ' If no row matches, odr_Row is Nothing, IndexOf gives -1, and Rows(-1) throws;
                ' the Catch shows the message and wb_Saved stays False, so the form stays open.
                odr_Row = odt_SubLeave.Rows.Find(wl_RLID)
                li_Index = odt_SubLeave.Rows.IndexOf(odr_Row)
                odt_SubLeave.Rows(CInt(li_Index)).Item("rlStatus_syscID") = eSysChild.Rejected 'Set rejected
                odt_SubLeave.Rows(CInt(li_Index)).Item("rlStatusReason") = Trim(txtRejectReason.Text)
            Else
                ' In this branch only the reason is written, and rlStatus_syscID is left as it
                ' was.
                odr_Row = odt_SubLeave.Rows.Find(wl_StaID)
                li_Index = odt_SubLeave.Rows.IndexOf(odr_Row)
                odt_SubLeave.Rows(CInt(li_Index)).Item("rlStatusReason") = Trim(txtRejectReason.Text)
            End If
            wb_Saved = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill

    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Try
            Dim odr_Row As DataRow
            Dim li_Index As Long

            Dim dc(0) As DataColumn

            If wl_RLID > 0 Then
                dc(0) = odt_SubLeave.Columns("rlID")
                ' Replaces the primary key on the caller's own table, and the change remains after
                ' this form closes.
                odt_SubLeave.PrimaryKey = dc
                odr_Row = odt_SubLeave.Rows.Find(wl_RLID)
            Else
                odr_Row = odt_SubLeave.Rows.Find(wl_StaID)
            End If

            li_Index = odt_SubLeave.Rows.IndexOf(odr_Row)

            ' With no matching row the text box keeps its existing text.
            If li_Index <> -1 Then
                If odt_SubLeave.Rows(CInt(li_Index)).IsNull("rlStatusReason") Then
                    txtRejectReason.Text = ""
                Else
                    txtRejectReason.Text = CStr(odt_SubLeave.Rows(CInt(li_Index)).Item("rlStatusReason"))
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmLeaveRejectReason_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Retrieval runs only when the caller set an ID above zero.
            If wl_StaID > 0 Or wl_RLID > 0 Then
                wp_Retrieve()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Whitespace-only input counts as empty; the error provider then flags the text box
            ' and nothing is saved.
            If Trim(txtRejectReason.Text) <> "" Then
                wp_Edit()
                If wb_Saved Then Me.Close()
            Else
                epRjRsn.SetError(txtRejectReason, "Please enter the reject reason")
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

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.tsRejectReason.Renderer = New ClsToolbarRenderer

    End Sub

End Class

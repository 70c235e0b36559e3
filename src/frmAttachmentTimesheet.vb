' Attaches a chosen file to one timesheet. The user browses for a file and saves, which copies the
' file into a per-timesheet folder under BasCommon.DMSPath and then inserts an AttachmentTimesheet
' row holding only the bare file name and the notes. TimesheetID must be set by the caller before
' saving, and the source path is handed from wp_Add to the copy step through a shared field.
Imports System.IO
Public Class frmAttachmentTimesheet
	Implements IMaster

#Region "   Declare variable Private and Public "
	''' <summary>
	''' Backing store for TimesheetID. Save only writes anything when this is greater than zero.
	''' </summary>
	Private wl_TmID As Long
	''' <summary>
	''' Full trimmed source path, set in wp_Add and read by wp_CopyFlieClientToServer.
	''' </summary>
	Private ws_FileFrom As String
#End Region

#Region "   Properties"
	Public Property TimesheetID() As Long
        Get
            Return wl_TmID
        End Get
        Set(ByVal Value As Long)
            wl_TmID = Value
        End Set
    End Property
#End Region

#Region "   IMaster Methods"
    ''' <summary>
    ''' Only the file box is checked. A blank entry shows the error icon and moves focus to the
    ''' browse button, and a filled one clears any earlier error.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_Isvalid = True

            If Trim(txtFileName.Text) = "" Then
                wf_Isvalid = False
                epAttTimesheet.SetError(txtFileName, "Please browse the file to attach")
                btnOpenDialogBox.Focus()
            Else
                epAttTimesheet.SetError(txtFileName, "")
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
        Try
            Dim FileName, Notes As String

            If Trim(txtFileName.Text) = "" Then
                ws_FileFrom = ""
            Else
                ws_FileFrom = Trim(txtFileName.Text)
            End If

            FileName = Path.GetFileName(txtFileName.Text)

            If Trim(txtNotes.Text) = "" Then
                Notes = ""
            Else
                Notes = Trim(txtNotes.Text.Replace("'", "''"))
            End If

            ' The copy runs before the insert. If it throws, the exception reaches this method's
            ' handler and no row is written. File.Copy does not overwrite, so saving a name that
            ' already exists in the same folder fails this way.
            wp_DMS()

            Dim dbSql As String = "INSERT INTO AttachmentTimesheet(tmID,atmFileName,atmNotes) " & _
                                  "VALUES(" & wl_TmID & ",'" & FileName.Replace("'", "''") & "','" & Notes & "')"
            clsDataStore.Access.InsertStatement(dbSql)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
        'NOT USING FOR THIS FORM
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
        'NOT USING FOR THIS FORM
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
        'NOT USING FOR THIS FORM
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        'NOT USING FOR THIS FORM
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        'NOT USING FOR THIS FORM
    End Sub
#End Region

#Region "   Button"
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The form closes after any valid save. Because wp_Add handles its own errors, it also
            ' closes after a failed copy or insert, once the message has been shown.
            If wf_Isvalid() Then
                If wl_TmID > 0 Then wp_Add()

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

    Private Sub btnOpenDialogBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialogBox.Click
        Cursor = Cursors.WaitCursor
        Try
            Dim dlg As New OpenFileDialog()
            dlg.Filter = "All files(*.*)|*.*"
            dlg.ShowDialog()

            ' On Cancel the dialog's FileName stays empty, so the previously chosen path is kept.
            If dlg.FileName <> "" Then
                txtFileName.Text = dlg.FileName.ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' This line sits outside the Try, so the arrow cursor returns even after an error has been
        ' reported.
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "  Function/Method  "
    Private Sub wp_DMS()
        Dim TargetPath As String
        Try
            TargetPath = BasCommon.DMSPath
            ' With TimesheetID 42 and DMSPath D:\Docs, the target becomes
            ' D:\Docs\TimeTracker_DMS\Timesheet\42.
            TargetPath = TargetPath + "\TimeTracker_DMS\Timesheet\" & wl_TmID

            If wp_CheckDirectory(TargetPath) = False Then
                wp_CreateDirectory(TargetPath)
            End If

            If TargetPath <> "" Then
                wp_CopyFlieClientToServer(TargetPath)
            End If

        Catch ex As Exception
            ' The exception is rethrown so that wp_Add stops before its insert.
            Throw ex
        End Try
    End Sub

    Private Function wp_CheckDirectory(ByVal FilePath As String) As Boolean
        Try
            If System.IO.Directory.Exists(FilePath) = False Then
                Return False
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wp_CopyFlieClientToServer(ByVal FilePath As String)
        Try
            Dim FileName As String = Path.GetFileName(txtFileName.Text)
            File.Copy(ws_FileFrom, FilePath & "\" & FileName)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Function wf_GetDMSPath() As String
        Dim DMSPath As String = ""

        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Return DMSPath
    End Function
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        tsTimesheetAttachment.Renderer = New ClsToolbarRenderer
    End Sub

End Class

' Lets the user pick one file and attach it to a timesheet, which must be set through TimesheetID
' before Save is pressed. Save checks that a file is chosen. When the timesheet ID is above 0, it
' uploads the file to the FTP server and then inserts a FtpTimesheet row holding the ID, the bare
' file name and the notes. Every handler shows its errors in a message box instead of passing them
' on.
Imports System.IO
Imports System.Net

''' <summary>
''' Dialog that puts one chosen file on the FTP server in the timesheet's folder and records its
''' name and notes against TimesheetID.
''' </summary>
Public Class frmFTPTimesheet
    Implements IMaster

    ''' <summary>
    ''' Holds TimesheetID. It names the timesheet's folder on the server and fills the tmID column.
    ''' Save skips the upload when it is 0 or less.
    ''' </summary>
    Private wl_TmID As Long

    Public Property TimesheetID() As Long
        Get
            Return wl_TmID
        End Get
        Set(ByVal Value As Long)
            wl_TmID = Value
        End Set
    End Property

#Region "   IMaster Methods"
    ''' <summary>
    ''' The result starts as True and turns False only for a blank file name. In that case the error
    ''' icon is set on the text box and focus moves to the browse button, since the file name is
    ''' chosen there.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_Isvalid = True
            If Trim(txtFileName.Text) = "" Then
                wf_Isvalid = False
                epFTPTimesheet.SetError(txtFileName, "Please browse the file to attach")
                btnOpenDialogBox.Focus()
            Else
                epFTPTimesheet.SetError(txtFileName, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        Try
            ' The upload runs first; if it fails no row is recorded.
            wp_Upload_File_On_FTP(Trim(txtFileName.Text))
            ' Only the file name without its folders is stored, the same name the upload gave the
            ' file on the server. The three values fill @p0, @p1 and @p2 in order.
            clsDataStore.Access.InsertStatement("INSERT INTO FtpTimesheet(tmID,ftmFileName,ftmNotes) VALUES(@p0,@p1,@p2)", _
                                                wl_TmID, Path.GetFileName(Trim(txtFileName.Text)), Trim(txtNotes.Text))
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

    ''' <summary>
    ''' Puts the file in TimeTracker_DMS/Timesheet/&lt;tmID&gt; on the FTP server, making the
    ''' folders that are not there yet.
    ''' </summary>
    Private Sub wp_Upload_File_On_FTP(ByVal FileName As String)
        Dim lo_Request As FtpWebRequest
        ' The folders are listed parent first, so each one's parent exists by the time it is made.
        For Each ls_Folder As String In New String() {"/TimeTracker_DMS", "/TimeTracker_DMS/Timesheet", "/TimeTracker_DMS/Timesheet/" & wl_TmID}
            lo_Request = CType(WebRequest.Create(FTPURL & ls_Folder), FtpWebRequest)
            lo_Request.Credentials = New NetworkCredential(FTPUserID, FTPPassword)
            lo_Request.Method = WebRequestMethods.Ftp.MakeDirectory
            Try
                lo_Request.GetResponse().Close()
            Catch ex As WebException
                ' The folder is there already.
            End Try
        Next
        ' For example, C:\Docs\a.pdf with tmID 42 is sent to
        ' FTPURL/TimeTracker_DMS/Timesheet/42/a.pdf.
        lo_Request = CType(WebRequest.Create(FTPURL & "/TimeTracker_DMS/Timesheet/" & wl_TmID & "/" & Path.GetFileName(FileName)), FtpWebRequest)
        lo_Request.Credentials = New NetworkCredential(FTPUserID, FTPPassword)
        lo_Request.Method = WebRequestMethods.Ftp.UploadFile
        lo_Request.Proxy = Nothing
        ' Both streams are closed at End Using, before the response is read, so the whole file has
        ' been sent when the server replies.
        Using lo_Target As Stream = lo_Request.GetRequestStream(), lo_Source As FileStream = File.OpenRead(FileName)
            lo_Source.CopyTo(lo_Target)
        End Using
        lo_Request.GetResponse().Close()
    End Sub

#Region "   Button"
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() Then
                ' With no timesheet ID the form closes without uploading. Because wp_Add shows its
                ' own errors, the form also closes after a failed upload.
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
            ' The dialog's result is not checked. After a cancel FileName stays empty, so the text
            ' box keeps its previous file.
            dlg.ShowDialog()
            If dlg.FileName <> "" Then
                txtFileName.Text = dlg.FileName
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' Placed after the Try block, so the cursor is restored even when an error was shown.
        Cursor = Cursors.Arrow
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        tsTimesheetFTP.Renderer = New ClsToolbarRenderer
    End Sub

End Class

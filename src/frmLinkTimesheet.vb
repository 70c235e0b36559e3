' Attaches a file chosen by the user to a timesheet, storing its full path, file name and notes as
' a LinkTimesheet row under the timesheet ID held in wl_TmID. The caller must set TimesheetID
' before Save is clicked. Save first runs wf_Isvalid, then requires a positive ID, then calls
' wp_Add and closes the form. Each handler catches its own exceptions and shows them in a message
' box instead of passing them on. The other IMaster members have empty bodies.
Imports System.IO
Public Class frmLinkTimesheet
    Implements IMaster
    ''' <summary>
    ''' Stays 0 until TimesheetID is set; with 0 or less, Save neither inserts nor closes.
    ''' </summary>
    Dim wl_TmID As Long
#Region " Interface methods "
    Public Property TimesheetID() As Long
        Get
            Return wl_TmID
        End Get
        Set(ByVal Value As Long)
            wl_TmID = Value
        End Set
    End Property
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_Isvalid = True
            ' A path made only of spaces counts as blank because it is trimmed before the
            ' comparison.
            If Trim(Me.txtFileName.Text) = "" Then
                wf_Isvalid = False
                Me.epLinkTimesheet.SetError(txtFileName, "Please browse the file to link")
                ' Focus goes to the browse button so the user can pick a file from the dialog.
                btnOpenDialogBox.Focus()
            Else
                ' Clears any error icon left over from an earlier failed Save.
                Me.epLinkTimesheet.SetError(txtFileName, "")
            End If
            If wf_Isvalid = True Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
            End If
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function
    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim _sCommand As String = ""
        Dim _sFileName As String
        Dim _sFileNotes As String
        Dim _lCount As Long
        Dim _sFilePath As String = ""
        Try
            ' Takes the last segment of the path, so C:\docs\plan.xls is stored with the name
            ' plan.xls.
            _sFileName = Path.GetFileName(txtFileName.Text)
            ' The duplicate query runs only when the timesheet form's link grid already has rows.
            ' With an empty grid, the insert goes ahead without any check.
            If ObjectForm.objfrmTimeSheet.grdLink.RowCount > 0 Then
                _sCommand = "SELECT COUNT(ltmFilePath) FROM LinkTimesheet " & _
                            " WHERE ltmFilePath = '" & Trim(txtFileName.Text).Replace("'", "''") & "' AND tmID = " & wl_TmID
                _lCount = CLng(clsDataStore.Access.GetSingleValue(_sCommand))
                If _lCount > 0 Then
                    MsgBox(txtFileName.Text & " is already added.", MsgBoxStyle.Information, "TimeTracker")
                    Exit Sub
                End If
            End If

            _sFilePath = Trim(txtFileName.Text)
            If Trim(txtNotes.Text) = "" Then
                _sFileNotes = ""
            Else
                ' Notes are escaped here, so they are not escaped again in the INSERT below.
                _sFileNotes = Trim(txtNotes.Text.Replace("'", "''"))
            End If
            ' The path and name are escaped at this point, unlike the notes. The timesheet ID is
            ' numeric, so it is written without quotes.
            _sCommand = "INSERT INTO LinkTimesheet(tmID,ltmFilePath,ltmFileName,ltmNotes)" & _
                        "VALUES(" & wl_TmID & ",'" & _sFilePath.Replace("'", "''") & "','" & _sFileName.Replace("'", "''") & "','" & _sFileNotes & "')"

            clsDataStore.Access.InsertStatement(_sCommand)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            _sCommand = Nothing
        End Try
    End Sub
    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Delete() Implements IMaster.wp_Delete
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

#Region " Control events "
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() = True Then
                If wl_TmID > 0 Then
                    wp_Add()
                    ' The form also closes after a duplicate or a failed insert, because wp_Add
                    ' reports those itself and returns normally.
                    Me.Close()
                End If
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
        ' The cursor reset sits after the Try, so it also runs when an error has been caught.
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ofdOpenFileDialog As New OpenFileDialog()
            ofdOpenFileDialog.Filter = "All files(*.*)|*.*"
            ofdOpenFileDialog.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so any path already in the text box is
            ' kept.
            If ofdOpenFileDialog.FileName <> "" Then
                txtFileName.Text = ofdOpenFileDialog.FileName.ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    Private Sub frmLinkTimesheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


        'Add any initialization after the InitializeComponent() call.

        Me.tsTimesheetLink.Renderer = New ClsToolbarRenderer
    End Sub
End Class

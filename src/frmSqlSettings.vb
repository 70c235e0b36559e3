' A settings form for viewing, testing and saving the SQL Server connection details kept in the
' file at sl_INIPath. On load the four text boxes are filled from that file and Save is disabled.
' The toolbar Verify opens a trial transaction through clsDataStore with the typed values and
' enables Save only when that succeeds. Save checks that no box is blank, writes the values to the
' SqlServer section with the password passed through ClsEncryptDecrypt.Encrypt, then ends the
' application. Import copies a chosen .db file over the settings file and reloads the boxes;
' Export copies the settings file into a chosen folder.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.CallType
Imports System.IO

Public Class frmSqlSettings
    Implements IMaster
#Region "Declaration"
    ''' <summary>
    ''' Every box is checked even after one fails, so all blank boxes get an error mark at once and
    ''' focus ends on the last blank one. Setting an empty error string clears a mark left by an
    ''' earlier attempt.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_Isvalid = True
            If Trim(txtServer.Text) = "" Then
                wf_Isvalid = False
                epSQLSettings.SetError(txtServer, "Please enter Server Name")
                txtServer.Focus()
            Else
                epSQLSettings.SetError(txtServer, "")
            End If
            If Trim(txtDBName.Text) = "" Then
                wf_Isvalid = False
                epSQLSettings.SetError(txtDBName, "Please enter Database Name")
                txtDBName.Focus()
            Else
                epSQLSettings.SetError(txtDBName, "")
            End If
            If Trim(txtUserID.Text) = "" Then
                wf_Isvalid = False
                epSQLSettings.SetError(txtUserID, "Please enter User ID")
                txtUserID.Focus()
            Else
                epSQLSettings.SetError(txtUserID, "")
            End If
            If Trim(txtPassword.Text) = "" Then
                wf_Isvalid = False
                epSQLSettings.SetError(txtPassword, "Please enter Password")
                txtPassword.Focus()
            Else
                epSQLSettings.SetError(txtPassword, "")
            End If
            ' A blank box yields False; the early exit keeps the closing True assignment from
            ' overwriting it.
            If wf_Isvalid = False Then
                wf_Isvalid = False
                Exit Function
            End If
            wf_Isvalid = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
        End Try
    End Function
    ''' <summary>
    ''' The IMaster members below have empty bodies, so a call to any of them through the interface
    ''' does nothing.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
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
    Private Sub frmSqlSettings_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the shared BasCommon.go_ObjFrmAdmin field when this form closes, so it no longer
        ' refers to this instance.
        BasCommon.go_ObjFrmAdmin = Nothing
    End Sub
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        Try
            ' Only the blank-box check runs here; whether the connection works is covered by Save
            ' staying disabled until a successful toolbar Verify.
            If wf_Isvalid() = False Then Exit Sub
            INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "Server", txtServer.Text)
            INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "DatabaseName", txtDBName.Text)
            INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "UserID", txtUserID.Text)
            ' Only the password is stored through Encrypt; the other three keys hold the text as
            ' typed.
            INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "Password", ClsEncryptDecrypt.Encrypt(txtPassword.Text))
            ' The End statement that follows stops the whole application once the message is
            ' dismissed, which is why the message asks for a restart; nothing after it in this
            ' handler runs.
            MsgBox("INI Settings Saved!" & vbCrLf & "You need to restart your application before new settings will take effect.", MsgBoxStyle.Information, "TimeTracker")
            End
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
        End Try
    End Sub
#End Region
    Private Sub tsbImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImport.Click
        Try
            wp_Import()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
        End Try
    End Sub
    Private Sub tsbExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExport.Click
        Try
            wp_Export()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
        End Try
    End Sub
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
        End Try
    End Sub
    Private Sub frmSqlSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wp_ReadINISettings()
        ' Edition values 3 and 5 hide the online-settings menu item; 4 and any other value leave
        ' it as the designer set it.
        Select Case lg_Edition
            Case 3, 4, 5
                Select Case lg_Edition
                    Case 5
                        tsmiSwitchtoOnlineSettings.Visible = False
                    Case 4
                    Case 3
                        tsmiSwitchtoOnlineSettings.Visible = False
                End Select
        End Select
        ' Save starts disabled so nothing is written until tsbVerify_Click has confirmed that the
        ' typed values connect.
        tsbSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Unlike tsbVerify_Click, this check leaves the Save button's state untouched.
    ''' </summary>
    Private Sub btnVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify.Click
        Me.Cursor = Cursors.WaitCursor
        Dim blnSQLValid As Boolean
        Dim strTitle As String = ""
        Try
            If wf_CheckConnectivity(strTitle) = True Then
                blnSQLValid = True
                ' On success the message reads "Connection Succeeded SQL Connection ...  OK"; on
                ' failure the exception text comes first, followed by "Not OK".
                strTitle = strTitle & " SQL Connection ...  OK " & vbCrLf
            Else
                blnSQLValid = False
                strTitle = strTitle & " SQL Connection ...   Not OK" & vbCrLf
            End If
            If blnSQLValid = True Then
                MsgBox(strTitle, MsgBoxStyle.Information, "TimeTracker")
            Else
                MsgBox(strTitle, MsgBoxStyle.Critical, "TimeTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        ' The cursor is reset after the Try block, so it returns to the arrow whether or not an
        ' exception was caught.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnChangeDMSPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeDMSPath.Click
        Try
            Dim fb As New FolderBrowserDialog
            ' Starting the browser at the current path means a cancelled dialog leaves
            ' SelectedPath at that path, so the box keeps its value.
            fb.SelectedPath = txtDMSPath.Text
            fb.ShowDialog()
            If fb.SelectedPath <> "" Then
                txtDMSPath.Text = fb.SelectedPath.ToString()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_ReadINISettings()
        Try
            ' The boxes take whatever the wf_ReadINI_ functions return; the password box gets
            ' wf_ReadINI_SQLPassword's result, which Save passes through Encrypt before writing.
            txtServer.Text = wf_ReadINI_SQLServer()
            txtDBName.Text = wf_ReadINI_SQLDBName()
            txtUserID.Text = wf_ReadINI_SQLUserID()
            txtPassword.Text = wf_ReadINI_SQLPassword()
            Select Case lg_Edition
                Case 4, 5
                Case 3
            End Select
            txtServer.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Tests the values currently typed in the boxes rather than the saved ones, so a change can be
    ''' checked before Save. Returns True only when BeginTransaction does not throw; statusmsg then
    ''' holds "Connection Succeeded", otherwise the exception message.
    ''' </summary>
    Private Function wf_CheckConnectivity(Optional ByRef statusmsg As String = "") As Boolean
        ' The server is reached as the program reaches it: through its data layer, with the
        ' database provider named in the settings file.
        Dim SqlConn As New clsDataStore.Access.Transaction
        wf_CheckConnectivity = False
        Try
            SqlConn.DatabaseType = clsDataStore.Access.Transaction.dbType.SQLServer
            SqlConn.LoginName = txtUserID.Text
            SqlConn.Password = txtPassword.Text
            SqlConn.DatabaseName = txtDBName.Text
            SqlConn.ServerName = txtServer.Text

            ' True once the connection is open.
            SqlConn.BeginTransaction()
            wf_CheckConnectivity = True
            statusmsg = "Connection Succeeded"
        Catch ex As Exception
            statusmsg = ex.Message
        Finally
            ' RollbackTransaction runs on both paths, so the trial transaction is never committed.
            SqlConn.RollbackTransaction()
            SqlConn = Nothing
        End Try
    End Function
    Private Sub wp_Import()
        Try
            Dim fd As New OpenFileDialog
            ' Only files ending in .db are listed, and CheckFileExists keeps the dialog from
            ' returning a name that does not exist.
            fd.Filter = "TimeTracker-Setting.db|*.db"
            fd.CheckFileExists = True
            fd.ShowDialog()
            ' FileName stays empty when the dialog is cancelled, which is how a cancel is detected
            ' here.
            If fd.FileName <> "" Then
                ' The chosen file replaces the one at sl_INIPath before the boxes are reloaded
                ' from it, so the form shows the imported values; the Save button's state is not
                ' changed.
                FileCopy(fd.FileName, sl_INIPath)
                wp_ReadINISettings()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Export()
        Try
            Dim fd As New FolderBrowserDialog
            fd.ShowDialog()
            If fd.SelectedPath <> "" Then
                ' The exported copy always gets the fixed name TimeTracker-Setting.db, which the
                ' Import dialog's *.db filter will list.
                FileCopy(sl_INIPath, fd.SelectedPath & "\TimeTracker-Setting.db")
                MsgBox("File Exported Successfully at " & vbCrLf & fd.SelectedPath & "\" & "TimeTracker-Setting.db", MsgBoxStyle.Information)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub SwitchToOnlineSettingsToolStripMenuItem_Click( _
     ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles SwitchToOnlineSettingsToolStripMenuItem.Click
        Try
            ' Hiding first leaves only the other settings dialog on screen; ShowDialog blocks here
            ' until frmINISettings is closed.
            Me.Hide()
            frmINISettings.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Menu counterpart of tsbImport_Click; both route to wp_Import.
    ''' </summary>
    Private Sub tsmiImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiImport.Click
        Try
            wp_Import()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Menu counterpart of tsbExport_Click; both route to wp_Export.
    ''' </summary>
    Private Sub tsmiExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExport.Click
        Try
            wp_Export()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as SwitchToOnlineSettingsToolStripMenuItem_Click, reached from the
    ''' tsmiSwitchtoOnlineSettings item.
    ''' </summary>
    Private Sub tsmiSwitchtoOnlineSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSwitchtoOnlineSettings.Click
        Try
            Me.Hide()
            frmINISettings.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The renderer is assigned after InitializeComponent because tsSqlSettings is created
        ' inside that call.
        tsSqlSettings.Renderer = New ClsToolbarRenderer

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' This is the only handler that enables Save; a failed check turns it back off, so Save is
    ''' available only after the latest toolbar check succeeded.
    ''' </summary>
    Private Sub tsbVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbVerify.Click
        Me.Cursor = Cursors.WaitCursor
        Dim blnSQLValid As Boolean
        Dim strTitle As String = ""
        Try
            If wf_CheckConnectivity(strTitle) = True Then
                blnSQLValid = True
                tsbSave.Enabled = True
                strTitle = strTitle & " SQL Connection ...  OK " & vbCrLf
            Else
                blnSQLValid = False
                tsbSave.Enabled = False
                strTitle = strTitle & " SQL Connection ...   Not OK" & vbCrLf
            End If
            If blnSQLValid = True Then
                MsgBox(strTitle, MsgBoxStyle.Information, "TimeTracker")
            Else
                MsgBox(strTitle, MsgBoxStyle.Critical, "TimeTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' No action is taken when this item is clicked.
    ''' </summary>
    Private Sub tsmiMore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMore.Click

    End Sub

    ''' <summary>
    ''' No action is taken when the button part of ToolStripButton1 is clicked.
    ''' </summary>
    Private Sub ToolStripButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.ButtonClick

    End Sub
End Class

''' <summary>
''' The control panel: the system settings of SystemSettingsChild, one row per
''' eSystemSettingsParent. The attachment options are set in frmDMSSettings, which it opens.
''' </summary>
Public Class frmCpNew
    Implements IMaster

    Public Sub New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        ' With backup on, the folder must already exist; the tab holding the faulty field is
        ' brought forward.
        If chkBackup.Checked And Not IO.Directory.Exists(txtBackupPath.Text) Then
            MsgBox("Please set the Backup path", MsgBoxStyle.Exclamation, "TimeTracker")
            tcSettings.SelectedTab = tpBackup
            Return False
        End If
        ' The start is looked up in every year, so 29 February is refused.
        If nudFYDay.Value > DateTime.DaysInMonth(2001, nudFYMonth.Value) Then
            MsgBox("Please enter a valid start day of the financial year.", MsgBoxStyle.Exclamation, "TimeTracker")
            tcSettings.SelectedTab = tpFinancialYear
            Return False
        End If
        Return True
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Dim lo_Transaction As New clsDataStore.Access.Transaction
        Try
            ' Validation runs inside wp_Edit before any transaction starts, so the Save click
            ' needs no check of its own.
            If wf_Isvalid() = False Then Exit Sub
            lo_Transaction.BeginTransaction()
            ' Each settings group is one SystemSettingsChild row keyed by sspID. The generic
            ' sscText, sscNumber and sscYesNo columns mean something different in each row,
            ' matching the reads in wp_Fill.
            lo_Transaction.UpdateStatement("UPDATE SystemSettingsChild SET sscText1 = @p0 WHERE sspID = @p1", txtDMSPath.Text, eSystemSettingsParent.Attachment)
            ' Passwords pass through wf_Encrypt before they are stored.
            lo_Transaction.UpdateStatement("UPDATE SystemSettingsChild SET sscText1 = @p0, sscText2 = @p1, sscText3 = @p2 WHERE sspID = @p3", txtFTPURL.Text, txtFTPUserID.Text, wf_Encrypt(txtFTPPassword.Text), eSystemSettingsParent.AttachmentS)
            lo_Transaction.UpdateStatement("UPDATE SystemSettingsChild SET sscText1 = @p0, sscYesNo1 = @p1 WHERE sspID = @p2", txtBackupPath.Text, chkBackup.Checked, eSystemSettingsParent.Backup)
            ' The mail port goes in as a Long taken from the numeric box.
            lo_Transaction.UpdateStatement("UPDATE SystemSettingsChild SET sscText1 = @p0, sscText2 = @p1, sscText3 = @p2, sscNumber1 = @p3, sscText4 = @p4, sscYesNo1 = @p5, sscYesNo2 = @p6 WHERE sspID = @p7", txtMailName.Text, txtMailID.Text, txtMailHost.Text, CLng(nudMailPort.Value), wf_Encrypt(txtMailPassword.Text), chkMail.Checked, chkMailSSL.Checked, eSystemSettingsParent.Mail)
            lo_Transaction.UpdateStatement("UPDATE SystemSettingsChild SET sscText1 = @p0, sscText2 = @p1, sscText3 = @p2, sscText4 = @p3, sscYesNo1 = @p4 WHERE sspID = @p5", txtSMSURL.Text, txtSMSUserID.Text, wf_Encrypt(txtSMSPassword.Text), txtSMSSenderID.Text, chkSMS.Checked, eSystemSettingsParent.SMS)
            lo_Transaction.UpdateStatement("UPDATE SystemSettingsChild SET sscNumber1 = @p0, sscNumber2 = @p1, sscYesNo1 = @p2 WHERE sspID = @p3", CLng(nudFYDay.Value), CLng(nudFYMonth.Value), chkFinancialYear.Checked, eSystemSettingsParent.FinancialYear)
            ' All six updates commit together; an error in any of them rolls back all of them.
            lo_Transaction.CommitTransaction()
            ' The running program takes the new values as the start reads them.
            wp_LoadSystemSettings()
            MsgBox("Settings saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            lo_Transaction.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            ' Rows with an sspID not listed below are ignored. A group with no row leaves its
            ' controls at their designer values.
            For Each ldr_Row As DataRow In clsDataStore.Access.FillStatement("SELECT * FROM SystemSettingsChild").Rows
                Select Case CLng(ldr_Row("sspID"))
                    Case eSystemSettingsParent.Attachment
                        ' Appending "" turns a DBNull column into empty text.
                        txtDMSPath.Text = ldr_Row("sscText1") & ""
                    Case eSystemSettingsParent.AttachmentS
                        txtFTPURL.Text = ldr_Row("sscText1") & ""
                        txtFTPUserID.Text = ldr_Row("sscText2") & ""
                        txtFTPPassword.Text = wf_Decrypt(ldr_Row("sscText3"))
                    Case eSystemSettingsParent.Backup
                        txtBackupPath.Text = ldr_Row("sscText1") & ""
                        ' The yes/no columns are assigned directly, so each needs a value. A
                        ' DBNull here raises an error that the catch reports, and the rows after
                        ' it stay unread.
                        chkBackup.Checked = ldr_Row("sscYesNo1")
                    Case eSystemSettingsParent.Mail
                        txtMailName.Text = ldr_Row("sscText1") & ""
                        txtMailID.Text = ldr_Row("sscText2") & ""
                        txtMailHost.Text = ldr_Row("sscText3") & ""
                        ' A null port shows as 0.
                        nudMailPort.Value = If(IsDBNull(ldr_Row("sscNumber1")), 0, ldr_Row("sscNumber1"))
                        txtMailPassword.Text = wf_Decrypt(ldr_Row("sscText4"))
                        chkMail.Checked = ldr_Row("sscYesNo1")
                        chkMailSSL.Checked = ldr_Row("sscYesNo2")
                    Case eSystemSettingsParent.SMS
                        txtSMSURL.Text = ldr_Row("sscText1") & ""
                        txtSMSUserID.Text = ldr_Row("sscText2") & ""
                        txtSMSPassword.Text = wf_Decrypt(ldr_Row("sscText3"))
                        txtSMSSenderID.Text = ldr_Row("sscText4") & ""
                        chkSMS.Checked = ldr_Row("sscYesNo1")
                    Case eSystemSettingsParent.FinancialYear
                        ' A null day or month shows as 1, so an unset start reads as 1 January.
                        nudFYDay.Value = If(IsDBNull(ldr_Row("sscNumber1")), 1, ldr_Row("sscNumber1"))
                        nudFYMonth.Value = If(IsDBNull(ldr_Row("sscNumber2")), 1, ldr_Row("sscNumber2"))
                        chkFinancialYear.Checked = ldr_Row("sscYesNo1")
                End Select
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub

    ''' <summary>
    ''' Passwords are stored encrypted; an empty one stays empty, as clsApp reads them.
    ''' </summary>
    Private Function wf_Encrypt(ByVal Value As String) As String
        ' An empty password is stored as empty text rather than as an encrypted value.
        Return If(Value = "", "", ClsEncryptDecrypt.Encrypt(Value))
    End Function

    Private Function wf_Decrypt(ByVal Value As Object) As String
        ' Appending "" turns DBNull into empty text, so a null or empty column gives an empty
        ' password without decrypting.
        Return If(Value & "" = "", "", ClsEncryptDecrypt.Decrypt(Value & ""))
    End Function

    ''' <summary>
    ''' Opens the dialog at the current path and returns that path unchanged on Cancel.
    ''' </summary>
    Private Function wf_BrowseFolder(ByVal FolderPath As String) As String
        Dim dirDialog As New FolderBrowserDialog
        dirDialog.SelectedPath = FolderPath
        If dirDialog.ShowDialog() = DialogResult.OK Then Return dirDialog.SelectedPath
        Return FolderPath
    End Function

    Private Sub frmCpNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wp_Fill()
    End Sub

    Private Sub frmCpNew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the global reference so the next request opens a new instance.
        ObjectForm.go_frmCpNew = Nothing
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        wp_Edit()
    End Sub

    Private Sub btnDMSSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDMSSettings.Click
        Try
            Dim lo_DMSSettings As New frmDMSSettings
            ' Shown modally, so this form waits until the attachment settings are closed.
            lo_DMSSettings.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnDMSPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDMSPath.Click
        txtDMSPath.Text = wf_BrowseFolder(txtDMSPath.Text)
    End Sub

    Private Sub btnBackupPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupPath.Click
        txtBackupPath.Text = wf_BrowseFolder(txtBackupPath.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class

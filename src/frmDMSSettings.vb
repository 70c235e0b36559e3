''' <summary>
''' Loads and saves three yes/no DMS switches kept in SystemSettingsChild under the DMS parent id.
''' On load, the form hides controls according to license type and edition, then wp_Fill maps each
''' stored flag to combo index 1 (yes) or 0 (no). Save calls wp_Edit, which maps the indexes back,
''' writes all three flags in one UPDATE and copies them into DMSEnable, FTPEnable and LinkEnable.
''' </summary>
Public Class frmDMSSettings
    Implements IMaster

    Private objCB As New clsDMSSettings

    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Try
            Dim stSQL As String
            Dim attachmentbool As Boolean
            Dim attachmentsbool As Boolean
            Dim linkbool As Boolean
            ' Only index 0 counts as "no"; any other index, including -1 when nothing is selected,
            ' becomes True.
            If cboattachment.SelectedIndex = 0 Then
                attachmentbool = False
            Else
                attachmentbool = True
            End If
            If cboattachments.SelectedIndex = 0 Then
                attachmentsbool = False
            Else
                attachmentsbool = True
            End If
            If cbolink.SelectedIndex = 0 Then
                linkbool = False
            Else
                linkbool = True
            End If
            ' The flags go to sscYesNo1, sscYesNo2 and sscYesNo3 in the same order wp_Fill reads
            ' them, formatted by ClsValueParser.BooleanValue so the stored form matches the
            ' comparison in wp_Fill. The WHERE clause updates every child row with the DMS parent
            ' id.
            stSQL = "UPDATE SystemSettingsChild SET "
            stSQL = stSQL & " sscYesNo1 = " & ClsValueParser.BooleanValue(attachmentbool) & ","
            stSQL = stSQL & " sscYesNo2 = " & ClsValueParser.BooleanValue(attachmentsbool) & ","
            stSQL = stSQL & " sscYesNo3 = " & ClsValueParser.BooleanValue(linkbool) & " "
            stSQL = stSQL & " WHERE sspID = " & eSystemSettingsParent.DMS
            clsDataStore.Access.UpdateStatement(stSQL)
            MsgBox("DMS Settings saved!", MsgBoxStyle.Information, gc_ApplicationName)
            ' The globals change only after UpdateStatement and the message box return without
            ' throwing, so a failed write leaves them at their previous values.
            DMSEnable = attachmentbool
            FTPEnable = attachmentsbool
            LinkEnable = linkbool
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ApplicationName)
        End Try
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim stSQL As String
        Dim dt As New DataTable
        Try
            stSQL = "SELECT sspID,sscYesNo1,sscYesNo2,sscYesNo3 FROM SystemSettingsChild " _
               & " WHERE sspID = " & eSystemSettingsParent.DMS

            clsDataStore.Access.FillStatement(stSQL, dt)
            ' With no matching row, each combo keeps whatever selection it already had.
            If dt.Rows.Count > 0 Then
                ' Any stored value other than the one BooleanValue(True) produces, not just the
                ' false form, selects index 0.
                If dt.Rows(0)("sscYesNo1") = ClsValueParser.BooleanValue(True) Then
                    cboattachment.SelectedIndex = 1
                Else
                    cboattachment.SelectedIndex = 0
                End If
                If dt.Rows(0)("sscYesNo2") = ClsValueParser.BooleanValue(True) Then
                    cboattachments.SelectedIndex = 1
                Else
                    cboattachments.SelectedIndex = 0
                End If
                If dt.Rows(0)("sscYesNo3") = ClsValueParser.BooleanValue(True) Then
                    cbolink.SelectedIndex = 1
                Else
                    cbolink.SelectedIndex = 0
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ApplicationName)
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub

    Private Sub frmDMSSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' License type 3 shows both attachment combos but hides the link combo. Edition 3 with
            ' another license type shows all three. Every other case hides the attachments and
            ' link controls and moves the attachment pair up to y 61 and 59.
            If lg_LicenseType = 3 Or lg_Edition = 3 Then
                If lg_LicenseType = 3 Then
                    lbllink.Visible = False
                    cbolink.Visible = False
                End If
            Else
                cboattachments.Visible = False
                lblattachments.Visible = False
                lblattachment.Location = New System.Drawing.Point(11, 61)
                cboattachment.Location = New System.Drawing.Point(123, 59)
                lbllink.Visible = False
                cbolink.Visible = False
            End If
            ' Fill runs after the visibility changes, so hidden combos are still loaded and their
            ' values are saved again by wp_Edit.
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ApplicationName)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Edit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ApplicationName)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ApplicationName)
        End Try
    End Sub

End Class

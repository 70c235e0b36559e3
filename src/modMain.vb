''' <summary>
''' The start: reads the settings file, sets up the licence, the edition and the product values,
''' signs the user in, loads the system settings and opens the splash, which goes on to the wizard
''' or the main window. The program ends when its last window closes.
''' </summary>
Module modMain

    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Try
            gp_SetLicenseObject()
            lg_Edition = Val(INIReadWrite.INIRead(sl_INIPath, "App", "Edition"))
            Product_Name = gcs_ApplicationTitle
            Product_Version = Application.ProductVersion
            ' The first name an edition number has; its other names come later in eEdition.
            Product_Edition = GetType(eEdition).GetFields().First(Function(f) f.IsLiteral AndAlso CLng(f.GetValue(Nothing)) = lg_Edition).Name
            Product_LicenseType = [Enum].GetName(GetType(eLicenseType), lg_LicenseType)
            gp_SetMdiEdition()

            Using lo_Login As New frmLogin
                If lo_Login.ShowDialog() <> DialogResult.OK Then Exit Sub
            End Using
            gdt_SQLDate = CDate(clsDataStore.Access.GetSingleValue("SELECT " & ClsValueParser.GetdbDate()))
            wp_LoadSystemSettings()

            If wf_TrialCapReached() Then Exit Sub

            AddHandler Application.Idle, AddressOf wp_ExitWithLastForm
            If lg_LicenseType <> eLicenseType.FreeTrial AndAlso og_License.GetExpiryDays() <= 30 Then
                frmAMCExpired.Show()
            Else
                frmSplash.Show()
            End If
            Application.Run()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The free trial's entry cap, which holds for every edition but Lite: True, once the user has
    ''' been told, when the cap is reached.
    ''' </summary>
    Public Function wf_TrialCapReached() As Boolean
        If lg_Edition = eEdition.Lite Or lg_LicenseType <> eLicenseType.FreeTrial Then Return False
        If wf_IsFreeTrialExpired() = False Then Return False
        MsgBox("The free trial's limit of " & gl_DataLock & " entries has been reached.", MsgBoxStyle.Critical, "TimeTracker")
        Return True
    End Function

    ''' <summary>
    ''' Reads the attachment, FTP, link and backup settings into the properties of BasCommon; the
    ''' control panel reads them again after its save.
    ''' </summary>
    Friend Sub wp_LoadSystemSettings()
        Dim ldt_Settings As DataTable
        Dim ll_Parent As Long

        ldt_Settings = clsDataStore.Access.FillStatement("SELECT sspID, sscText1, sscText2, sscText3, sscYesNo1, sscYesNo2, sscYesNo3 FROM SystemSettingsChild")
        For Each ldr_Row As DataRow In ldt_Settings.Rows
            ll_Parent = ldr_Row("sspID")
            Select Case ll_Parent
                Case eSystemSettingsParent.DMS
                    DMSEnable = wf_Flag(ldr_Row("sscYesNo1"))
                    FTPEnable = wf_Flag(ldr_Row("sscYesNo2"))
                    LinkEnable = wf_Flag(ldr_Row("sscYesNo3"))
                Case eSystemSettingsParent.Attachment
                    DMSPath = ldr_Row("sscText1") & ""
                Case eSystemSettingsParent.AttachmentS
                    FTPURL = ldr_Row("sscText1") & ""
                    FTPUserID = ldr_Row("sscText2") & ""
                    FTPPassword = If(ldr_Row("sscText3") & "" = "", "", ClsEncryptDecrypt.Decrypt(ldr_Row("sscText3") & ""))
                Case eSystemSettingsParent.Backup
                    BackupPath = ldr_Row("sscText1") & ""
                    BackupEnable = wf_Flag(ldr_Row("sscYesNo1"))
            End Select
        Next
    End Sub

    Private Function wf_Flag(ByVal Value As Object) As Boolean
        Return Not IsDBNull(Value) AndAlso CBool(Value)
    End Function

    Private Sub wp_ExitWithLastForm(ByVal sender As Object, ByVal e As EventArgs)
        If Application.OpenForms.Count = 0 Then Application.ExitThread()
    End Sub

End Module

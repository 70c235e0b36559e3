''' <summary>
''' Holds application-wide state and helpers that forms share: the main window reference, the admin
''' settings form, feature switches with their paths and credentials, product descriptors, the
''' license object and version strings. gp_SetLicenseObject and gp_EditionINISettings both branch on
''' whether the INI file names a SQL database, choosing SQL Server settings or a local Access file
''' path. The feature and product properties are thin wrappers over module fields, so writing the
''' field or the property changes the same value. Four routines catch errors and show them in a
''' message box instead of raising them to the caller.
''' </summary>
Module BasCommon
    'CONSTANTS
    Public Const clg_DataVersion As Integer = 2    'Current data dictionary version

    ''' <summary>
    ''' Set by gp_SetMdiEdition; it keeps its prior value, Nothing at startup, when the edition is
    ''' not matched there.
    ''' </summary>
    Public ow_Main As Form
    Public Const gcs_ApplicationTitle As String = "TimeTracker"
    Public Const cgl_Lite_FreeUsers As Integer = 3

    'Version Number of software
    Public gs_MajorVer As String
    Public gs_MinorVer As String
    Public gs_BuildVer As String

    ''' <summary>
    ''' Holds either frmSqlSettings or frmINISettings, as chosen by gp_EditionINISettings, so it is
    ''' declared As Object.
    ''' </summary>
    Public go_ObjFrmAdmin As Object

    Public gb_DMSEnable As Boolean
    Public gb_FTPEnable As Boolean
    Public gb_BackupEnable As Boolean
    Public gb_LinkEnable As Boolean

    Public gs_FTPURL As String
    Public gs_FTPUserID As String
    Public gs_FTPPassword As String
    Public gs_BackupPath As String
    Public gs_DMSPath As String

    ''' <summary>
    ''' Backing fields for the Product_ properties; being private, they are reachable only through
    ''' those properties.
    ''' </summary>
    Private ws_ProductName As String
    Private ws_Version As String
    Private ws_EditionName As String
    Private ws_LicenseTypeName As String

    ''' <summary>
    ''' Created and loaded by gp_SetLicenseObject; Nothing until that routine runs.
    ''' </summary>
    Public og_License As SpinsoKey.License
    Public gs_SessionID As String

    Public Sub gp_SetMdiEdition()
        Try
            ' Editions 1 to 6 and 8 use the enterprise main form; edition 7 or any other value
            ' leaves ow_Main untouched, for example still Nothing if it was never set.
            Select Case lg_Edition
                Case 1 To 6, 8
                    ow_Main = frmMainEnterprise
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gcs_ApplicationTitle)
        End Try
    End Sub

    Public Sub gp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim osprocess As New System.Diagnostics.Process
            Dim ostartinfo As New ProcessStartInfo

            ostartinfo.FileName = ProcessName
            ' Shell execution lets ProcessName be a document opened by its associated program, not
            ' only an executable.
            ostartinfo.UseShellExecute = True
            ostartinfo.WindowStyle = ProcessWindowStyle.Maximized
            osprocess.StartInfo = ostartinfo

            'start process
            Dim oStarted As Process = Process.Start(ostartinfo)
            ' Process.Start can return Nothing when no new process is started, so the handle is
            ' disposed only when one was returned; disposing frees the handle, not the running
            ' program.
            If oStarted IsNot Nothing Then oStarted.Dispose()

            osprocess.Dispose()
            ostartinfo = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, gcs_ApplicationTitle)
        End Try
    End Sub

    Public Sub gp_EditionINISettings()

        ' Or does not short-circuit, so the INI read runs even for editions 3 and 5. Example:
        ' edition 5 with no SQL name configured still gets the SQL settings form, while edition 1
        ' with no SQL name gets the INI form.
        If modConnection.wf_ReadINI_SQLDBName() <> "<<Not Defined>>" Or lg_Edition = 3 Or lg_Edition = 5 Then
            'sql setting
            go_ObjFrmAdmin = New frmSqlSettings

        Else
            go_ObjFrmAdmin = New frmINISettings

        End If

    End Sub

    ''' <summary>
    ''' Looks for a single quote, a double quote and either square bracket, the characters that
    ''' delimit SQL literals and identifiers; the empty Else leaves the result False, and an empty
    ''' string also yields False because InStr returns 0.
    ''' </summary>
    Public Function gf_HasSpecialChr(ByVal Value1 As String) As Boolean
        Dim blnHasSpecialChr As Boolean

        If InStr(Value1, "'") > 0 Then
            blnHasSpecialChr = True
        ElseIf InStr(Value1, """") > 0 Then
            blnHasSpecialChr = True
        ElseIf InStr(Value1, "[") > 0 Then
            blnHasSpecialChr = True
        ElseIf InStr(Value1, "]") > 0 Then
            blnHasSpecialChr = True
        Else

        End If

        Return blnHasSpecialChr
    End Function

    ''' <summary>
    ''' Only single quotes become spaces, for example it's becomes it s; double quotes and brackets
    ''' that gf_HasSpecialChr reports pass through unchanged.
    ''' </summary>
    Public Function gf_ReplaceSpecialChr(ByVal Value1 As String) As String
        Dim varReturnStr As Object
        varReturnStr = ""
        varReturnStr = Value1
        varReturnStr = varReturnStr.Replace("'", " ")

        Return varReturnStr
    End Function

    ''' <summary>
    ''' Each of these properties reads and writes the matching public gb_ or gs_ field, so code
    ''' using either name sees the same value.
    ''' </summary>
    Public Property DMSEnable() As Boolean
        Get
            Return gb_DMSEnable

        End Get
        Set(ByVal value As Boolean)
            gb_DMSEnable = value
        End Set
    End Property

    Public Property DMSPath() As String
        Get
            Return gs_DMSPath
        End Get
        Set(ByVal value As String)
            gs_DMSPath = value
        End Set
    End Property

    Public Property FTPEnable() As Boolean
        Get
            Return gb_FTPEnable
        End Get
        Set(ByVal value As Boolean)
            gb_FTPEnable = value
        End Set
    End Property

    Public Property FTPURL() As String
        Get
            Return gs_FTPURL
        End Get
        Set(ByVal value As String)
            gs_FTPURL = value
        End Set
    End Property

    Public Property FTPUserID() As String
        Get
            Return gs_FTPUserID
        End Get
        Set(ByVal value As String)
            gs_FTPUserID = value
        End Set
    End Property

    Public Property FTPPassword() As String
        Get
            Return gs_FTPPassword
        End Get
        Set(ByVal value As String)
            gs_FTPPassword = value
        End Set
    End Property

    Public Property BackupEnable() As Boolean
        Get
            Return gb_BackupEnable
        End Get
        Set(ByVal value As Boolean)
            gb_BackupEnable = value
        End Set
    End Property

    Public Property BackupPath() As String
        Get
            Return gs_BackupPath
        End Get
        Set(ByVal value As String)
            gs_BackupPath = value
        End Set
    End Property

    Public Property LinkEnable() As Boolean
        Get
            Return gb_LinkEnable
        End Get
        Set(ByVal value As Boolean)
            gb_LinkEnable = value
        End Set
    End Property

    Public Sub gp_SetLicenseObject()
        'NOTE:
        'Args: ServerName, Database, UserID, Password, DBType, ProductionName

        Dim starDBType As SpinsoKey.License.edbtype
        Dim strServerName As String = ""
        Dim strDatabaseName As String = ""
        Dim strUserID As String = ""
        Dim strPassword As String = ""
        Dim strAccessDBPath As String = ""

        ' With a SQL database name configured, the server, user, password and database all come
        ' from the INI; otherwise the Access file path goes in the database argument and the
        ' server, user and password stay empty.
        If modConnection.wf_ReadINI_SQLDBName() <> "<<Not Defined>>" Then
            strServerName = wf_ReadINI_SQLServer()
            strUserID = modConnection.wf_ReadINI_SQLUserID()
            strPassword = wf_ReadINI_SQLPassword()
            strDatabaseName = wf_ReadINI_SQLDBName()
            starDBType = SpinsoKey.License.edbtype.SQLServer
        Else
            strServerName = ""
            strUserID = ""
            strPassword = ""
            strDatabaseName = wf_ReadINI_DBPath()
            starDBType = SpinsoKey.License.edbtype.Access
        End If

        ' IsLive only decides which key string is passed as the last constructor argument; the
        ' connection arguments are the same either way.
        If clsApp.Application.IsLive = True Then
            og_License = New SpinsoKey.License(strServerName, strDatabaseName, strUserID, strPassword, starDBType, "LIVE-LICENSE-KEY-PLACEHOLDER")
        Else
            og_License = New SpinsoKey.License(strServerName, strDatabaseName, strUserID, strPassword, starDBType, "TEST-LICENSE-KEY-PLACEHOLDER")
        End If
        og_License.LoadValues()

        ' Maps the loaded license text to lg_LicenseType codes 1 to 5 in the listed order, for
        ' example Online gives 3; Case = "Trial" matches exactly like Case "Trial", and an
        ' unrecognised string shows an error and leaves lg_LicenseType as it was.
        Select Case og_License.LicenseType
            Case "" 'means cannot find the record
                lg_LicenseType = 0

            Case = "Trial"
                lg_LicenseType = 1

            Case "On-Premise"
                lg_LicenseType = 2

            Case "Online"
                lg_LicenseType = 3

            Case "Buy"
                lg_LicenseType = 4

            Case "Dealer Copy"
                lg_LicenseType = 5

            Case Else
                MsgBox("Unhandled License Type", MsgBoxStyle.Critical, "TimeTracker : gp_SetLicenseObject")

        End Select

    End Sub

    Public Property Product_Name() As String
        Get
            Return ws_ProductName
        End Get
        Set(ByVal value As String)
            ws_ProductName = value
        End Set
    End Property

    Public Property Product_Version() As String
        Get
            Return ws_Version
        End Get
        Set(ByVal value As String)
            ws_Version = value
        End Set
    End Property

    Public Property Product_Edition() As String
        Get
            Return ws_EditionName
        End Get
        Set(ByVal value As String)
            ws_EditionName = value
        End Set
    End Property

    Public Property Product_LicenseType() As String
        Get
            Return ws_LicenseTypeName
        End Get
        Set(ByVal value As String)
            ws_LicenseTypeName = value
        End Set
    End Property

    ''' <summary>
    ''' Reaching gl_DataLock rows in either table counts as expired; with gl_DataLock at 100 and 100
    ''' timesheet rows it returns True without counting expenses.
    ''' </summary>
    Public Function wf_IsFreeTrialExpired() As Boolean
        Dim wlngCount As Long
        Dim wstrCmd As String

        Try
            'Timesheet
            wstrCmd = "SELECT COUNT(tmDate) FROM Timesheet"
            wlngCount = clsDataStore.Access.GetSingleValue(wstrCmd)
            If wlngCount >= gl_DataLock Then Return True

            'Expense
            wstrCmd = "SELECT COUNT(expID) FROM Expense"
            wlngCount = clsDataStore.Access.GetSingleValue(wstrCmd)
            If wlngCount >= gl_DataLock Then Return True

            Return False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gcs_ApplicationTitle)
            ' Nothing converts to False for a Boolean, so a failed query reports the trial as not
            ' expired.
            Return Nothing
        End Try

    End Function

    Public Sub gp_SetFormTitle(ByVal oform As System.Windows.Forms.Form, ByVal FormTitle As String)
        Try
            oform.Icon = My.Resources.SpinsoLogo
            ' Normal and minimized windows show the title text with no icon, while a maximized
            ' window shows the icon with an empty title; the icon itself is assigned first in
            ' every case.
            If oform.WindowState = FormWindowState.Minimized Or oform.WindowState = FormWindowState.Normal Then
                oform.Text = FormTitle
                oform.ShowIcon = False
            Else
                oform.ShowIcon = True
                oform.Text = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gcs_ApplicationTitle)
        End Try
    End Sub

End Module

''' <summary>
''' Where the program and its settings file are, and the database settings read from that file:
''' [App] Path and BackupPath for the Access database, [SqlServer] for a SQL Server database.
''' </summary>
Module modConnection
    Public sl_ApplicationPath As String = Application.StartupPath
    Public sl_INIPath As String = IO.Path.Combine(Application.StartupPath, "TimeTracker-Setting.db")
    Public sg_ReleaseDate As String = gcs_ApplicationTitle

    Public Function wf_ReadINI_SQLServer() As String
        Return INIReadWrite.INIRead(sl_INIPath, "SqlServer", "Server")
    End Function

    ''' <summary>
    ''' "&lt;&lt;Not Defined&gt;&gt;" when no SQL Server database is set, which selects the Access
    ''' database.
    ''' </summary>
    Public Function wf_ReadINI_SQLDBName() As String
        Dim ls_Name As String = INIReadWrite.INIRead(sl_INIPath, "SqlServer", "DatabaseName")
        If ls_Name = "" Then ls_Name = "<<Not Defined>>"
        Return ls_Name
    End Function

    Public Function wf_ReadINI_SQLUserID() As String
        Return INIReadWrite.INIRead(sl_INIPath, "SqlServer", "UserID")
    End Function

    ''' <summary>
    ''' The password is stored encrypted; this returns it decrypted ("" when none is stored).
    ''' </summary>
    Public Function wf_ReadINI_SQLPassword() As String
        Dim ls_Password As String = INIReadWrite.INIRead(sl_INIPath, "SqlServer", "Password")
        If ls_Password = "" Then Return ""
        Return ClsEncryptDecrypt.Decrypt(ls_Password)
    End Function

    ''' <summary>
    ''' The Access database file. A relative path (the shipped .\TimeTracker.mdb) is taken from the
    ''' program's folder, so the result always names the file with its folder.
    ''' </summary>
    Public Function wf_ReadINI_DBPath() As String
        Dim ls_Path As String = INIReadWrite.INIRead(sl_INIPath, "App", "Path")
        If Not IO.Path.IsPathRooted(ls_Path.Replace("\"c, IO.Path.DirectorySeparatorChar)) Then
            If ls_Path.StartsWith(".\") Then ls_Path = ls_Path.Substring(2)
            ls_Path = sl_ApplicationPath & "\" & ls_Path
        End If
        Return ls_Path
    End Function

    Public Function wf_ReadIni_BackupPath() As String
        Return INIReadWrite.INIRead(sl_INIPath, "App", "BackupPath")
    End Function

End Module

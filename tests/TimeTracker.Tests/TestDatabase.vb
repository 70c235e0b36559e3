' modConnection.sl_INIPath is one setting for the whole program, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Makes a new database from the shipped schema (TimeTracker.sql beside the tests) and a settings
''' file naming it, in a temp folder of their own, and points the program at that settings file.
''' </summary>
Public Class TestDatabase

    ''' <summary>
    ''' Returns the folder that holds the database file TimeTracker.mdb and the settings file.
    ''' </summary>
    Public Shared Function Create() As String
        Dim ls_Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "TimeTracker.Tests", Guid.NewGuid().ToString("N"))
        Dim ls_DBPath As String = IO.Path.Combine(ls_Folder, "TimeTracker.mdb")

        IO.Directory.CreateDirectory(ls_Folder)
        ' The engine, like Access, opens only a database file that exists; an empty file is an
        ' empty database.
        IO.File.WriteAllBytes(ls_DBPath, New Byte() {})
        modConnection.sl_INIPath = IO.Path.Combine(ls_Folder, "TimeTracker-Setting.db")
        IO.File.WriteAllLines(modConnection.sl_INIPath, New String() {
            "[App]",
            "Path=" & ls_DBPath,
            "BackupPath=" & ls_Folder,
            "Edition=1",
            "Provider=DbEngine.EngineFactory, DbEngine",
            "SysAdminPassword=",
            "[SqlServer]"})
        clsDataStore.Access.UpdateStatement(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TimeTracker.sql")))
        Return ls_Folder
    End Function

End Class

' Stand-in for the MS Access (Jet) and SQL Server engines: the ADO.NET provider factory, connection,
' transaction and data adapter, handing on to Mono.Data.Sqlite (whose classes are sealed, hence the wrappers).
Imports System.Data
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace DbEngine

    ''' <summary>
    ''' CreateCommandBuilder is not overridden, so it gives DbProviderFactory's null, unlike
    ''' SqlClientFactory and OleDbFactory, which return a command builder.
    ''' </summary>
    Public NotInheritable Class EngineFactory
        Inherits DbProviderFactory

        Public Shared ReadOnly Instance As New EngineFactory()

        Private Sub New()
        End Sub

        Public Overrides Function CreateConnection() As DbConnection
            Return New EngineConnection()
        End Function

        Public Overrides Function CreateCommand() As DbCommand
            Return New EngineCommand()
        End Function

        Public Overrides Function CreateParameter() As DbParameter
            Return New SqliteParameter()
        End Function

        Public Overrides Function CreateDataAdapter() As DbDataAdapter
            Return New EngineDataAdapter()
        End Function
    End Class

    ''' <summary>
    ''' Access form "Provider=...;Data Source=file" opens the file itself (which must exist, as with Jet);
    ''' SQL Server form "Server=folder;Database=name" opens folder/name.sqldb.
    ''' </summary>
    Public NotInheritable Class EngineConnection
        Inherits DbConnection

        Friend ReadOnly Inner As New SqliteConnection()
        Private ws_ConnectionString As String = ""
        Private ws_Database As String = ""
        Friend ServerFolder As String
        Friend HintVersion As Long = -1
        Friend Hints As Dictionary(Of String, String)

        Shared Sub New()
            SqlFunctions.Register()
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return ws_ConnectionString
            End Get
            Set(ByVal value As String)
                ws_ConnectionString = If(value, "")
                Dim csb As New DbConnectionStringBuilder()
                csb.ConnectionString = ws_ConnectionString
                Dim ls_File As String
                If csb.ContainsKey("Database") Then
                    ws_Database = CStr(csb("Database"))
                    ServerFolder = CStr(If(csb.ContainsKey("Server"), csb("Server"), ".")).Replace("\"c, Path.DirectorySeparatorChar)
                    ' The server's master database holds nothing here: it is where CREATE DATABASE runs.
                    ls_File = If(String.Equals(ws_Database, "master", StringComparison.OrdinalIgnoreCase), ":memory:", Path.Combine(ServerFolder, ws_Database & ".sqldb"))
                Else
                    ls_File = CStr(If(csb.ContainsKey("Data Source"), csb("Data Source"), ""))
                    ws_Database = Path.GetFileNameWithoutExtension(ls_File)
                End If
                Dim inner_csb As New SqliteConnectionStringBuilder()
                inner_csb.DataSource = ls_File.Replace("\"c, Path.DirectorySeparatorChar)
                inner_csb.FailIfMissing = ls_File <> ":memory:"
                Inner.ConnectionString = inner_csb.ConnectionString
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ws_Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Inner.DataSource
            End Get
        End Property

        ''' <summary>
        ''' Reports the version of the SQLite library, not that of a SQL Server or Jet engine.
        ''' </summary>
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Overrides Sub Open()
            Inner.Open()
        End Sub

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        ''' <summary>
        ''' ChangeDatabase always throws in this stub, whereas SqlConnection switches the open
        ''' connection to the named database.
        ''' </summary>
        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException("ChangeDatabase")
        End Sub

        ''' <summary>Unspecified begins deferred, as Jet and SQL Server do: nothing is locked before the first write.</summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return New EngineTransaction(Me, If(isolationLevel = IsolationLevel.Unspecified, Inner.BeginTransaction(True), Inner.BeginTransaction(isolationLevel)))
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Dim cmd As New EngineCommand()
            cmd.Connection = Me
            Return cmd
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class EngineTransaction
        Inherits DbTransaction

        Private ReadOnly wo_Connection As EngineConnection
        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(ByVal connection As EngineConnection, ByVal inner As SqliteTransaction)
            wo_Connection = connection
            Me.Inner = inner
        End Sub

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return wo_Connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return Inner.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            Inner.Commit()
        End Sub

        Public Overrides Sub Rollback()
            Inner.Rollback()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Fill runs the select command's reader, which already carries the column types.</summary>
    Public NotInheritable Class EngineDataAdapter
        Inherits DbDataAdapter
    End Class

End Namespace

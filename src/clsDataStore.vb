''' <summary>
''' The program's access to its database. Access runs one statement at a time, each on a connection
''' of its own; Access.Transaction runs several statements in one transaction. Which database is
''' opened comes from the settings file (see modConnection), and so does the ADO.NET provider:
''' [App] Provider names its factory type, whose Shared Instance field is used. Errors are thrown to
''' the caller.
''' </summary>
Public Class clsDataStore

    Public Class Access

        ''' <summary>
        ''' In every statement method, values, when given, fill the parameters @p0, @p1... of the
        ''' statement in their order.
        ''' </summary>
        Public Shared Function FillStatement(ByVal SQL As String, ByVal ParamArray Values() As Object) As DataTable
            Return wf_Run(Function(lo_Db) lo_Db.wf_Fill(SQL, New DataTable, Values))
        End Function

        ''' <summary>
        ''' Adds the rows to the table, into its columns of the same name where it has them.
        ''' </summary>
        Public Shared Function FillStatement(ByVal SQL As String, ByVal Table As DataTable) As DataTable
            Return wf_Run(Function(lo_Db) lo_Db.wf_Fill(SQL, Table))
        End Function

        Public Shared Sub FillStatement_Temp(ByVal SQL As String, ByVal Table As DataTable)
            FillStatement(SQL, Table)
        End Sub

        ''' <summary>
        ''' The first column of the first row: DBNull for a NULL, Nothing when there is no row.
        ''' </summary>
        Public Shared Function GetSingleValue(ByVal SQL As String, ByVal ParamArray Values() As Object) As Object
            Return wf_Run(Function(lo_Db) lo_Db.GetSingleValue(SQL, Values))
        End Function

        Public Shared Sub InsertStatement(ByVal SQL As String, ByVal ParamArray Values() As Object)
            wf_Run(Function(lo_Db) lo_Db.wf_Execute(SQL, Values))
        End Sub

        Public Shared Sub UpdateStatement(ByVal SQL As String, ByVal ParamArray Values() As Object)
            wf_Run(Function(lo_Db) lo_Db.wf_Execute(SQL, Values))
        End Sub

        Public Shared Sub DeleteStatement(ByVal SQL As String, ByVal ParamArray Values() As Object)
            wf_Run(Function(lo_Db) lo_Db.wf_Execute(SQL, Values))
        End Sub

        ''' <summary>
        ''' Each statement counts the rows that refer to the row to be deleted. False when any count
        ''' is above 0. The values, when given, fill the parameters of every statement.
        ''' </summary>
        Public Shared Function CanDeleteStatements(ByVal Statements As Collection, ByVal ParamArray Values() As Object) As Boolean
            Return wf_Run(Function(lo_Db)
                              For Each ls_SQL As String In Statements
                                  If CLng(lo_Db.GetSingleValue(ls_SQL, Values)) > 0 Then Return False
                              Next
                              Return True
                          End Function)
        End Function

        Private Shared Function wf_Run(Of T)(ByVal Work As Func(Of Transaction, T)) As T
            Dim lo_Db As New Transaction
            lo_Db.wp_Open()
            Try
                Return Work(lo_Db)
            Finally
                lo_Db.wp_Close()
            End Try
        End Function

        ''' <summary>
        ''' Statements run inside the transaction opened by BeginTransaction, on one connection that
        ''' CommitTransaction or RollbackTransaction closes. Without DatabaseType set, the database
        ''' is the one of the settings file; with it set, the one the other properties name.
        ''' </summary>
        Public Class Transaction

            Public Enum dbType
                SQLServer
                Access
            End Enum

            Public Property ServerName As String
            Public Property DatabaseName As String
            Public Property LoginName As String
            Public Property Password As String
            Public Property DatabasePath As String
            Public Property DatabaseType As Nullable(Of dbType)

            Private wo_Factory As System.Data.Common.DbProviderFactory
            Private wo_Connection As System.Data.Common.DbConnection
            Private wo_Transaction As System.Data.Common.DbTransaction

            Public Sub BeginTransaction()
                wp_Open()
                wo_Transaction = wo_Connection.BeginTransaction()
            End Sub

            Public Sub CommitTransaction()
                wo_Transaction.Commit()
                wp_Close()
            End Sub

            ''' <summary>
            ''' Does nothing when no transaction is open (not begun, or already committed).
            ''' </summary>
            Public Sub RollbackTransaction()
                If wo_Transaction IsNot Nothing Then wo_Transaction.Rollback()
                wp_Close()
            End Sub

            Public Function FillStatement(ByVal SQL As String, ByVal ParamArray Values() As Object) As DataTable
                Return wf_Fill(SQL, New DataTable, Values)
            End Function

            Public Function GetSingleValue(ByVal SQL As String, ByVal ParamArray Values() As Object) As Object
                Using lo_Command As System.Data.Common.DbCommand = wf_Command(SQL, Values)
                    Return lo_Command.ExecuteScalar()
                End Using
            End Function

            ''' <summary>
            ''' Returns the identity value the insert gave the new row.
            ''' </summary>
            Public Function InsertStatement(ByVal SQL As String, ByVal ParamArray Values() As Object) As Long
                wf_Execute(SQL, Values)
                Return CLng(GetSingleValue("SELECT @@IDENTITY"))
            End Function

            Public Sub UpdateStatement(ByVal SQL As String, ByVal ParamArray Values() As Object)
                wf_Execute(SQL, Values)
            End Sub

            Public Sub DeleteStatement(ByVal SQL As String, ByVal ParamArray Values() As Object)
                wf_Execute(SQL, Values)
            End Sub

            Friend Function wf_Execute(ByVal SQL As String, Optional ByVal Values() As Object = Nothing) As Integer
                Using lo_Command As System.Data.Common.DbCommand = wf_Command(SQL, Values)
                    Return lo_Command.ExecuteNonQuery()
                End Using
            End Function

            Friend Function wf_Fill(ByVal SQL As String, ByVal Table As DataTable, Optional ByVal Values() As Object = Nothing) As DataTable
                Using lo_Adapter As System.Data.Common.DbDataAdapter = wo_Factory.CreateDataAdapter()
                    lo_Adapter.SelectCommand = wf_Command(SQL, Values)
                    lo_Adapter.Fill(Table)
                    lo_Adapter.SelectCommand.Dispose()
                End Using
                Return Table
            End Function

            Private Function wf_Command(ByVal SQL As String, Optional ByVal Values() As Object = Nothing) As System.Data.Common.DbCommand
                Dim lo_Command As System.Data.Common.DbCommand = wo_Connection.CreateCommand()
                lo_Command.Transaction = wo_Transaction
                lo_Command.CommandText = SQL
                If Values IsNot Nothing Then
                    For li_Index As Integer = 0 To Values.Length - 1
                        Dim lo_Parameter As System.Data.Common.DbParameter = lo_Command.CreateParameter()
                        lo_Parameter.ParameterName = "@p" & li_Index
                        lo_Parameter.Value = Values(li_Index)
                        lo_Command.Parameters.Add(lo_Parameter)
                    Next
                End If
                Return lo_Command
            End Function

            Friend Sub wp_Open()
                wo_Factory = CType(Type.GetType(INIReadWrite.INIRead(sl_INIPath, "App", "Provider"), True).GetField("Instance").GetValue(Nothing), System.Data.Common.DbProviderFactory)
                wo_Connection = wo_Factory.CreateConnection()
                wo_Connection.ConnectionString = wf_ConnectionString()
                wo_Connection.Open()
            End Sub

            Friend Sub wp_Close()
                If wo_Transaction IsNot Nothing Then wo_Transaction.Dispose()
                If wo_Connection IsNot Nothing Then wo_Connection.Dispose()
                wo_Transaction = Nothing
                wo_Connection = Nothing
            End Sub

            ''' <summary>
            ''' The settings' SQL Server database when a database name is set there, else the
            ''' settings' Access file.
            ''' </summary>
            Private Function wf_ConnectionString() As String
                If DatabaseType.HasValue Then
                    If DatabaseType = dbType.Access Then Return wf_AccessForm(DatabasePath)
                    Return wf_SQLServerForm(ServerName, DatabaseName, LoginName, Password)
                End If
                If wf_ReadINI_SQLDBName() = "<<Not Defined>>" Then Return wf_AccessForm(wf_ReadINI_DBPath())
                Return wf_SQLServerForm(wf_ReadINI_SQLServer(), wf_ReadINI_SQLDBName(), wf_ReadINI_SQLUserID(), wf_ReadINI_SQLPassword())
            End Function

            ''' <summary>
            ''' The file path is handed on with the platform's folder separator.
            ''' </summary>
            Private Shared Function wf_AccessForm(ByVal DBPath As String) As String
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DBPath.Replace("\"c, IO.Path.DirectorySeparatorChar)
            End Function

            Private Shared Function wf_SQLServerForm(ByVal Server As String, ByVal DBName As String, ByVal UserID As String, ByVal UserPassword As String) As String
                Return "Server=" & Server & ";Database=" & DBName & ";User ID=" & UserID & ";Password=" & UserPassword
            End Function

        End Class

    End Class

End Class

''' <summary>
''' The name the Access to SQL Server migration uses: ClsDataStore2.Transaction is
''' clsDataStore.Access.Transaction.
''' </summary>
Public Class ClsDataStore2
    Inherits clsDataStore.Access
End Class

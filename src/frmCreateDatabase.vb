''' <summary>
''' Creates a SQL Server database from the schema shipped beside the program (TimeTracker.sql) and
''' points the settings file at it.
''' </summary>
Public Class frmCreateDatabase

    Public Sub New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub frmCreateDatabase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtServer.Text = wf_ReadINI_SQLServer()
            ' The placeholder for an unset name is not copied into the box.
            If wf_ReadINI_SQLDBName() <> "<<Not Defined>>" Then txtDBName.Text = wf_ReadINI_SQLDBName()
            txtUserID.Text = wf_ReadINI_SQLUserID()
            txtPassword.Text = wf_ReadINI_SQLPassword()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds an unopened connection for the entered server and login; only the database name
    ''' differs between calls.
    ''' </summary>
    Private Function wf_Database(ByVal DatabaseName As String) As clsDataStore.Access.Transaction
        Dim lo_Database As New clsDataStore.Access.Transaction
        lo_Database.DatabaseType = clsDataStore.Access.Transaction.dbType.SQLServer
        lo_Database.ServerName = txtServer.Text
        lo_Database.DatabaseName = DatabaseName
        lo_Database.LoginName = txtUserID.Text
        lo_Database.Password = txtPassword.Text
        Return lo_Database
    End Function

    Private Sub wp_CreateDatabase()
        ' Both connections are built before the input is checked, but nothing is opened until the
        ' check passes.
        Dim lo_Master As clsDataStore.Access.Transaction = wf_Database("master")
        Dim lo_Database As clsDataStore.Access.Transaction = wf_Database(txtDBName.Text)
        Try
            If txtServer.Text.Trim() = "" Or txtDBName.Text.Trim() = "" Then
                MsgBox("Please enter the server and the database name.", MsgBoxStyle.Exclamation, "TimeTracker")
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            ' SQL Server runs CREATE DATABASE only outside a transaction.
            lo_Master.wp_Open()
            Try
                ' The name is bracketed with any ] doubled, so it stays one identifier; for
                ' example, a]b becomes [a]]b].
                lo_Master.wf_Execute("CREATE DATABASE [" & txtDBName.Text.Replace("]", "]]") & "]")
            Finally
                ' Closed in Finally, so the master connection is released even when the creation
                ' fails.
                lo_Master.wp_Close()
            End Try
            lo_Database.BeginTransaction()
            ' The whole schema script runs as one statement in one transaction, read from the
            ' program folder.
            lo_Database.UpdateStatement(IO.File.ReadAllText(IO.Path.Combine(sl_ApplicationPath, "TimeTracker.sql")))
            lo_Database.CommitTransaction()
            ' The settings file is written only after the schema commits, and the password is
            ' stored encrypted.
            INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "Server", txtServer.Text)
            INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "DatabaseName", txtDBName.Text)
            INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "UserID", txtUserID.Text)
            INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "Password", ClsEncryptDecrypt.Encrypt(txtPassword.Text))
            MsgBox("Database " & txtDBName.Text & " created." & vbCrLf & "You need to restart your application before new settings will take effect.", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            lo_Database.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        wp_CreateDatabase()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class

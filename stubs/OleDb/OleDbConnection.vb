' Stand-in for System.Data.OleDb.OleDbConnection: the Access (Jet/ACE) engine cannot be had under Mono,
' so the database is a SQLite file, opened through Mono.Data.Sqlite. The connection string's Data Source
' names the file; Provider and the other parts are ignored.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String
        Friend Database As SqliteConnection

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Sub Open()
            If String.IsNullOrEmpty(ConnectionString) Then Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            Dim parts As New Common.DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim file As Object = Nothing
            parts.TryGetValue("Data Source", file)
            Database = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = CStr(file)}.ConnectionString)
            Database.Open()
        End Sub

        Public Sub Close()
            If Database IsNot Nothing Then Database.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

    End Class

End Namespace

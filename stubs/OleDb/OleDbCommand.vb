' Stand-in for System.Data.OleDb.OleDbCommand: runs its SQL on the SQLite database of its connection
' (Mono.Data.Sqlite) with the Access engine's parameter rules. "?" and "@name" outside quoted text and
' [brackets] are placeholders, bound by position to the values added, whatever their names; an @name
' used again is the same placeholder. Too few values, or a value that is Nothing, is the engine's error.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Dim command = Bind("ExecuteReader")
            Try
                Return New OleDbDataReader(command.ExecuteReader())
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message)
            End Try
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using command = Bind("ExecuteNonQuery")
                Try
                    Return command.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message)
                End Try
            End Using
        End Function

        ' Rewrites the placeholders as @p0, @p1, ... and binds the values to them in order.
        Private Function Bind(method As String) As SqliteCommand
            If String.IsNullOrEmpty(CommandText) Then Throw New InvalidOperationException(method & ": CommandText property has not been initialized")
            Dim names As New List(Of String)
            Dim sql As New Text.StringBuilder
            Dim i = 0
            While i < CommandText.Length
                Dim ch = CommandText(i)
                Dim closer As String = Nothing
                If ch = "'"c OrElse ch = """"c Then closer = ch
                If ch = "["c Then closer = "]"
                If String.CompareOrdinal(CommandText, i, "--", 0, 2) = 0 Then closer = vbLf
                Dim name As String = Nothing
                If ch = "?"c Then name = "?_" & (names.Count + 1)
                If ch = "@"c Then
                    Dim j = i + 1
                    While j < CommandText.Length AndAlso (Char.IsLetterOrDigit(CommandText(j)) OrElse CommandText(j) = "_"c)
                        j += 1
                    End While
                    If j > i + 1 Then name = CommandText.Substring(i, j - i)
                End If
                If closer IsNot Nothing Then
                    Dim j = CommandText.IndexOf(closer, i + 1, StringComparison.Ordinal)
                    If j < 0 Then j = CommandText.Length - 1
                    sql.Append(CommandText, i, j - i + 1)
                    i = j + 1
                ElseIf name IsNot Nothing Then
                    Dim index = names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                    If index < 0 Then
                        index = names.Count
                        names.Add(name)
                    End If
                    sql.Append("@p").Append(index)
                    i += If(ch = "?"c, 1, name.Length)
                Else
                    sql.Append(ch)
                    i += 1
                End If
            End While
            If Parameters.Values.Count < names.Count Then Throw New OleDbException("No value given for one or more required parameters.")
            Dim command As New SqliteCommand(sql.ToString(), Connection.Database)
            For index = 0 To names.Count - 1
                If Parameters.Values(index) Is Nothing Then Throw New OleDbException("Parameter " & names(index) & " has no default value.")
                command.Parameters.AddWithValue("@p" & index, Parameters.Values(index))
            Next
            Return command
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace

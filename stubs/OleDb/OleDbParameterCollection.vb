' Stand-in for System.Data.OleDb.OleDbParameterCollection: the values of a command, bound by position
' whatever their names, as OleDb binds them.
Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbParameterCollection

        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(parameterName As String, value As Object)
            Values.Add(value)
        End Sub

        Public Sub Clear()
            Values.Clear()
        End Sub

    End Class

End Namespace

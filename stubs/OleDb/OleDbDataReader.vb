' Stand-in for System.Data.OleDb.OleDbDataReader: reads the rows of a SQLite query (Mono.Data.Sqlite)
' with OleDb's rules: a column asked for by a name the reader lacks throws IndexOutOfRangeException,
' and a value asked for with no current row throws InvalidOperationException.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly _rows As SqliteDataReader
        Private _onRow As Boolean

        Friend Sub New(rows As SqliteDataReader)
            _rows = rows
        End Sub

        Public Function Read() As Boolean
            _onRow = _rows.Read()
            Return _onRow
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return _rows.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                For i = 0 To _rows.FieldCount - 1
                    If String.Equals(_rows.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then
                        If Not _onRow Then Throw New InvalidOperationException("No data exists for the row/column.")
                        Return _rows.GetValue(i)
                    End If
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        Public Sub Close()
            _rows.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

    End Class

End Namespace

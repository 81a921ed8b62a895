' Stand-in for System.Data.OleDb.OleDbException: the error the OleDb stand-in raises where the Access engine would.
Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbException
        Inherits Runtime.InteropServices.ExternalException

        Friend Sub New(message As String)
            MyBase.New(message)
        End Sub

    End Class

End Namespace

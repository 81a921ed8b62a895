''' <summary>
''' The program's lookup of its hidden texts. Nothing is decoded here: a text comes back as it is given,
''' so what the code hides stays hidden.
''' </summary>
Friend Module TextLookup

    Friend Function GetText(ByVal text As String, ByVal index As Integer) As String
        Return text
    End Function

End Module

''' <summary>
''' The program's lookup of its hidden texts by key (the settings queries and their values). Nothing is decoded
''' here either: the key comes back as it is given.
''' </summary>
Friend Module CT

    Friend Function GS(ByVal key As String) As String
        Return key
    End Function

End Module

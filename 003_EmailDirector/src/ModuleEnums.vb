''' <summary>
''' The program's own enumerations, kept in its databases as numbers.
''' </summary>
Friend Module ModuleEnums

    ''' <summary>
    ''' The protocol of an account's incoming mail server.
    ''' </summary>
    Friend Enum IncomingProtocol
        Pop3
        Imap
    End Enum

    ''' <summary>
    ''' The recipient column whose value a mailing puts beside each address.
    ''' </summary>
    Friend Enum GroupField
        Email
    End Enum

End Module

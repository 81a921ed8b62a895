Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' The stored notes and their character sets.
''' </summary>
Friend Module NoteTextModule

    ''' <summary>
    ''' A stored value as the program shows it in a report: how it is formatted is hidden, so it comes back as stored.
    ''' </summary>
    Friend Function FormatText(ByVal text As String) As String
        Return text
    End Function

    ''' <summary>
    ''' A stored note as the options show it: the save replaces a hidden text in it, so it comes back as stored.
    ''' </summary>
    Friend Function Decode(ByVal text As String) As String
        Return text
    End Function

    ''' <summary>
    ''' The encoding a stored character-set name stands for; the system's default where none is stored.
    ''' </summary>
    Friend Function GetEncoding(ByVal charsetName As String) As Encoding
        If String.IsNullOrWhiteSpace(charsetName) Then Return Encoding.Default
        Return Encoding.GetEncoding(charsetName.Trim())
    End Function

End Module

''' <summary>
''' Texts the program shows from what a server or an error gave back.
''' </summary>
Friend Module HeaderTextModule

    ''' <summary>
    ''' The text on one line: line breaks, tabs and runs of spaces become one space.
    ''' </summary>
    Friend Function CleanText(ByVal text As String) As String
        If text Is Nothing Then Return String.Empty
        Return Regex.Replace(text, "\s+", " ").Trim()
    End Function

End Module

''' <summary>
''' The description of a mail error code: the program's texts for it are hidden.
''' </summary>
Friend Module LogTextModule

    Friend Function GetErrorCodeText(ByVal errorCode As Integer) As String
        Return TextLookup.GetText("", 0)
    End Function

End Module

''' <summary>
''' The footers a mailing appends to each message: their texts are hidden.
''' </summary>
Friend Module TempTextModule

    Friend Function GetPlainFooter() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetHtmlFooter() As String
        Return TextLookup.GetText("", 0)
    End Function

End Module

''' <summary>
''' The lines of the configured mail's footer and the texts of the clock window's labels: their texts are hidden.
''' </summary>
Friend Module FooterTextModule

    Friend Function GetFooterLine1() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetFooterLine2() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetFooterLine3() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetFooterLine4() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetFooterLine5() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetFooterLine6() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetFooterLine7(ByVal value As Boolean) As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetFooterLine8() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetLabelOneText() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetLabelTwoText() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetLabelThreeText() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetLabelFourText() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetInfoOneText() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetInfoTwoText(ByVal value As Boolean) As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetInfoThreeText() As String
        Return TextLookup.GetText("", 0)
    End Function

    Friend Function GetInputText() As String
        Return TextLookup.GetText("", 0)
    End Function

End Module

''' <summary>
''' What the program's mails say of it, and how they read a body file.
''' </summary>
Friend Module ConfigTextModule

    ''' <summary>
    ''' The program's name, as its mails give it in the X-Mailer header.
    ''' </summary>
    Friend Function GetApplicationName() As String
        Return My.Application.Info.ProductName
    End Function

    ''' <summary>
    ''' How an HTML body file is read: with the files it names (pictures, styles) when the stored flag says so.
    ''' </summary>
    Friend Function GetImportOptions(ByVal importRelatedFiles As Boolean) As MailBee.Mime.ImportBodyOptions
        Return If(importRelatedFiles, MailBee.Mime.ImportBodyOptions.ImportRelatedFiles, MailBee.Mime.ImportBodyOptions.None)
    End Function

End Module

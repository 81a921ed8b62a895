Imports System.IO
Imports MailBee.Mime

''' <summary>
''' Writes the attachment chosen in the main window (AttachmentSelector) of the message file it names (txtFilePath)
''' to a file of its own, for the program to open.
''' </summary>
Friend Module TempFileWriter

    Friend Sub WriteFile(ByVal filePath As String, ByVal replaceIfExists As Boolean)
        If File.Exists(filePath) AndAlso Not replaceIfExists Then Return
        Dim window As MainForm = My.Forms.MainForm
        Using message As New MailMessage
            message.LoadMessage(window.txtFilePath.Text)
            For Each attachment As Attachment In message.Attachments
                If attachment.Filename = window.AttachmentSelector.Text Then
                    File.WriteAllBytes(filePath, attachment.GetData())
                    Return
                End If
            Next
        End Using
    End Sub

End Module

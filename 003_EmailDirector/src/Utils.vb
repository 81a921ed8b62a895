Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports MailBee
Imports MailBee.Mime
Imports MailBee.Tnef

Friend Module AttachmentExporter

    Friend Sub SaveAttachments(ByVal attachments As AttachmentCollection, ByVal targetPath As String,
                                        ByVal asTemp As Boolean)
        Try
#Region " Explicit Path Sanitation "
            If Not targetPath.EndsWith(Path.DirectorySeparatorChar) Then
                targetPath &= Path.DirectorySeparatorChar
            End If

            For Each mailbeeAttachment As Attachment In attachments
                If mailbeeAttachment.IsMessageInside Then
                    Dim msg As MailMessage = mailbeeAttachment.GetEncapsulatedMessage
                    If msg Is Nothing Then GoTo SaveToFolder
                    'Save the current Embedded Message:
                    mailbeeAttachment.SaveToFolder(targetPath, False)
                    'Now let's also process all its attachments recursively:
                    SaveAttachments(msg.Attachments, targetPath, asTemp)
                    Continue For
SaveToFolder:
                ElseIf mailbeeAttachment.IsTnef Or
                       (mailbeeAttachment.ContentType.ToLowerInvariant() = "" AndAlso mailbeeAttachment.Filename = "") Or
                       (mailbeeAttachment.ContentType.ToLowerInvariant() = "" AndAlso mailbeeAttachment.Filename = "") Then
                    'Save the TNEF container itself, then everything packed inside it:
                    mailbeeAttachment.SaveToFolder(targetPath, False)
                    Dim tnefAttachments As AttachmentCollection =
                        TnefParser.GetAttachments(mailbeeAttachment.GetData(), CType(3, TnefExtractionOptions))
                    SaveAttachments(tnefAttachments, targetPath, asTemp)
                    Continue For
                End If

                ' Inline attachments are only saved when asTemp is set.
                If mailbeeAttachment.IsInline AndAlso Not asTemp Then Continue For

                mailbeeAttachment.SaveToFolder(targetPath, False)

            Next
#End Region
        Catch ex As MailBeeTnefNotFoundException
            DesktopAlert.Show("Attachment (TND) is broken.", ChrW(&HF0F3).ToString, eSymbolSet.Awesome, Color.Empty,
                              AppState.GetDesktopAlertColor(), eAlertPosition.TopRight, 3, 1L, AddressOf AppState.OnAlertClick)
        Catch ex As MailBeeTnefParsingException
            DesktopAlert.Show("No attachments found inside the TND Files", ChrW(&HF0F3).ToString, eSymbolSet.Awesome,
                              Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.TopRight, 3, 1L,
                              AddressOf AppState.OnAlertClick)
        Catch ex As MailBeeTnefException
            DesktopAlert.Show("No attachments found inside the TND Files. " & ex.Message, ChrW(&HF0F3).ToString,
                              eSymbolSet.Awesome,
                              Color.Empty,
                              AppState.GetDesktopAlertColor(), eAlertPosition.TopRight, 3, 1L, AddressOf AppState.OnAlertClick)
        Catch ex As MailBeeIOException
            DesktopAlert.Show("No attachments found inside the TND Files. " & ex.Message, ChrW(&HF0F3).ToString,
                              eSymbolSet.Awesome,
                              Color.Empty,
                              AppState.GetDesktopAlertColor(), eAlertPosition.TopRight, 3, 1L, AddressOf AppState.OnAlertClick)
        Catch ex As Exception
            DesktopAlert.Show("Attachment exception occured during save to disk." & ex.Message,
                              ChrW(&HF0F3).ToString, eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(),
                              eAlertPosition.TopRight, 3, 1L, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

End Module

Friend Module AppState

#Region " Properties "

    Friend SettingsConnectionString As String
    Friend DataConnectionString As String
    Friend IsReportEnabled As Boolean
    Friend ExportFormat As String
    Friend ExportFolder As String
    Friend ImportFolder As String
    Friend LastUsedFileName As String
    Friend DefaultExtension As String
    Friend UserDisplayName As String
    Friend UserEmailAddress As String
    Friend IsSelectionMode As Boolean
    Friend PageSize As Integer
    Friend SearchText As String
    Friend SortColumn As String
    Friend FilterText As String
    Friend CurrentUserName As String
    Friend TimeFormat As String
    Friend RetryCount As Integer
    Friend TimeoutSeconds As Integer
    Friend SelectedRows As DataGridViewSelectedRowCollection
    Friend ServerName As String
    Friend DatabaseName As String
    Friend UserName As String
    Friend PasswordHint As String
    Friend SelectedCertificate As X509Certificate2
    Friend CertificateText As String = String.Empty
    Friend CertificateCollection As New X509Certificate2Collection
    Friend CertificateStoreName As StoreName
    Friend CertificateStoreLocation As StoreLocation
    Friend Const ExportFileFilterWithTnef As String =
        "All Files (*.*)|*.eml;*.emltpl;*.mht;*.mhtml;*.msg;*.oft;*.dat;*.xml|MIME Email Files" &
        " (*.eml)|*.eml;*.emltpl|MIME MHT Files (*.mht)|*.mht;*.mhtml|MAPI Messages (*.msg)|*.msg|MAPI Templates (" &
        "*.oft)|*.oft|MAPI TNEFDAT (*.dat)|*.dat|XML Files (*.xml)|*.xml"

    Friend Const ExportFileFilter As String =
        "All Files (*.*)|*.eml;*.emltpl;*.mht;*.mhtml;*.msg;*.oft;*.xml|MIME Email Files" &
        " (*.eml)|*.eml;*.emltpl|MIME MHT Files (*.mht)|*.mht;*.mhtml|MAPI Messages (" &
        "*.msg)|*.msg|MAPI Templates (*.oft)|*.oft|XML Files (*.xml)|*.xml"

    Friend Const MimeFileFilter As String =
        "MIME Email Files (*.eml)|*.eml|Mac Template (*.emltpl)|*.emltpl|MAPI Messages (*.msg)|*.msg|MAPI Template (*.oft)|*.oft|MHTML Files" &
        " (*.mht)|*.mht;*.mhtml|XML" &
        " Files (*.xml)|*.xml"

    Friend Const CertificateFileFilter As String =
        "All Files (*.*)|*.cer;*.crt;*.der;*.pem;*.spc;*.p7b;*.sst;*.pfx;*.p12;*.com;*.exe;*.dll;*.ocx;*.sys;*.drv;*.cpl;*.scr;*.olb;*.cab;" &
        "*.cat;*.msi;*.msp;*.msu;*.msix;*.appx|DER Certificate (*.cer;*.crt)|*.cer;*.crt;*.der;*.pem|PKCS #7 Certificate" &
        " (*.spc;*.p7b)|*.spc;*.p7b|Serialized Certificate Store (*.sst)|*.sst|Personal Information Exchange (*.pfx;*.p12)|*.pfx;*.p12"

    Friend Const TextCsvFileFilter As String = "All Files (*.*)|*.txt;*.csv|Text Files (*.txt)|*.txt|CSV Files (*.csv)|*.csv"
    Friend Const CsvTextFileFilter As String = "CSV Files (*.csv)|*.csv|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

    Friend Const HtmlFileFilter As String =
        "HTML Files (*.html;*.htm)|*.html;*.htm|All Files (*.*)|*.*"

    Friend Const TextFileFilter As String = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

    Friend Const XmlFileFilter As String = "XML Files (*.xml)|*.xml|All Files (*.*)|*.*"

    Friend Const AllFilesFilter As String = "All Files (*.*)|*.*"

    Friend LogFolder As String
    Friend BackupFolder As String
    Friend TemplateFolder As String
    Friend IsDirty As Boolean
    Friend AppDataFolder As String = Path.Combine(My.Application.Info.DirectoryPath, "")
    Friend CurrentFolder As String
    Friend MessageBuilder As StringBuilder
#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Check if the given Dir is Accessiable (Read/Write)
    ''' If yes, return true, otherwise return false;
    ''' </summary>
    ''' <param name="Dir"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function CanWriteToFolder(Dir As String) As Boolean
        Try

            If String.IsNullOrWhiteSpace(Dir) Then Return False

            Using File = System.IO.File.Create(Path.Combine(Dir, Path.GetRandomFileName()), 1, FileOptions.DeleteOnClose)
                Return True
            End Using

        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The glow colour of the program's toasts.
    ''' </summary>
    Friend Function GetToastGlowColor() As eToastGlowColor
        Return eToastGlowColor.Blue
    End Function

    ''' <summary>
    ''' The colour of the program's desktop alerts.
    ''' </summary>
    Friend Function GetDesktopAlertColor() As eDesktopAlertColor
        Return eDesktopAlertColor.Default
    End Function

    ''' <summary>
    ''' Runs when a desktop alert is clicked: the alerts only tell, so a click does no more than close it.
    ''' </summary>
    Friend Sub OnAlertClick(ByVal alertId As Long)
    End Sub

    ''' <summary>
    ''' Check whether the given file is in use, so that it cannot be written now.
    ''' A file that is not there is not in use; lockError gives back the error that tells it is.
    ''' </summary>
    Friend Function IsFileLocked(ByVal filePath As String, ByRef lockError As Exception) As Boolean
        If Not System.IO.File.Exists(filePath) Then Return False
        Try
            Using stream As New FileStream(filePath, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                Return False
            End Using
        Catch ex As IOException
            lockError = ex
            Return True
        End Try
    End Function

    ''' <summary>
    ''' A check box's state as the databases keep a Yes/No value (True = -1, False = 0).
    ''' </summary>
    Friend Function ToDbFlag(ByVal value As Boolean) As Integer
        Return If(value, -1, 0)
    End Function

    ''' <summary>
    ''' The time a run took, as hours:minutes:seconds.milliseconds.
    ''' </summary>
    Friend Function FormatElapsed(ByVal watch As Stopwatch) As String
        Return watch.Elapsed.ToString("hh\:mm\:ss\.fff")
    End Function

    ''' <summary>
    ''' Delete the given file when it is there.
    ''' </summary>
    Friend Sub DeleteFile(ByVal filePath As String)
        If System.IO.File.Exists(filePath) Then System.IO.File.Delete(filePath)
    End Sub

    ''' <summary>
    ''' The path a server certificate is saved to: the folder, the server's safe name and the extension.
    ''' </summary>
    Friend Function BuildCertificatePath(ByVal folder As String, ByVal safeName As String, ByVal extension As String) As String
        Return Path.Combine(folder, safeName & extension)
    End Function

    ''' <summary>
    ''' The connection string of a database in the data folder; a database that is not there yet is made from its template.
    ''' </summary>
    Friend Function OpenDatabase(ByVal fileName As String, ByVal template As Byte()) As String
        Dim databasePath As String = Path.Combine(AppDataFolder, fileName)
        Dim connectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & databasePath
        If Not System.IO.File.Exists(databasePath) Then
            Using cn As New Data.OleDb.OleDbConnection(connectionString)
                cn.Open()
                Using cmd As New Data.OleDb.OleDbCommand(Encoding.UTF8.GetString(template), cn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End If
        Return connectionString
    End Function

#End Region
End Module

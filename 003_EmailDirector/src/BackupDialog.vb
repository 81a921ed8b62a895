' Backs up and restores the application's data folder through one dialog. Its mode is set at load
' from _backupPath and then carried in btnOK's caption. In backup mode btnOK_Click gzips entries
' into Scheduler.bk in the chosen folder through WriteToStream. In restore mode it checks the
' chosen file with IsValidBackup, then calls ReadFromStream until one call returns False. The
' writer and reader share a record layout of an Int32 name length, the name as two-byte chars, an
' Int32 data length, then the data, and both show their own errors in a message box instead of
' throwing.
Imports System.IO
Imports System.IO.Compression
Imports System.Text
Imports DevComponents.DotNetBar

Partial Public Class BackupDialog
    Inherits Office2007Form

    ''' <summary>
    ''' Read only in Load: Nothing selects backup mode, while any other value, even an empty string,
    ''' selects restore mode and prefills the destination, so it must be set before the form loads.
    ''' </summary>
    Friend _backupPath As String

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf BackupDialog_Load
        AddHandler btnBrowse.Click, AddressOf btnBrowse_Click
    End Sub

    ''' <summary>
    ''' The mode btnOK_Click reads from btnOK: a backup, or a restore from the folder the main window hands over in _backupPath.
    ''' </summary>
    Private Sub BackupDialog_Load(sender As Object, e As EventArgs)
        ' Both captions double as the mode keys that btnOK_Click matches in its Select Case, so
        ' changing either text here needs the same change there.
        btnOK.Text = If(_backupPath Is Nothing, "Scheduler.bk", "")
        crumbDestination.SelectedPath = _backupPath
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs)
        Using fbd As New FolderBrowserDialog
            fbd.SelectedPath = crumbDestination.SelectedPath
            ' On Cancel the crumb bar keeps its earlier path.
            If fbd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then crumbDestination.SelectedPath = fbd.SelectedPath
        End Using
    End Sub

    ''' <summary>
    ''' A backup is a gzip file that begins with a named entry, as WriteToStream writes it.
    ''' </summary>
    Private Function IsValidBackup(backupFile As String) As Boolean
        Try
            Using sourceinfostream = New FileStream(backupFile, FileMode.Open, FileAccess.Read, FileShare.Read)
                Using source = New GZipStream(sourceinfostream, CompressionMode.Decompress)
                    Dim bytes = New BinaryReader(source).ReadBytes(Len(0))
                    ' A missing file, a file that is not gzip, or one with under 4 bytes after
                    ' decompression throws or falls short, and either way gives False rather than
                    ' an error.
                    Return bytes.Length = Len(0) AndAlso BitConverter.ToInt32(bytes, 0) > 0
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            ' A blank path or an empty crumb bar both stop here with a toast; an exception while
            ' checking is swallowed and the click goes on to the operation.
            If Not String.IsNullOrWhiteSpace(crumbDestination.SelectedPath) Then
                If crumbDestination.IsEmpty Then
                    ToastNotification.Show(crumbDestination, "Select Destination", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    crumbDestination.Focus() : Exit Sub
                End If
            Else
                ToastNotification.Show(crumbDestination, "Select Destination", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                crumbDestination.Focus() : Exit Sub
            End If

        Catch
        End Try

        Dim dataFolder As String = String.Empty

        Try
            ' The suffix is appended with no separator, so the folder sits beside ApplicationData
            ' rather than inside it.
            dataFolder = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + ".data"
        Catch
        End Try

        Try
            ' A caption matching neither case makes the click do nothing.
            Select Case btnOK.Text
                Case "Scheduler.bk"
                    If crumbDestination.IsFolderSelected Then
                        Dim backupFile As String = Path.Combine(crumbDestination.SelectedPath, "Scheduler.bk")
                        ' An existing backup is never overwritten; the user has to pick another
                        ' folder.
                        If File.Exists(backupFile) Then
                            MessageBoxEx.Show(Me, "", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ElseIf AppState.CanWriteToFolder(crumbDestination.SelectedPath) Then
                            Using destinfostream = New FileStream(backupFile, FileMode.Create, FileAccess.Write, FileShare.None)
                                Using dest = New GZipStream(destinfostream, CompressionMode.Compress)
                                    WriteToStream(dataFolder, "Scheduler-Report.Log", dest)
                                    WriteToStream(dataFolder, "\", dest)
                                End Using
                            End Using
                            MessageBoxEx.Show(Me, "BackUp Successful! ", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Try
                                Close()
                            Catch
                            End Try
                        Else
                            MessageBoxEx.Show(Me, "", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    Else
                        ToastNotification.Show(pnlDestination, "Select Destination", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                        crumbDestination.Focus()
                    End If

                Case ""
                    ' Combining with an empty string returns the selected path unchanged, so the
                    ' restore file is the selected path itself.
                    Dim restoreFile As String = Path.Combine(crumbDestination.SelectedPath, "")
                    If Not File.Exists(restoreFile) Then
                        MessageBoxEx.Show(Me, "No Schedule Found!", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ElseIf IsValidBackup(restoreFile) Then
                        Using sourceinfostream = New FileStream(restoreFile, FileMode.Open, FileAccess.Read, FileShare.None)
                            ' leaveOpen is True, so disposing the GZipStream leaves the FileStream
                            ' to be closed by the outer Using.
                            Using source = New GZipStream(sourceinfostream, CompressionMode.Decompress, True)
                                ' The loop ends at the clean end of the stream or at the first
                                ' failed entry, and entries already written stay on disk.
                                Do While ReadFromStream(dataFolder, source)
                                Loop
                            End Using
                        End Using
                        MessageBoxEx.Show(Me, "", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' End stops the whole application at once, without the normal form
                        ' closing, after the data folder has been rewritten.
                        Try
                            End
                        Catch
                        End Try
                    Else
                        MessageBoxEx.Show(Me, "", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
            End Select

        Catch ex As Exception
            ' Failures the helpers do not catch, such as being unable to create or open the file
            ' here, end up in this single message box.
            MessageBoxEx.Show(Me, ex.Message, My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub WriteToStream(parent As String, fileName As String, ByVal stream As GZipStream)
        Dim bytes As Byte()
        Try
            ' Read before the name is written, so a file that cannot be read leaves no entry behind.
            bytes = File.ReadAllBytes(Path.Combine(parent, fileName))
            Dim tokens = fileName.ToCharArray
            ' Len(0) is the size of an Integer, 4 bytes, and Len(Char.MinValue) is 2, so an entry
            ' named a.log gets 4 + 5 * 2 + 4 = 18 header bytes before its data.
            stream.Write(BitConverter.GetBytes(tokens.Length), 0, Len(0))
            For Each token In tokens
                stream.Write(BitConverter.GetBytes(token), 0, Len(Char.MinValue))
            Next
            stream.Write(BitConverter.GetBytes(bytes.Length), 0, Len(0))
            stream.Write(bytes, 0, bytes.Length)
        Catch ex As Exception
            MessageBoxEx.Show(Me, ex.Message, My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Function ReadFromStream(root As String, ByVal stream As GZipStream) As Boolean
        Dim result As Boolean = False
        Dim size As Integer
        Dim length As Integer
        Dim bytes As Byte()
        Dim read As Integer
        Dim filename As String
        Dim dirPath As String
        Dim token As StringBuilder
        ' A read of the decompressing stream may return fewer bytes than asked: ReadBytes reads on to the count.
        Dim reader As New BinaryReader(stream)
        ' The reader is never disposed, because disposing a BinaryReader closes the GZipStream
        ' under it, and later calls still read from that stream.
        Try
            bytes = reader.ReadBytes(Len(0))
            read = bytes.Length
            ' A stream that ends cleanly between entries yields fewer than 4 bytes here, which is
            ' how the loop in btnOK_Click learns it is done.
            If read >= Len(0) Then
                size = BitConverter.ToInt32(bytes, 0)
                token = New StringBuilder()

                For index = 0 To size - 1
                    ' A truncated name leaves fewer than 2 bytes, ToChar throws, and the catch
                    ' below turns that into False.
                    bytes = reader.ReadBytes(Len(Char.MinValue))
                    token.Append(BitConverter.ToChar(bytes, 0))
                Next

                bytes = reader.ReadBytes(Len(0))

                length = BitConverter.ToInt32(bytes, 0)
                bytes = reader.ReadBytes(length)
                If bytes.Length < length Then Throw New EndOfStreamException("The backup ends inside the entry " & token.ToString)

                ' The trailing separator makes the prefix test exact: with root C:\d, an entry
                ' resolving to C:\d2\x does not start with C:\d\ and is rejected, as are ..\x and
                ' rooted names, which Path.Combine returns unchanged.
                Dim rootPath As String = Path.GetFullPath(root).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) + Path.DirectorySeparatorChar
                filename = Path.GetFullPath(Path.Combine(rootPath, token.ToString))
                If Not filename.StartsWith(rootPath, StringComparison.OrdinalIgnoreCase) Then
                    Throw New InvalidDataException("The backup contains an entry outside the data folder: " & token.ToString)
                End If
                dirPath = Path.GetDirectoryName(filename)

                If Not Directory.Exists(dirPath) Then
                    Directory.CreateDirectory(dirPath)
                End If

                ' FileMode.Create replaces any existing file of the same name.
                Using dest = New FileStream(filename, FileMode.Create, FileAccess.Write, FileShare.None)
                    dest.Write(bytes, 0, length)
                End Using
                result = True
            Else
                result = False
            End If

        Catch ex As Exception
            ' After an error the result stays False, which stops the restore loop.
            MessageBoxEx.Show(Me, ex.Message, My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Return result
    End Function

End Class

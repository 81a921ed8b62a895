' Runs the application's main window. Two Load handlers fill shared AppState values and the
' attachment list, and the Shown handler then sets window and message-box defaults and may show a
' confirmation dialog. LoadAttachments reads AppState.DataConnectionString, so it depends on
' OpenDatabases having already set it. The menu handlers each open one window modally. The
' attachment handlers act on the message file path in txtFilePath and on the name picked in
' AttachmentSelector.
Imports System.IO
Imports DevComponents.DotNetBar

Partial Public Class MainForm
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Fills the shared AppState values that later handlers read. OpenDatabase gets a file name and
    ''' a resource for each database and returns the connection string kept on AppState.
    ''' </summary>
    Private Sub OpenDatabases(sender As Object, e As System.EventArgs) Handles MyBase.Load
        AppState.SettingsConnectionString = AppState.OpenDatabase("Settings.mdb", My.Resources.MdbDatabase)
        AppState.DataConnectionString = AppState.OpenDatabase("Data.accdb", My.Resources.AccessDatabase)
        AppState.CurrentUserName = Environment.UserName
        ' Log files go in a Logs subfolder of AppState.AppDataFolder.
        AppState.LogFolder = Path.Combine(AppState.AppDataFolder, "Logs")
    End Sub

    ''' <summary>The configured-mail window the main window has open; ConfiguredMailForm reads its alert from it.</summary>
    Friend CurrentView As ConfiguredMailForm

    ''' <summary>
    ''' Each setup step has its own Try with an empty Catch, so a failure in one step neither skips
    ''' the later steps nor stops the window from showing.
    ''' </summary>
    Private Sub ConfigureAndShowDialog(sender As Object, e As System.EventArgs) Handles Me.Shown
        Try
            WindowsTweaks.ApplyWindowsTweaks(Me)
        Catch
        End Try

        Try
            ' These MessageBoxEx settings are static, so they hold for every MessageBoxEx shown
            ' after this handler runs.
            MessageBoxEx.EnableGlass = False
            MessageBoxEx.ButtonsDividerVisible = True
            MessageBoxEx.OwnerStartPosition = FormStartPosition.CenterParent
            MessageBoxEx.DefaultStartPosition = FormStartPosition.CenterParent
        Catch

        End Try

        Try
            ' The dialog appears only when ProxyConfigurator reports that configuration is
            ' required. It is centred on the screen rather than on this window.
            If ProxyConfigurator.IsConfigurationRequired() Then
                Using aboutBox As New ConfirmationDialog
                    aboutBox.StartPosition = FormStartPosition.CenterScreen
                    aboutBox.ShowDialog(Me)
                End Using
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Runs three checks in order, and the first that fails shows a short toast on the control at
    ''' fault and exits. For example, with a path filled in and a list that has items but no
    ''' selection, only the third check fails and the toast appears over AttachmentSelector.
    ''' </summary>
    Private Sub OpenAttachment(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If String.IsNullOrWhiteSpace(txtFilePath.Text) Then
                DevComponents.DotNetBar.ToastNotification.Show(Me.txtFilePath, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), DevComponents.DotNetBar.eToastPosition.MiddleCenter)
                Exit Sub
            ElseIf AttachmentSelector.Items.Count = 0 Then
                DevComponents.DotNetBar.ToastNotification.Show(Me.AttachmentSelector, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), DevComponents.DotNetBar.eToastPosition.MiddleCenter)
                Exit Sub
            ElseIf AttachmentSelector.SelectedIndex = -1 Then
                DevComponents.DotNetBar.ToastNotification.Show(Me.AttachmentSelector, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), DevComponents.DotNetBar.eToastPosition.MiddleCenter)
                Exit Sub
            End If

        Catch
        End Try

        ' Declared outside the Try so that the whole open sequence shares one path variable.
        Dim tempPath As String = String.Empty
        Try
            tempPath = Path.Combine(Path.GetTempPath(), "")
            TempFileWriter.WriteFile(tempPath, True)

            ' Nothing is launched unless the file exists after the write.
            If File.Exists(tempPath) Then
                Dim viewerPath As String = Path.Combine(My.Application.Info.DirectoryPath, "")
                ' If the viewer exists, it is started with the temp path as its argument, with no
                ' shell and no window. Otherwise the path goes to Process.Start directly, which
                ' opens it through the shell's file association. Disposing proc frees only the
                ' Process object, not the program it started.
                If File.Exists(viewerPath) Then
                    Using proc As New Process
                        proc.StartInfo.FileName = viewerPath
                        proc.StartInfo.Arguments = "" & tempPath & ""
                        proc.StartInfo.CreateNoWindow = True
                        proc.StartInfo.UseShellExecute = False
                        proc.Start()
                    End Using
                Else
                    Process.Start(tempPath)
                End If
            End If
        Catch ex As Exception
            ' Any failure in writing or launching is shown as a desktop alert in the bottom-left
            ' corner instead of being thrown.
            DevComponents.DotNetBar.Controls.DesktopAlert.Show("" & ex.Message, ChrW(&HF0F3).ToString(), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), DevComponents.DotNetBar.Controls.eAlertPosition.BottomLeft, 3, 1L, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

    ''' <summary>Saves every attachment of the message file named in txtFilePath, and the files packed in them, to the folder chosen.</summary>
    Private Sub SaveMessageAttachments(sender As Object, e As System.EventArgs) Handles btnSaveAttachments.Click
        Try
            ' The folder dialog starts in the message file's own folder. Leaving by Exit Sub still
            ' disposes the dialog.
            Using fbd As New FolderBrowserDialog With {.SelectedPath = Path.GetDirectoryName(txtFilePath.Text)}
                If fbd.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
                Using message As New MailBee.Mime.MailMessage
                    ' A message file that fails to load, like any other error here, ends up in the
                    ' Catch below as a desktop alert.
                    message.LoadMessage(txtFilePath.Text)
                    AttachmentExporter.SaveAttachments(message.Attachments, fbd.SelectedPath, False)
                End Using
            End Using
        Catch ex As Exception
            DevComponents.DotNetBar.Controls.DesktopAlert.Show(ex.Message, ChrW(&HF0F3).ToString(), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), DevComponents.DotNetBar.Controls.eAlertPosition.BottomLeft, 3, 1L, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one item per AttachmentName row, in the order the reader returns them. Existing items
    ''' are not cleared and duplicate names are kept.
    ''' </summary>
    Private Sub LoadAttachments(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Using connection As New Data.OleDb.OleDbConnection(AppState.DataConnectionString)
                connection.Open()
                Using command As New Data.OleDb.OleDbCommand("SELECT AttachmentName FROM tblAttachments", connection)
                    Using reader = command.ExecuteReader()
                        While reader.Read()
                            AttachmentSelector.Items.Add(reader("AttachmentName").ToString())
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' If this fails partway, the list keeps the rows read before the error.
            MessageBoxEx.Show(Me, ex.Message, "Attachments", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>Each menu item opens its window, modal.</summary>
    Private Sub OpenWindow(sender As Object, e As System.EventArgs) Handles mnuConfirmationDialog.Click, mnuComboItemsForm.Click, mnuComboItemsForm2.Click, mnuComboItemsForm3.Click, _
            mnuOptionsForm.Click, mnuOptionsForm2.Click, mnuBulkMailForm.Click, mnuMailServerTestForm.Click, _
            mnuBackupDialog.Click, mnuRestore.Click, mnuClockTabsForm.Click, mnuTreeSettingsForm.Click, mnuRecordsForm.Click, _
            mnuImportForm.Click, mnuImportProgressForm.Click
        Dim window As Form = Nothing
        ' Select Case True runs the first Case whose test is true, and each test matches one menu
        ' item, so exactly one window is created per click.
        Select Case True
            Case sender Is mnuConfirmationDialog : window = New ConfirmationDialog
            Case sender Is mnuComboItemsForm : window = New ComboItemsForm
            Case sender Is mnuComboItemsForm2 : window = New ComboItemsForm2
            Case sender Is mnuComboItemsForm3 : window = New ComboItemsForm3
            Case sender Is mnuOptionsForm : window = New OptionsForm
            Case sender Is mnuOptionsForm2 : window = New OptionsForm2
            Case sender Is mnuBulkMailForm : window = New BulkMailForm
            Case sender Is mnuMailServerTestForm : window = New MailServerTestForm
            Case sender Is mnuBackupDialog : window = New BackupDialog
            ' Restore uses the same BackupDialog, but with its _backupPath field set before it is
            ' shown.
            Case sender Is mnuRestore : window = New BackupDialog With {._backupPath = String.Empty}
            Case sender Is mnuClockTabsForm : window = New ClockTabsForm
            Case sender Is mnuTreeSettingsForm : window = New TreeSettingsForm
            Case sender Is mnuRecordsForm : window = New RecordsForm
            Case sender Is mnuImportForm : window = New ImportForm
            Case sender Is mnuImportProgressForm : window = New ImportProgressForm
        End Select
        ' The window is disposed as soon as its modal session closes.
        Using window
            window.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuConfiguredMailForm_Click(sender As Object, e As System.EventArgs) Handles mnuConfiguredMailForm.Click
        ' CurrentView is set before the window opens, so ConfiguredMailForm can read it while it
        ' is shown. After it closes, the field still refers to the disposed form.
        CurrentView = New ConfiguredMailForm
        Using CurrentView
            CurrentView.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuEmailCheckForm_Click(sender As Object, e As System.EventArgs) Handles mnuEmailCheckForm.Click
        ' InputBox returns an empty string on Cancel, so Cancel and blank input both exit.
        ' Otherwise the address is trimmed before it goes to the check window.
        Dim address As String = InputBox("E-mail address to check:", mnuEmailCheckForm.Text)
        If String.IsNullOrWhiteSpace(address) Then Exit Sub
        Using fmEmailCheckForm As New EmailCheckForm With {.Address = address.Trim()}
            fmEmailCheckForm.ShowDialog(Me)
        End Using
    End Sub
End Class

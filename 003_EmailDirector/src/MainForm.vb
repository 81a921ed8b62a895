Imports System.IO
Imports DevComponents.DotNetBar

Partial Public Class MainForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub OpenDatabases(sender As Object, e As System.EventArgs) Handles MyBase.Load
        AppState.ReportTitle = AppState.OpenDatabase("Settings.mdb", My.Resources.MdbDatabase)
        AppState.ReportFooter = AppState.OpenDatabase("Data.accdb", My.Resources.AccessDatabase)
        AppState.DateFormat = Environment.UserName
        AppState.LogFolder = Path.Combine(AppState.AppDataFolder, "Logs")
    End Sub

    ''' <summary>The configured-mail window the main window has open; ConfiguredMailForm reads its alert from it.</summary>
    Friend CurrentView As ConfiguredMailForm

    Private Sub ConfigureAndShowDialog(sender As Object, e As System.EventArgs) Handles Me.Shown
        Try
            WindowsTweaks.ApplyWindowsTweaks(Me)
        Catch
        End Try

        Try
            MessageBoxEx.EnableGlass = False
            MessageBoxEx.ButtonsDividerVisible = True
            MessageBoxEx.OwnerStartPosition = FormStartPosition.CenterParent
            MessageBoxEx.DefaultStartPosition = FormStartPosition.CenterParent
        Catch

        End Try

        Try
            If ProxyConfigurator.IsConfigurationRequired() Then
                Using fmEdit As New ConfirmationDialog
                    fmEdit.StartPosition = FormStartPosition.CenterScreen
                    fmEdit.ShowDialog(Me)
                End Using
            End If
        Catch

        End Try
    End Sub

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

        Dim tempPath As String = String.Empty
        Try
            tempPath = Path.Combine(Path.GetTempPath(), "")
            TempFileWriter.WriteFile(tempPath, True)

            If File.Exists(tempPath) Then
                Dim viewerPath As String = Path.Combine(My.Application.Info.DirectoryPath, "")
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
            Dim symbol As Char = ChrW(&HF0F3)
            DevComponents.DotNetBar.Controls.DesktopAlert.Show("" & ex.Message, symbol.ToString(), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), DevComponents.DotNetBar.Controls.eAlertPosition.BottomLeft, 3, 1L, AddressOf AppState.OnAlertClick)
        End Try
    End Sub

    Private Sub LoadAttachments(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Using connection As New Data.OleDb.OleDbConnection(AppState.ReportFooter)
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
            MessageBoxEx.Show(Me, ex.Message, "Attachments", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub mnuConfirmationDialog_Click(sender As Object, e As System.EventArgs) Handles mnuConfirmationDialog.Click
        Using fmAbout As New ConfirmationDialog
            fmAbout.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuComboItemsForm_Click(sender As Object, e As System.EventArgs) Handles mnuComboItemsForm.Click
        Using fmComboItemsForm As New ComboItemsForm
            fmComboItemsForm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuComboItemsForm2_Click(sender As Object, e As System.EventArgs) Handles mnuComboItemsForm2.Click
        Using fmComboItemsForm2 As New ComboItemsForm2
            fmComboItemsForm2.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuComboItemsForm3_Click(sender As Object, e As System.EventArgs) Handles mnuComboItemsForm3.Click
        Using fmComboItemsForm3 As New ComboItemsForm3
            fmComboItemsForm3.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuOptionsForm_Click(sender As Object, e As System.EventArgs) Handles mnuOptionsForm.Click
        Using fmOptionsForm As New OptionsForm
            fmOptionsForm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuOptionsForm2_Click(sender As Object, e As System.EventArgs) Handles mnuOptionsForm2.Click
        Using fmOptionsForm2 As New OptionsForm2
            fmOptionsForm2.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuBulkMailForm_Click(sender As Object, e As System.EventArgs) Handles mnuBulkMailForm.Click
        Using fmBulkMailForm As New BulkMailForm
            fmBulkMailForm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuMailServerTestForm_Click(sender As Object, e As System.EventArgs) Handles mnuMailServerTestForm.Click
        Using fmMailServerTestForm As New MailServerTestForm
            fmMailServerTestForm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuBackupDialog_Click(sender As Object, e As System.EventArgs) Handles mnuBackupDialog.Click
        Using fmBackupDialog As New BackupDialog
            fmBackupDialog.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuClockTabsForm_Click(sender As Object, e As System.EventArgs) Handles mnuClockTabsForm.Click
        Using fmClockTabsForm As New ClockTabsForm
            fmClockTabsForm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuTreeSettingsForm_Click(sender As Object, e As System.EventArgs) Handles mnuTreeSettingsForm.Click
        Using fmTreeSettingsForm As New TreeSettingsForm
            fmTreeSettingsForm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuRecordsForm_Click(sender As Object, e As System.EventArgs) Handles mnuRecordsForm.Click
        Using fmRecordsForm As New RecordsForm
            fmRecordsForm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuImportForm_Click(sender As Object, e As System.EventArgs) Handles mnuImportForm.Click
        Using fmImportForm As New ImportForm
            fmImportForm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuImportProgressForm_Click(sender As Object, e As System.EventArgs) Handles mnuImportProgressForm.Click
        Using fmImportProgressForm As New ImportProgressForm
            fmImportProgressForm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuConfiguredMailForm_Click(sender As Object, e As System.EventArgs) Handles mnuConfiguredMailForm.Click
        CurrentView = New ConfiguredMailForm
        Using CurrentView
            CurrentView.ShowDialog(Me)
        End Using
    End Sub

    Private Sub mnuEmailCheckForm_Click(sender As Object, e As System.EventArgs) Handles mnuEmailCheckForm.Click
        Dim address As String = InputBox("E-mail address to check:", mnuEmailCheckForm.Text)
        If String.IsNullOrWhiteSpace(address) Then Exit Sub
        Using fmEmailCheckForm As New EmailCheckForm With {.Address = address.Trim()}
            fmEmailCheckForm.ShowDialog(Me)
        End Using
    End Sub
End Class

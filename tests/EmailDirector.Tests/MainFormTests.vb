Imports DevComponents.DotNetBar
Imports Email_Director

''' <summary>The main window's jobs, through My.Forms.MainForm as the program starts it.</summary>
Public Class MainFormTests

    ''' <summary>Runs the action while each window of type T that opens is handed to onOpen and closed; gives back how many opened.</summary>
    Private Shared Function Closing(Of T As Form)(action As Action, onOpen As Action(Of T)) As Integer
        Dim count = 0
        Using timer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each window In Application.OpenForms.OfType(Of T).Where(Function(f) f.Visible).ToList()
                                           count += 1
                                           onOpen(window)
                                           window.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return count
    End Function

    Private Shared Function ToastOver(control As Control) As Boolean
        Dim area = control.RectangleToScreen(control.ClientRectangle)
        Return Ui.Open("ToastNotification").Any(Function(t) area.Contains(New Point(t.Left + t.Width \ 2, t.Top + t.Height \ 2)))
    End Function

    <Fact>
    Public Sub StartOpensTheDatabasesSetsTheBoxesAndShowsTheAboutBoxWhenAProxyIsInForce()
        Email_Director.My.MyProject.Forms.MainForm = Nothing
        Environment.SetEnvironmentVariable("http_proxy", "http://localhost:3128")
        Try
            Dim shown = Closing(Of ConfirmationDialog)(Sub() Ui.StartProgram(), Sub(d) d.Close())
            Assert.Equal(1, shown)
        Finally
            Environment.SetEnvironmentVariable("http_proxy", Nothing)
        End Try
        Assert.True(File.Exists(Path.Combine(AppState.AppDataFolder, "Settings.mdb")))
        Assert.Equal(FormStartPosition.CenterParent, MessageBoxEx.DefaultStartPosition)
        Assert.Contains(Ui.Open("DesktopAlert"), Function(a) a.Text = "Operating System not supported")
    End Sub

    <Fact>
    Public Sub AboutBoxFillsItsLabelsFromTheProgramsInfo()
        Dim texts As String = ""
        Closing(Of ConfirmationDialog)(Sub() Ui.StartProgram().mnuConfirmationDialog.RaiseClick(),
                                       Sub(d)
                                           d.AcceptButton.PerformClick()
                                           texts = Ui.TextOf(d)
                                       End Sub)
        Assert.Contains(Email_Director.My.MyProject.Application.Info.Version.ToString(), texts)
        Assert.Contains(Email_Director.My.MyProject.Application.Info.ProductName, texts)
    End Sub

    <Fact>
    Public Sub EachThemeItemChangesTheStyleAndEndsInTheFailToastOfTheHiddenSettingsQuery()
        Dim form = Ui.StartProgram()
        Ui.ClosePopups()
        Dim items = {form.Office2007BlackStyle, form.Office2007BlueStyle, form.Office2007SilverStyle, form.Office2010BlackStyle, form.Office2010BlueStyle}
        Dim styles = {eStyle.Windows7Blue, eStyle.Office2010Blue, eStyle.Office2010Black, eStyle.Office2010Silver, eStyle.Metro}
        For i = 0 To items.Length - 1
            Ui.ClosePopups()
            items(i).RaiseClick()
            Assert.Equal(styles(i), StyleManager.Style)
            Assert.Equal(i, Array.FindIndex(items, Function(item) item.Checked))
            Assert.True(ToastOver(form.TabGroupPanel1))
        Next
        ' Closing the window keeps the theme chosen.
        items(3).RaiseClick()
        form.Close()
        Assert.Equal(eStyle.Office2010Silver, StyleManager.Style)
    End Sub

    <Fact>
    Public Sub OpenAttachmentChecksThePathTheListAndTheSelection()
        Dim form = Ui.StartProgram()
        Ui.ClosePopups()
        Dim open = CType(form.PanelEx1.Controls("_homeButton"), Button)
        form.txtFilePath.Text = " "
        open.PerformClick()
        Assert.True(ToastOver(form.txtFilePath))
        Ui.ClosePopups()
        form.txtFilePath.Text = "message.eml"
        form.AttachmentSelector.Items.Clear()
        open.PerformClick()
        Assert.True(ToastOver(form.AttachmentSelector))
        Ui.ClosePopups()
        form.AttachmentSelector.Items.Add("report.pdf")
        form.AttachmentSelector.SelectedIndex = -1
        open.PerformClick()
        Assert.True(ToastOver(form.AttachmentSelector))
        Assert.Empty(Ui.Open("DesktopAlert"))
        Ui.ClosePopups()
        form.AttachmentSelector.SelectedIndex = 0
        open.PerformClick()
        Assert.False(ToastOver(form.AttachmentSelector))
        Assert.NotEmpty(Ui.Open("DesktopAlert"))
    End Sub

    <Fact>
    Public Sub TheProgramStartedTwiceFindsItsDatabaseAndListsItsAttachments()
        Ui.StartProgram()
        Ui.RunSql(AppState.DataConnectionString, "INSERT INTO tblAttachments (AttachmentName, AttachmentPath) VALUES (?, ?)", Nothing, "kept.pdf", "/tmp/kept.pdf")
        Email_Director.My.MyProject.Forms.MainForm = Nothing
        Try
            Assert.NotEqual(-1, Ui.StartProgram().AttachmentSelector.FindStringExact("kept.pdf"))
        Finally
            Ui.RunSql(AppState.DataConnectionString, "DELETE FROM tblAttachments WHERE AttachmentName = ?", Nothing, "kept.pdf")
        End Try
    End Sub

    <Fact>
    Public Sub EachMenuItemOpensItsWindow()
        Dim main = Ui.StartProgram()
        Dim items As New Dictionary(Of ButtonItem, Type) From {
            {main.mnuComboItemsForm, GetType(ComboItemsForm)}, {main.mnuComboItemsForm2, GetType(ComboItemsForm2)},
            {main.mnuComboItemsForm3, GetType(ComboItemsForm3)}, {main.mnuOptionsForm, GetType(OptionsForm)},
            {main.mnuOptionsForm2, GetType(OptionsForm2)}, {main.mnuBulkMailForm, GetType(BulkMailForm)},
            {main.mnuConfiguredMailForm, GetType(ConfiguredMailForm)}, {main.mnuEmailCheckForm, GetType(EmailCheckForm)},
            {main.mnuMailServerTestForm, GetType(MailServerTestForm)}, {main.mnuBackupDialog, GetType(BackupDialog)},
            {main.mnuRestore, GetType(BackupDialog)}, {main.mnuClockTabsForm, GetType(ClockTabsForm)}, {main.mnuTreeSettingsForm, GetType(TreeSettingsForm)},
            {main.mnuConfirmationDialog, GetType(ConfirmationDialog)}, {main.mnuRecordsForm, GetType(RecordsForm)},
            {main.mnuImportForm, GetType(ImportForm)}, {main.mnuImportProgressForm, GetType(ImportProgressForm)}}
        For Each item In items
            Dim expected = item.Value
            Dim opened = False
            Using timer As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick, Sub()
                                           For Each window In Application.OpenForms.OfType(Of Form).ToList()
                                               If window.GetType() Is expected Then
                                                   opened = True
                                                   window.Close()
                                               ElseIf window.Text = main.mnuEmailCheckForm.Text AndAlso window.Controls.OfType(Of TextBox).Any() Then
                                                   ' the main window asks for the address to check
                                                   window.Controls.OfType(Of TextBox).First().Text = "someone@localhost"
                                                   window.DialogResult = DialogResult.OK
                                               End If
                                           Next
                                       End Sub
                timer.Start()
                Ui.Answering(DialogResult.No, Sub() item.Key.RaiseClick())
            End Using
            Assert.True(opened, expected.Name)
        Next
    End Sub

End Class

Imports System.IO.Compression
Imports DevComponents.DotNetBar
Imports Email_Director

''' <summary>The backup, report, address-book, import and attachment windows, each opened as the main window opens it.</summary>
Public Class ToolFormsTests
    Implements IDisposable

    ' The program keeps the backup's data and the address book under ApplicationData: a folder of the test's own here.
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly _configHome As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(_folder, "config"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(_folder, "config"))
        ' The file dialogs open on the desktop folder, which a new machine may lack: here it is the test's folder.
        File.WriteAllText(Path.Combine(_folder, "config", "user-dirs.dirs"), "XDG_DESKTOP_DIR=""" & _folder & """" & vbLf)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", _configHome)
        Directory.Delete(_folder, True)
    End Sub

    Private Shared Function All(Of T As Control)(parent As Control) As List(Of T)
        Return parent.Controls.OfType(Of T)().Concat(parent.Controls.Cast(Of Control)().SelectMany(Function(c) All(Of T)(c))).ToList()
    End Function

    ''' <summary>Runs the action while each file, folder, print or input dialog that opens is filled with the text and accepted,
    ''' as a user would (the print dialog prints to a file).</summary>
    Private Shared Sub Filling(text As String, action As Action)
        Using timer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each dialog In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso f.Name <> "MessageBoxEx" AndAlso Not TypeOf f Is Office2007Form).ToList()
                                           For Each box In All(Of ComboBox)(dialog).Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                               box.Text = text
                                           Next
                                           For Each box In dialog.Controls.OfType(Of TextBox)()
                                               box.Text = text
                                           Next
                                           For Each check In All(Of CheckBox)(dialog).Where(Function(c) c.Text = "Print to fil&e")
                                               check.Checked = True
                                           Next
                                           All(Of Button)(dialog).First(Function(b) {"OK", "Save", "Open"}.Contains(b.Text)).PerformClick()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
    End Sub

    ''' <summary>Opens the backup dialog from the main window's item, chooses the folder in its crumb bar and presses its OK button; gives back the boxes shown.</summary>
    Private Shared Function RunBackupDialog(item As ButtonItem, folder As String) As List(Of String)
        Using timer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim dialog = Application.OpenForms.OfType(Of BackupDialog)().FirstOrDefault(Function(f) f.Visible)
                                       If dialog Is Nothing Then Return
                                       timer.Stop()
                                       All(Of Email_Director.CrumbBar)(dialog).Single().SelectedPath = folder
                                       CType(dialog.AcceptButton, Button).PerformClick()
                                       dialog.Close()
                                   End Sub
            timer.Start()
            Return Ui.Answering(DialogResult.OK, Sub() item.RaiseClick())
        End Using
    End Function

    <Fact>
    Public Sub BackupWritesSchedulerBkAndTheRestoreEndsAtItsHiddenFileName()
        Dim main = Ui.StartProgram()
        Dim data = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & ".data"
        Directory.CreateDirectory(data)
        File.WriteAllText(Path.Combine(data, "Scheduler-Report.Log"), "scheduler ran 3 jobs")

        Dim boxes = RunBackupDialog(main.mnuBackupDialog, _folder)
        Assert.Contains("BackUp Successful!", boxes.Last())
        Dim archive As New MemoryStream
        Using source As New GZipStream(File.OpenRead(Path.Combine(_folder, "Scheduler.bk")), CompressionMode.Decompress)
            source.CopyTo(archive)
        End Using
        Dim bytes = archive.ToArray()
        Assert.Equal("Scheduler-Report.Log", Text.Encoding.Unicode.GetString(bytes, 4, 40))
        Assert.Contains("scheduler ran 3 jobs", Text.Encoding.ASCII.GetString(bytes))
        ' The log's entry alone: the second file cannot be read and leaves no name of an entry behind.
        Assert.Equal(4 + 40 + 4 + 20, bytes.Length)

        boxes = RunBackupDialog(main.mnuRestore, _folder)
        Assert.Contains("No Schedule Found!", Assert.Single(boxes))
    End Sub

    <Fact>
    Public Sub ReportTextIsCopiedSavedAndPrinted()
        Dim report As New ClockTabsForm()
        report.Show(Ui.StartProgram())
        All(Of TextBox)(report).Single(Function(t) t.Name = "_inputBox").Text = "Mailing report: 3 sent"
        Dim menu = All(Of RadialMenu)(report).Single()

        menu.Items(0).RaiseClick()
        Assert.Contains("Mailing report: 3 sent", Clipboard.GetText())
        Dim saved = Path.Combine(_folder, "report.txt")
        Filling(saved, Sub() menu.Items(1).RaiseClick())
        Assert.Contains("Mailing report: 3 sent", File.ReadAllText(saved))

        Dim printed = Path.Combine(_folder, "report.ps")
        Ui.Answering(DialogResult.Yes, Sub() Filling(printed, Sub() menu.Items(2).RaiseClick()))
        Dim postScript = File.ReadAllText(printed)
        Assert.Contains("%%Pages: 1", postScript)
        ' The page's font holds the glyphs of the text drawn: the colon and the 3 of the report.
        Assert.Contains("/colon put", postScript)
        Assert.Contains("/three put", postScript)
        ' Closing the window asks nothing.
        Assert.Empty(Ui.Answering(DialogResult.No, Sub() report.Close()))
        Assert.False(report.Visible)
    End Sub

    <Fact>
    Public Sub AddressBookEntryIsAddedSavedExportedAndImported()
        Dim book As New TreeSettingsForm()
        book.Show(Ui.StartProgram())
        Dim tree = All(Of DevComponents.AdvTree.AdvTree)(book).Single()
        Dim press = Sub(name As String) All(Of Button)(book).Single(Function(b) b.Name = name).PerformClick()
        Dim settings = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "file")
        Dim exported = Path.Combine(_folder, "book.txt")

        Filling("ann@example.com", Sub() press("cmdAdd"))
        press("cmdSave2")
        Assert.Equal({"ann@example.com"}, File.ReadAllLines(settings))
        Filling(exported, Sub() press("cmdExport"))
        press("cmdDelete")
        Assert.Equal(0, tree.Nodes.Count)
        Filling(exported, Sub() press("cmdImport"))
        Assert.Equal("ann@example.com", tree.Nodes(0).Text)
        File.Delete(settings)
        book.Close()
        Assert.Equal({"ann@example.com"}, File.ReadAllLines(settings))
    End Sub

    <Fact>
    Public Sub ImportProgressSavesTheSelectedRowsAndEndsInTheMessageOfItsHiddenQuery()
        Dim main = Ui.StartProgram()
        Using grid As New DataGridView With {.ColumnCount = 3}
            main.Controls.Add(grid)
            grid.Rows.Add("1", "Ann", "ann@example.com")
            grid.Rows(0).Selected = True
            AppState.SelectedRows = grid.SelectedRows
            Dim progress As New ImportProgressForm()
            Dim boxes = Ui.Answering(DialogResult.OK, Sub() progress.ShowDialog(main))
            Assert.Contains("ExecuteReader: CommandText property has not been initialized", Assert.Single(boxes))
            Assert.False(progress.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AttachmentRecordIsDeletedFromBothTablesAndBothLists()
        Ui.StartProgram()
        Dim name = Path.GetRandomFileName() & ".pdf"
        Ui.RunSql(AppState.DataConnectionString, "INSERT INTO tblAttachments (AttachmentName, AttachmentPath) VALUES (?, ?)", Nothing, name, "/attachments/" & name)
        Ui.RunSql(AppState.DataConnectionString, "INSERT INTO tblCommunicationAttachments (AttachmentPath) VALUES (?)", Nothing, "/attachments/" & name)
        Email_Director.My.MyProject.Forms.MainForm = Nothing
        Dim main = Ui.StartProgram()

        Dim records As New RecordsForm()
        records.Show(main)
        Dim list = All(Of ComboBox)(records).Single()
        list.SelectedItem = name
        Ui.Answering(DialogResult.Yes, Sub() All(Of Button)(records).Single(Function(b) b.Text = "Delete").PerformClick())

        Assert.Empty(Ui.RunSql(AppState.DataConnectionString, "SELECT * FROM tblAttachments WHERE AttachmentName = ?", "AttachmentName", name))
        Assert.Empty(Ui.RunSql(AppState.DataConnectionString, "SELECT * FROM tblCommunicationAttachments WHERE AttachmentPath = ?", "AttachmentPath", "/attachments/" & name))
        Assert.DoesNotContain(name, main.AttachmentSelector.Items.Cast(Of Object).Select(Function(item) item.ToString()))
        Assert.DoesNotContain(name, list.Items.Cast(Of Object).Select(Function(item) item.ToString()))
        Assert.DoesNotContain(All(Of DataGridView)(records).Single().Rows.Cast(Of DataGridViewRow), Function(row) CStr(row.Cells(0).Value) = name)
        records.Close()
    End Sub

    ''' <summary>A TNEF stream (winmail.dat) holding the files given as name and content pairs: for each, the attachment
    ''' attributes RendData, Title and Data (level, tag, length, value, checksum).</summary>
    Private Shared Function Tnef(ParamArray files As String()) As Byte()
        Using data As New MemoryStream, writer As New BinaryWriter(data)
            writer.Write(&H223E9F78) : writer.Write(0S)
            For i = 0 To files.Length - 1 Step 2
                For Each attribute In {(&H69002, New Byte(13) {}), (&H18010, Text.Encoding.ASCII.GetBytes(files(i) & vbNullChar)), (&H6800F, Text.Encoding.ASCII.GetBytes(files(i + 1)))}
                    writer.Write(CByte(2)) : writer.Write(attribute.Item1) : writer.Write(attribute.Item2.Length) : writer.Write(attribute.Item2)
                    writer.Write(CUShort(attribute.Item2.Sum(Function(b) CInt(b)) Mod 65536))
                Next
            Next
            Return data.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub SaveAttachmentsWritesTheMessagesFilesAndThoseInItsWinmailDat()
        Dim main = Ui.StartProgram()
        Dim winmail = Tnef("budget.csv", "item,cost" & vbLf & "hall,120", "agenda.txt", "1. budget")
        main.txtFilePath.Text = Path.Combine(_folder, "minutes.eml")
        File.WriteAllText(main.txtFilePath.Text, String.Join(vbCrLf, "MIME-Version: 1.0", "Content-Type: multipart/mixed; boundary=b", "",
            "--b", "Content-Type: text/plain", "", "Minutes attached.", "--b", "Content-Disposition: attachment; filename=notes.txt", "", "Bring the budget.",
            "--b", "Content-Type: application/ms-tnef", "Content-Disposition: attachment; filename=winmail.dat", "Content-Transfer-Encoding: base64", "",
            Convert.ToBase64String(winmail), "--b--"))

        Filling("", Sub() main.btnSaveAttachments.PerformClick())
        Assert.Equal("Bring the budget.", File.ReadAllText(Path.Combine(_folder, "notes.txt")))
        Assert.Equal(winmail, File.ReadAllBytes(Path.Combine(_folder, "winmail.dat")))
        Assert.Equal("item,cost" & vbLf & "hall,120", File.ReadAllText(Path.Combine(_folder, "budget.csv")))
        Assert.Equal("1. budget", File.ReadAllText(Path.Combine(_folder, "agenda.txt")))

        Ui.ClosePopups()
        main.txtFilePath.Text = Path.Combine(_folder, "missing.eml")
        Filling("", Sub() main.btnSaveAttachments.PerformClick())
        Assert.NotEmpty(Ui.Open("DesktopAlert"))
    End Sub

End Class

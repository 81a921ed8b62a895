Imports System.Net
Imports System.Threading
Imports DevComponents.DotNetBar
Imports Email_Director

''' <summary>The mail windows' jobs, each window opened from the main window as the program starts it.</summary>
Public Class MailFormsTests

    Private Shared ReadOnly Passed As Color = Color.FromArgb(192, 255, 200)
    Private Shared ReadOnly Failed As Color = Color.FromArgb(255, 224, 192)

    ''' <summary>Pumps the windows' messages until the condition holds (a minute at most).</summary>
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim watch = Stopwatch.StartNew()
        Do Until condition() OrElse watch.Elapsed.TotalMinutes > 1
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.True(condition())
    End Sub

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>EmailCheckForm checks the address the main window hands it; gives back its four steps once the check ends.</summary>
    Private Shared Function Check(address As String) As StepItem()
        Dim form As New EmailCheckForm With {.Address = address}
        form.Show(Ui.StartProgram())
        Dim tools = form.Controls.OfType(Of RadialMenu).Single()
        WaitFor(Function() tools.Visible)
        Dim steps = form.Controls.OfType(Of ProgressSteps).Single().Items.OfType(Of StepItem).ToArray()
        form.Close()
        Return steps
    End Function

    <Fact>
    Public Sub EmailCheckColoursItsFourStepsAgainstTheAddressesMailServer()
        Using server As New LocalSmtpServer(25)
            Dim steps = Check("someone@localhost")
            Assert.All(steps, Sub(s) Assert.Equal(Passed, s.ProgressColors(0)))
            Assert.All(steps, Sub(s) Assert.Equal(100, s.Value))
        End Using
    End Sub

    <Fact>
    Public Sub EmailCheckStopsAtTheStepThatFails()
        Dim steps = Check("not an address")
        Assert.Equal(Failed, steps(0).ProgressColors(0))
        Assert.All(steps.Skip(1), Sub(s) Assert.Equal(0, s.Value))
        Using server As New LocalSmtpServer(25, refuseRecipients:=True)
            steps = Check("nobody@localhost")
        End Using
        Assert.Equal(Passed, steps(2).ProgressColors(0))
        Assert.Equal(Failed, steps(3).ProgressColors(0))
    End Sub

    ''' <summary>MailServerTestForm tests the SMTP server 127.0.0.1 at the port (TLS on connect); gives back its output.</summary>
    Private Shared Function TestServer(port As Integer, certificateFolder As String) As String
        Dim form As New MailServerTestForm
        form.Show(Ui.StartProgram())
        Find(Of TextBox)(form, "txtServer").Text = "127.0.0.1"
        Find(Of NumericUpDown)(form, "intPort").Value = port
        Find(Of TextBox)(form, "txtCertificateFolder").Text = certificateFolder
        Find(Of Button)(form, "btnTest").PerformClick()
        WaitFor(Function() Find(Of Button)(form, "btnTest").Enabled)
        Dim output = Find(Of TextBox)(form, "txtOutput").Text
        form.Close()
        Return output
    End Function

    <Fact>
    Public Sub ServerTestConnectsOverTlsAndSavesTheServersCertificate()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Using server As New LocalSmtpServer(tls:=True)
            Assert.StartsWith("127.0.0.1" & server.Port.ToString(), TestServer(server.Port, folder))
        End Using
        Assert.Equal(LocalSmtpServer.Certificate.RawData, File.ReadAllBytes(Path.Combine(folder, "127.0.0.1")))
        Using plain As New LocalSmtpServer()
            Assert.Contains("TLS", TestServer(plain.Port, "").Split({vbLf}, StringSplitOptions.None)(1))
        End Using
    End Sub

    <Fact>
    Public Sub BulkMailSendEndsInTheErrorLogAtItsHiddenColumnsAndWritesTheLog()
        Dim main = Ui.StartProgram()
        Using server As New LocalSmtpServer()
            Ui.RunSql(AppState.SettingsConnectionString, "DELETE FROM [Voyager] WHERE [ID] = ?", Nothing, 7)
            Ui.RunSql(AppState.SettingsConnectionString, "INSERT INTO [Voyager] ([ID], [SMTP_Host], [SMTP_Port]) VALUES (?, ?, ?)", Nothing, 7, "127.0.0.1", server.Port)
            Dim form As New BulkMailForm With {.currentVoyager = 7, .RecipientList = {"1", "2"}}
            form.Show(main)
            Dim boxes = Ui.Answering(DialogResult.OK, Sub()
                                                       Find(Of Button)(form, "btnSend").PerformClick()
                                                       WaitFor(Function() Find(Of Button)(form, "btnSend").Enabled)
                                                   End Sub)
            Dim log = Find(Of TextBox)(form, "txtLog").Text
            form.Close()
            Assert.Single(boxes)
            Assert.Contains(vbLf & "2" & vbLf, log)
            Assert.Matches("\d\d:\d\d:\d\d\.\d{3}\s*$", log)
            Assert.Equal(log, File.ReadAllText(AppState.LogFolder))
            Assert.Empty(server.Recipients)
        End Using
    End Sub

    <Fact>
    Public Sub ConfiguredMailSendEndsInItsMessageBoxesAndTheConfirmedLaunch()
        Dim main = Ui.StartProgram()
        Ui.ClosePopups()
        main.CurrentView = New ConfiguredMailForm()
        Dim form = main.CurrentView
        Dim boxes = Ui.Answering(DialogResult.Yes, Sub()
                                                    form.Show(main)
                                                    Assert.True(Find(Of Control)(form, "aj").Enabled)
                                                    Find(Of CheckBox)(form, "chkIncludeFooter").Checked = True
                                                    Find(Of CheckBox)(form, "chkIncludeSystemInfo").Checked = True
                                                    Find(Of Button)(form, "ButtonThree").PerformClick()
                                                    WaitFor(Function() Find(Of Button)(form, "ButtonThree").Enabled)
                                                End Sub)
        Assert.Equal(4, boxes.Count)
        Assert.All(boxes.Skip(1).Take(2), Sub(b) Assert.Contains("CommandText", b))
        Assert.EndsWith("No Yes", boxes(3))
        Assert.NotEmpty(Ui.Open("DesktopAlert"))
        Assert.Equal(0, Find(Of ProgressBar)(form, "pbAttach").Value)
        Assert.True(Find(Of Control)(form, "aj").Enabled)
        ' Closing the window asks nothing.
        Assert.Empty(Ui.Answering(DialogResult.No, Sub() form.Close()))
    End Sub

End Class

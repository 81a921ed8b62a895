Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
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
        Using server As New TestSmtpServer(25, tls:=False, refuseRecipients:=True)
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
        Using server As New TestSmtpServer(0, tls:=True, refuseRecipients:=False)
            Assert.StartsWith("127.0.0.1" & server.Port.ToString(), TestServer(server.Port, folder))
        End Using
        Assert.Equal(TestSmtpServer.Certificate.RawData, File.ReadAllBytes(Path.Combine(folder, "127.0.0.1")))
        Using plain As New LocalSmtpServer()
            Assert.Contains("TLS", TestServer(plain.Port, "").Split({vbLf}, StringSplitOptions.None)(1))
        End Using
    End Sub

    <Fact>
    Public Sub BulkMailSendEndsInTheErrorLogAtItsHiddenColumnsAndWritesTheLog()
        Dim main = Ui.StartProgram()
        Using server As New LocalSmtpServer()
            Ui.RunSql(AppState.ReportTitle, "DELETE FROM [Voyager] WHERE [ID] = ?", Nothing, 7)
            Ui.RunSql(AppState.ReportTitle, "INSERT INTO [Voyager] ([ID], [SMTP_Host], [SMTP_Port]) VALUES (?, ?, ?)", Nothing, 7, "127.0.0.1", server.Port)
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
        Assert.Single(Ui.Answering(DialogResult.No, Sub() form.Close()))
    End Sub

End Class

''' <summary>An SMTP server of these tests on 127.0.0.1: with TLS from the first byte (a self-signed certificate for localhost),
''' or refusing every recipient.</summary>
Friend NotInheritable Class TestSmtpServer
    Implements IDisposable

    Friend Shared ReadOnly Certificate As New X509Certificate2(Convert.FromBase64String("MIIJSQIBAzCCCQ8GCSqGSIb3DQEHAaCCCQAEggj8MIII+DCCA68GCSqGSIb3DQEHBqCCA6AwggOcAgEAMIIDlQYJKoZIhvcNAQcBMBwGCiqGSIb3DQEMAQMwDgQIs71oUVFZyBECAggAgIIDaHMKIUVBfacKrrLnptVauwq0P0XzzLH9liQMkbSbEhoqbFXYoX5wqK7T0EO4zOOr4fgSS3sC6vuTJ1rFfvVhW+4G+sEtcY9FuNOtCwOMdAl5klS8fEacsbl5s7Mk3uOoQhepbIaRpX59rTRroiFyzCRktbt6fQCtX59zt8iC10XckZBryDTsd2KIRu/R1aKx5pOmJLFk/QOXTXixWj3r7PV0MYVcQEq4rmnpRs4P17QgZMGHNCVOtFwl6arMzbhe+HoRvebtyWlB3rNMLy0g4hcsv3c+Vpv/cH38BzNuDysv41uHHDovYS1oBCnwjvWfANrmr4AkJmk0FvE/nvqGwCCmL2Y/hAJc02ZHYMtXKjv8NtKzKsR7+yECRbxHZwbHwEc0JJvufZIltB+/LZ/hyITDIAomVU5fEA5PcDzb8gJLO52sLAFXeXeU7vYzy09cpO5Mm0vXLGMd8dnjiqOvXqFmQUBDYeYXz2ZmKVcosaRyqrfAPa9oYsCagxdOHZ7KcBZTsQvbcLUU5SAnzq5jy07LU1HALFswNvXlXTfR01wPsq2WHRDNKX2tamufR+ImWGB+Cm+28ouvIDAheQW59EXNlcdzBuQ1dz7q19bYw3r09duaqi/FmtZDicAAEMEJn5QKfRLXkuHnmwgWe4vn/RApxxEianIN5hD8pzsxyBiN2y92Z3mEEdD1FrWUoUi9zKvfTOLOT9dhaQejn4tse04Dv27rBDWxs6ln5f2oTaEMG7WqcU5+FELKqV1TWb1o3CEvWwdg2Gcyc+N9NC4M49DmJ46cH752vPQGs3wu3Yll5QlCN6kddl4sNBk5/oh7V9XFfwtW0RLusOwj8to1jkwJOtkwgKnWEKaf4/EWhC0ip0mQuFQBnrsv9xWDMTT6FF9aq9y4mhIZ6J9GPdYZFnF2RGHJoIOgmxgFgDYmOXtrr2j7FSkscBrOOpp++TcfV9hKgrS2hekpoJEGqLzgFhm9XPus4Unx1kXflO8zWA3J0OrEjruIafj2IunB/UzF00hT8LC7fxZb3WN2BDkTZny3PDc+33UH8Ld1lR99fqaCUf3fEcQx2GNYuS37y9NxH8Oh1qIyBuAfwz/4xWX46X01XK/pGdHOe6Xd28W8NkCF3bPcU4LvxZxy2TsVzy7KGX4uT6Sw3rh6MIIFQQYJKoZIhvcNAQcBoIIFMgSCBS4wggUqMIIFJgYLKoZIhvcNAQwKAQKgggTuMIIE6jAcBgoqhkiG9w0BDAEDMA4ECMkF5hbP6aKOAgIIAASCBMhYESbgyLUszInLMVYwyd9y5Cg+3voOiLQxa6BQVRDYlJ0lBfEumCYdbnxwssLmF4eJUMQZ0PZtGqtxpK+2dmo9lEsAkCTz+UlgWRtU7YnxTn0VdfSzma94VOM1AhZwDWJ/bVJU1z+HmUQuFUhow0XYn3fk1Iu6TsX7ojth2AwLQ4PJxB084n9OFF/eZzE7bVYuBCHX4Uep2PSUvfAh634OF7f13jQ+YXBTqcMpNNR1tyBd8bkmM1IU2pAAgKFWUhf8GuOueCE3afe+yE0qaORe5LIiWkbh0jMK2o/pwJtEws2FIruse/KaJ2XS7ADmS17Vb/WF6qkPGgDa8VF7uuPnXuvz6L1XL0P/t9/kHgwjb2h6604eioV5mAEr8EGHtIEImNGi44UpiN7Sy6xicnGSRsEBtCRkNCjQwTC2U1p3zXLgpQxSl8gAleVj41dAIFcrvSI7FlEYYujUt6/TFiK/Tjt36/EC/sDwGyxWEaIDZbSgCugGCWFp2E9o3Nl706A4Mryyd9CDjbZ/CepWXVvjvdxhgFp/x46PD+J3selhGSQ+Dpe4Dd//ZIF/UqIsypskDxLUBwMXaW/2FMQYl0s8xdXWdpY3hSZYge0r4iNox6q32fF5Zamf5W9h3HrxJ2c7NwEd4I0FI5Eo/8dHqOIMop4med9RAP4sKqyxGSh1IruEV0SFMdH0IM4OIKIKqbCyOTPd67gOoozhM/JflFCz/fcJ0fjtg98fhdYWBIDVW/4vXpWkt50u5UCQlrR6b4RpkqsSHXD2YBv04WjvHkgjhEtTOMcZSzcXDaJD1AVBoJdJyTb65TWes1IMpMmLSiCL8C5E7qNuHQcRsL36cr4rHjGNrjvPOmw5/YKENdsSvXAId+IDBBPIP4Qkx8n268BUhuqOKGlZjNsrAySY6Sp5Zjy/a8fZEHdx7o7n33w40IM65SkxNMjmQ7h0xM4lIQEWp4wf6VOUzCwQyGpEjUaP8frtDhuL3ZjjMF6ebQBA2pCwAGl989uw3KX3jHXRnO9/RLalH1TwOFTXG4vQ/a1XTyniMAz2cMEbKa45AcMMmU07kLKP+6cS50pSwR+xu6+9Pv2zGDX+zrTxmxuRXQcvjFzTJfoQuiuJ8TQWbWd532ASzqBQ7pUo5tUAmLgqbqrVcnuLl/R5W7iFUoUrXGW5N7cM3/qgEULUK34hEQrTIISKASX5R4PSS6fOoInsJd8Hd0B9UYxakxUZtYSXt/37OURfFwomMHzMy4Re4aSzclPTC/yWHgn+FlRvVyYmPEIEB3pWwhqzZSjzH8Qslhahk0q5t/tdUtj/NDk8HSJSHeOYOkuOYdKHd+JV83YggDYwRkLg9lkjbAqbR5osX+SZhbHEj8yL0gugEd0ndOw0MHtJQtP2Eeykfv1EhWs3PZgV/lgQZTyO4RoPAbwkw5rM9sTLghir0fFGBa/pSlnPblo98V2gcsHa0PhuxurUNiJr3iaLpU8oaPtSG2tRJRt9Ru30pUwZf9S5/kDow6/km7r2j1jeYczBz6ibRlu/8G1MTIZh7r7jiAtPc5UAvy0rEF5cgCxoAHGdZhFFK4guMxbcKR7nyEw1FFb3QWPSIbzl8qxzWpy2Na4SYS7pZ34nQn9s16qYMYwxJTAjBgkqhkiG9w0BCRUxFgQUYi6D90XUaMmXOvD97VzO+/LT6jUwMTAhMAkGBSsOAwIaBQAEFMMZl/2yIc7FX2B/hUxtrlYzeXt3BAhYhjCZ6sGVpgICCAA="), "x")
    Private ReadOnly _listener As TcpListener
    Private ReadOnly _tls, _refuse As Boolean

    Friend Sub New(port As Integer, tls As Boolean, refuseRecipients As Boolean)
        _tls = tls
        _refuse = refuseRecipients
        _listener = New TcpListener(IPAddress.Loopback, port)
        _listener.Start()
        Dim accept As New Thread(AddressOf Serve) With {.IsBackground = True}
        accept.Start()
    End Sub

    Friend ReadOnly Property Port As Integer
        Get
            Return CType(_listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Private Sub Serve()
        Try
            Do
                Using client = _listener.AcceptTcpClient()
                    Dim stream As Stream = client.GetStream()
                    If _tls Then
                        Dim secure As New SslStream(stream)
                        secure.AuthenticateAsServer(Certificate)
                        stream = secure
                    End If
                    Dim reader As New StreamReader(stream)
                    Dim writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                    writer.WriteLine("220 localhost ESMTP")
                    Do
                        Dim verb = If(reader.ReadLine(), "QUIT").Split(" "c)(0).ToUpperInvariant()
                        writer.WriteLine(If(verb = "QUIT", "221 Bye", If(verb = "RCPT" AndAlso _refuse, "550 No such user", "250 localhost")))
                        If verb = "QUIT" Then Exit Do
                    Loop
                End Using
            Loop
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is IOException
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _listener.Stop()
    End Sub

End Class

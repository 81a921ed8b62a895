Imports System.Net.NetworkInformation
Imports System.Reflection
Imports Email_Director

''' <summary>The account options (OptionsForm, OptionsForm2) and the log viewer of their SMTP test, opened modally by the
''' main window as the program starts it.</summary>
Public Class OptionsFormsTests

    ''' <summary>Opens the form over the main window; runs the steps once it shows, then closes it whatever its entries
    ''' (closing runs its save). Each box is answered with the result; gives back the texts of the boxes.</summary>
    Private Shared Function Showing(form As Form, steps As Action, Optional answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim failure As Exception = Nothing
        AddHandler form.Shown, Sub()
                                   Try
                                       steps()
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   AddHandler form.FormClosing, Sub(s, e) e.Cancel = False
                                   form.Close()
                               End Sub
        Dim texts = Ui.Answering(answer, Sub() form.ShowDialog(Ui.StartProgram()))
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
        Return texts
    End Function

    ''' <summary>Closes the form, as its close box does: the save runs, and a failed check keeps the form open.</summary>
    Private Shared Sub CloseKeepsOpen(form As Form)
        form.Close()
        Assert.True(form.Visible, "The form closed")
    End Sub

    ''' <summary>F1: HelpRequested, as Windows raises it (Mono's Windows Forms raises it for no key).</summary>
    Private Shared Sub PressF1(form As Form)
        GetType(Control).GetMethod("OnHelpRequested", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {New HelpEventArgs(Point.Empty)})
        Application.DoEvents()
    End Sub

    Private Shared Function ToastOver(control As Control) As Boolean
        Dim area = control.RectangleToScreen(control.ClientRectangle)
        Return Ui.Open("ToastNotification").Any(Function(t) area.Contains(New Point(t.Left + t.Width \ 2, t.Top + t.Height \ 2)))
    End Function

    ''' <summary>For each case: the fill, then the case's entries (pairs of a field and its value), then the trigger;
    ''' a toast must stand over the case's last element, the field it names.</summary>
    Private Shared Sub ExpectToasts(fill As Action, trigger As Action, ParamArray cases As Object()())
        For Each entries In cases
            Ui.ClosePopups()
            fill()
            For i = 0 To entries.Length - 2 Step 2
                Dim field As Object = entries(i)
                If TypeOf field Is CheckBox Then
                    field.Checked = entries(i + 1)
                ElseIf TypeOf field Is CrumbBar Then
                    field.SelectedPath = entries(i + 1)
                Else
                    field.Text = entries(i + 1)
                End If
            Next
            trigger()
            Assert.True(ToastOver(CType(entries.Last(), Control)), "No toast over the field of case " & Array.IndexOf(cases, entries))
        Next
        Ui.ClosePopups()
    End Sub

    Private Shared Function Cases(ParamArray entries As Object()()) As Object()()
        Return entries
    End Function

    ''' <summary>The account's name (with spaces about it), address and server filled in; each other field unchecked or blank.</summary>
    Private Shared Sub FillAccount(name As Control, address As Control, server As Control, ParamArray others As Control())
        name.Text = " Office "
        address.Text = "office@example.com"
        server.Text = "mail.example.com"
        For Each other In others
            If TypeOf other Is CheckBox Then CType(other, CheckBox).Checked = False Else other.Text = ""
        Next
    End Sub

    <Fact>
    Public Sub AccountSaveTrimsChecksTheCertificateStoreAndEndsInTheMessageOfItsHiddenKey()
        Dim form As New OptionsForm
        Dim texts = Showing(form, Sub()
                                      FillAccount(form.GetAccountNameTextBox, form.GetEmailAddressTextBox, form.GetIncomingServerTextBox)
                                      form.GetCertificateCheck.Checked = True
                                      PressF1(form)
                                      Assert.Equal(" Office ", form.GetAccountNameTextBox.Text)
                                      CloseKeepsOpen(form)
                                      Assert.Equal("Office", form.GetAccountNameTextBox.Text)
                                      form.GetCertificateCheck.Checked = False
                                  End Sub)
        ' The store's name is hidden; without the check the save reaches String.Replace with the hidden key.
        Assert.Equal({"OK  Invalid store name (null or empty).", "OK  String cannot be of zero length."}, texts.Select(Function(t) t.Split({vbLf, vbCr}, StringSplitOptions.None)(0)))
    End Sub

    <Fact>
    Public Sub AccountSettingsLoadEndsInTheMessageOfItsHiddenQuery()
        Dim texts = Showing(New OptionsForm2, Sub() Return)
        Assert.Equal({"OK  ExecuteReader: CommandText property has not been initialized"}, texts)
    End Sub

    <Fact>
    Public Sub AccountSettingsSaveLooksForTheClientCertificateAndEndsInTheMessageOfItsHiddenKey()
        Dim form As New OptionsForm2
        Dim alerts As New List(Of String)
        Dim texts = Showing(form, Sub()
                                      FillAccount(form.GetAccountNameTextBox, form.GetEmailAddressTextBox, form.GetIncomingServerTextBox)
                                      form.GetCertificateCheck.Checked = True
                                      PressF1(form)
                                      Assert.DoesNotContain(Ui.Open("DesktopAlert"), Function(a) a.Text.StartsWith("Client certificate"))
                                      CloseKeepsOpen(form)
                                      alerts.AddRange(Ui.Open("DesktopAlert").Select(Function(a) a.Text))
                                      form.GetCertificateCheck.Checked = False
                                  End Sub)
        Assert.Contains("Client certificate office@example.com", alerts)
        Assert.Equal("OK  String cannot be of zero length.", texts.Last().Split({vbLf, vbCr}, StringSplitOptions.None)(0))
    End Sub

    <Fact>
    Public Sub SmtpTestConnectsToTheServersLogsInAndShowsTheSessionLogInTheViewer()
        Dim form As New OptionsForm2
        Dim logs As New List(Of String)
        Dim closedPort As Integer
        Using closed As New LocalSmtpServer
            closedPort = closed.Port
        End Using
        Using server As New LocalSmtpServer, viewers As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler viewers.Tick, Sub()
                                         For Each viewer In Application.OpenForms.OfType(Of TextExportForm).Where(Function(v) v.Visible).ToList()
                                             logs.Add(Ui.TextOf(viewer))
                                             viewer.Close()
                                         Next
                                     End Sub
            viewers.Start()
            Showing(form, Sub()
                              form.GetIncomingServerTextBox.Text = "127.0.0.1"
                              form.GetIncomingPortInput.Value = closedPort
                              form.GetOutgoingServerTextBox.Text = "127.0.0.1"
                              form.GetOutgoingPortInput.Value = server.Port
                              form.GetOutgoingAuthCheck.Checked = True
                              form.GetOutgoingUserTextBox.Text = "office"
                              form.GetOutgoingPasswordTextBox.Text = "secret"
                              CType(form.Controls.Find("_testButton", True)(0), Button).PerformClick()
                          End Sub, DialogResult.Yes)
        End Using
        Assert.Single(logs)
        Assert.Contains("Server 127.0.0.1:" & closedPort & " failed", logs(0))
        Assert.Contains("235 Authentication succeeded", logs(0))
    End Sub

    <Fact>
    Public Sub OpeningEitherFormListsTheMachinesDnsServersOnce()
        Dim servers = NetworkInterface.GetAllNetworkInterfaces().SelectMany(Function(n) n.GetIPProperties().DnsAddresses) _
                      .Where(Function(a) a.AddressFamily = Net.Sockets.AddressFamily.InterNetwork).Select(Function(a) a.ToString()).Distinct().ToList()
        Assert.NotEmpty(servers)
        Dim account As New OptionsForm, settings As New OptionsForm2
        Showing(account, Sub() Assert.Equal(servers, account.cbx_SmarterMessaging_ToOCR_Server_IP.Items.Cast(Of String)))
        Showing(settings, Sub() Assert.Equal(servers, settings.cboIPAddress.Items.Cast(Of String)))
    End Sub

    <Fact>
    Public Sub EachDeliveryModeAndTheProfileOpenTheirOwnFields()
        Dim form As New OptionsForm2
        Showing(form, Sub()
                          Dim modes = {form.GetEnableSslCheck, form.GetEnableProxyCheck, form.GetEnableLogCheck, form.GetEnableCacheCheck}
                          Dim fields = {form.GetFirstModeCheck, form.GetTargetTextBox, form.GetFolderPickerPanel, form.GetRelayHostCombo}
                          For i = 0 To modes.Length - 1
                              modes(i).Checked = True
                              Assert.Equal(Enumerable.Range(0, 4).Select(Function(j) j = i), fields.Select(Function(f) CType(f, Control).Enabled))
                          Next
                          Assert.False(form.GetServerTextBox.Enabled)
                          form.GetProfileCombo.SelectedIndex = 1
                          Assert.True(form.GetServerTextBox.Enabled)
                      End Sub)
    End Sub

    <Fact>
    Public Sub AccountSaveShowsAToastOverEachMissingOrWrongEntry()
        Dim form As New OptionsForm
        Dim missing = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        Showing(form, Sub() ExpectToasts(
            Sub()
                FillAccount(form.GetAccountNameTextBox, form.GetEmailAddressTextBox, form.GetIncomingServerTextBox, form.GetIncomingAuthCheck, form.GetIncomingHeloDomainCheck,
                            form.GetIncomingLocalAddressCheck, form.GetOutgoingAuthCheck, form.GetOutgoingHeloDomainCheck, form.GetOutgoingLocalAddressCheck, form.GetForwardCheck,
                            form.GetReportUserTextBox, form.GetReportPasswordTextBox, form.GetReportSenderTextBox, form.GetReportRecipientTextBox)
                form.GetFirstModeOption.Checked = True
            End Sub, Sub() CloseKeepsOpen(form),
            {form.GetEmailAddressTextBox, " ", form.GetEmailAddressTextBox},
            {form.GetEmailAddressTextBox, "office", form.GetEmailAddressTextBox},
            {form.GetIncomingServerTextBox, "", form.GetIncomingServerTextBox},
            {form.GetIncomingAuthCheck, True, form.GetIncomingUserTextBox, "", form.GetIncomingUserTextBox},
            {form.GetIncomingAuthCheck, True, form.GetIncomingUserTextBox, "u", form.GetIncomingPasswordTextBox, "", form.GetIncomingPasswordTextBox},
            {form.GetIncomingHeloDomainCheck, True, form.GetIncomingHeloDomainTextBox, "", form.GetIncomingHeloDomainTextBox},
            {form.GetIncomingLocalAddressCheck, True, form.GetIncomingLocalAddressTextBox, "", form.GetIncomingLocalAddressTextBox},
            {form.GetIncomingLocalAddressCheck, True, form.GetIncomingLocalAddressTextBox, "10.0.0", form.GetIncomingLocalAddressTextBox},
            {form.GetOutgoingAuthCheck, True, form.GetOutgoingUserTextBox, "", form.GetOutgoingUserTextBox},
            {form.GetOutgoingAuthCheck, True, form.GetOutgoingUserTextBox, "u", form.GetOutgoingPasswordTextBox, "", form.GetOutgoingPasswordTextBox},
            {form.GetOutgoingHeloDomainCheck, True, form.GetOutgoingHeloDomainTextBox, "", form.GetOutgoingHeloDomainTextBox},
            {form.GetOutgoingLocalAddressCheck, True, form.GetOutgoingLocalAddressTextBox, "", form.GetOutgoingLocalAddressTextBox},
            {form.GetOutgoingLocalAddressCheck, True, form.GetOutgoingLocalAddressTextBox, "10.0.0", form.GetOutgoingLocalAddressTextBox},
            {form.GetSecondModeOption, True, form.GetSecondModeTextBox, "", form.GetSecondModeTextBox},
            {form.GetThirdModeOption, True, form.GetThirdModeSelector, "", form.GetThirdModeControl},
            {form.GetThirdModeOption, True, form.GetThirdModeSelector, missing, form.GetThirdModeControl},
            {form.GetFourthModeOption, True, form.GetSecondDeliveryOption, True, form.GetRelayServerTextBox, "", form.GetRelayServerTextBox},
            {form.GetFourthModeOption, True, form.GetSecondDeliveryOption, True, form.GetRelayServerTextBox, "10.0.0", form.GetRelayServerTextBox},
            {form.GetForwardCheck, True, form.GetForwardServerTextBox, "", form.GetForwardServerTextBox},
            {form.GetForwardCheck, True, form.GetForwardServerTextBox, "10.0.0", form.GetForwardServerTextBox},
            {form.GetReportPasswordTextBox, "p", form.GetReportUserTextBox},
            {form.GetReportUserTextBox, "u", form.GetReportPasswordTextBox},
            {form.GetReportSenderTextBox, "x", form.GetReportSenderTextBox},
            {form.GetReportRecipientTextBox, "x", form.GetReportRecipientTextBox}))
    End Sub

    <Fact>
    Public Sub AccountSettingsSaveAndSmtpTestShowAToastOverEachMissingOrWrongEntry()
        Dim form As New OptionsForm2
        Dim missing = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        Dim fill = Sub()
                       FillAccount(form.GetAccountNameTextBox, form.GetEmailAddressTextBox, form.GetIncomingServerTextBox, form.GetIncomingAuthCheck, form.GetIncomingHeloDomainCheck,
                                   form.GetIncomingLocalAddressCheck, form.GetOutgoingAuthCheck, form.GetOutgoingHeloDomainCheck, form.GetOutgoingLocalAddressCheck, form.GetForwardCheck,
                                   form.GetServerTextBox, form.GetUserTextBox, form.GetPathTextBox, form.GetPortTextBox)
                       form.GetEnableSslCheck.Checked = True
                   End Sub
        Dim serverCases = Cases(
            {form.GetIncomingServerTextBox, "", form.GetIncomingServerTextBox},
            {form.GetIncomingAuthCheck, True, form.GetIncomingUserTextBox, "", form.GetIncomingUserTextBox},
            {form.GetIncomingAuthCheck, True, form.GetIncomingUserTextBox, "u", form.GetIncomingPasswordTextBox, "", form.GetIncomingPasswordTextBox},
            {form.GetIncomingHeloDomainCheck, True, form.GetIncomingHeloDomainTextBox, "", form.GetIncomingHeloDomainTextBox},
            {form.GetIncomingLocalAddressCheck, True, form.GetIncomingLocalAddressCombo, "", form.GetIncomingLocalAddressCombo},
            {form.GetIncomingLocalAddressCheck, True, form.GetIncomingLocalAddressCombo, "10.0.0", form.GetIncomingLocalAddressCombo},
            {form.GetOutgoingAuthCheck, True, form.GetOutgoingUserTextBox, "", form.GetOutgoingUserTextBox},
            {form.GetOutgoingAuthCheck, True, form.GetOutgoingUserTextBox, "u", form.GetOutgoingPasswordTextBox, "", form.GetOutgoingPasswordTextBox},
            {form.GetOutgoingHeloDomainCheck, True, form.GetOutgoingHeloDomainTextBox, "", form.GetOutgoingHeloDomainTextBox},
            {form.GetOutgoingLocalAddressCheck, True, form.GetOutgoingLocalAddressCombo, "", form.GetOutgoingLocalAddressCombo},
            {form.GetOutgoingLocalAddressCheck, True, form.GetOutgoingLocalAddressCombo, "10.0.0", form.GetOutgoingLocalAddressCombo})
        Showing(form, Sub()
                          ExpectToasts(fill, Sub() CType(form.Controls.Find("_testButton", True)(0), Button).PerformClick(), serverCases)
                          ExpectToasts(fill, Sub() CloseKeepsOpen(form), serverCases.Concat(Cases(
                              {form.GetEmailAddressTextBox, " ", form.GetEmailAddressTextBox},
                              {form.GetEmailAddressTextBox, "office", form.GetEmailAddressTextBox},
                              {form.GetEnableProxyCheck, True, form.GetTargetTextBox, "", form.GetTargetTextBox},
                              {form.GetEnableLogCheck, True, form.GetFolderPicker, "", form.GetFolderPickerPanel},
                              {form.GetEnableLogCheck, True, form.GetFolderPicker, missing, form.GetFolderPickerPanel},
                              {form.GetEnableCacheCheck, True, form.GetEnableTraceCheck, True, form.GetRelayHostCombo, "", form.GetRelayHostCombo},
                              {form.GetEnableCacheCheck, True, form.GetEnableTraceCheck, True, form.GetRelayHostCombo, "10.0.0", form.GetRelayHostCombo},
                              {form.GetForwardCheck, True, form.GetForwardServerCombo, "", form.GetForwardServerCombo},
                              {form.GetForwardCheck, True, form.GetForwardServerCombo, "10.0.0", form.GetForwardServerCombo},
                              {form.GetUserTextBox, "u", form.GetServerTextBox},
                              {form.GetServerTextBox, "s", form.GetUserTextBox},
                              {form.GetPathTextBox, "x", form.GetPathTextBox},
                              {form.GetPortTextBox, "x", form.GetPortTextBox})).ToArray())
                      End Sub)
    End Sub

End Class

' Runs a live SMTP connection test from the options form, using the mail server settings the user
' has entered. The click handler first trims the text fields in place. It then checks the fields
' each enabled option requires; on the first gap it switches to the tab holding that control,
' focuses it and shows a toast. Next it builds one or two MailBee SmtpServer entries from the
' controls, connects, says hello, logs in and disconnects, and offers to show the session log. The
' log reaches TextExportForm through a shared field that StoreSmtpLog sets just before that form
' is created.
Imports DevComponents.DotNetBar

Partial Public Class OptionsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Handles the test button. Every validation failure returns before any client or connection
    ''' exists. Once the session starts, every outcome (success, MailBee error or other error) ends
    ''' in a Yes/No prompt that can open the log viewer, and the Finally block always restores the
    ''' button.
    ''' </summary>
    Private Sub TestSmtpSettings(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _testButton.Click

        ' The same value is passed to every TextLookup.GetText call in this method, so each
        ' prompt, toast and auth label is looked up with it.
        Dim iErrMsg As Integer = 6
        Dim server1Auth As String
        Dim server2Auth As String
        Dim proxy As MailBee.Proxy.ProxyServer

        Try
            ' Trimmed text is written back into the controls, so the checks below and the server
            ' properties built later both see the trimmed values. The two password boxes are not
            ' in this list and are sent exactly as typed.
            Me.GetAccountNameTextBox.Text = Me.GetAccountNameTextBox.Text.Trim
            Me.GetEmailAddressTextBox.Text = Me.GetEmailAddressTextBox.Text.Trim
            Me.GetIncomingServerTextBox.Text = Me.GetIncomingServerTextBox.Text.Trim
            Me.GetIncomingUserTextBox.Text = Me.GetIncomingUserTextBox.Text.Trim
            Me.GetIncomingHeloDomainTextBox.Text = Me.GetIncomingHeloDomainTextBox.Text.Trim
            Me.GetIncomingAccountDomainTextBox.Text = Me.GetIncomingAccountDomainTextBox.Text.Trim
            Me.GetIncomingLocalAddressCombo.Text = Me.GetIncomingLocalAddressCombo.Text.Trim
            Me.GetOutgoingServerTextBox.Text = Me.GetOutgoingServerTextBox.Text.Trim
            Me.GetOutgoingUserTextBox.Text = Me.GetOutgoingUserTextBox.Text.Trim
            Me.GetOutgoingHeloDomainTextBox.Text = Me.GetOutgoingHeloDomainTextBox.Text.Trim
            Me.GetOutgoingAccountDomainTextBox.Text = Me.GetOutgoingAccountDomainTextBox.Text.Trim
            Me.GetOutgoingLocalAddressCombo.Text = Me.GetOutgoingLocalAddressCombo.Text.Trim
            Me.GetTargetTextBox.Text = Me.GetTargetTextBox.Text.Trim
            Me.GetServerTextBox.Text = Me.GetServerTextBox.Text.Trim
            Me.GetUserTextBox.Text = Me.GetUserTextBox.Text.Trim
            Me.GetPathTextBox.Text = Me.GetPathTextBox.Text.Trim
            Me.GetPortTextBox.Text = Me.GetPortTextBox.Text.Trim
        Catch ex As Exception

        End Try

        Try
            ' Only the first server name is mandatory. The second server is optional and is added
            ' further down only when its box is not blank.
            If String.IsNullOrWhiteSpace(Me.GetIncomingServerTextBox.Text) Then
                ' Main tab 0 with inner tab 0 is selected before focusing any first-server
                ' control; the second-server checks select inner tab 1 instead.
                Me.GetMainTabControl.SelectedTabIndex = 0
                Me.GetTabControl.SelectedTabIndex = 0
                Me.GetIncomingServerTextBox.Focus()
                ToastNotification.Show(Me.GetIncomingServerTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Return
            End If

            ' User name and password are required only when authentication is ticked. A password
            ' of spaces alone fails IsNullOrWhiteSpace here even though it is never trimmed.
            If Me.GetIncomingAuthCheck.Checked Then
                If String.IsNullOrWhiteSpace(Me.GetIncomingUserTextBox.Text) Then
                    Me.GetMainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 0
                    Me.GetIncomingUserTextBox.Focus()
                    ToastNotification.Show(Me.GetIncomingUserTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
                If String.IsNullOrWhiteSpace(Me.GetIncomingPasswordTextBox.Text) Then
                    Me.GetMainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 0
                    Me.GetIncomingPasswordTextBox.Focus()
                    ToastNotification.Show(Me.GetIncomingPasswordTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If

            If Me.GetIncomingHeloDomainCheck.Checked Then
                If String.IsNullOrWhiteSpace(Me.GetIncomingHeloDomainTextBox.Text) Then
                    Me.GetMainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 0
                    Me.GetIncomingHeloDomainTextBox.Focus()
                    ToastNotification.Show(Me.GetIncomingHeloDomainTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If

            ' A ticked local address needs a non-blank value that also passes
            ' BannerTextModule.IsValidHost; the same test guards the endpoint assignment later.
            If Me.GetIncomingLocalAddressCheck.Checked Then
                If String.IsNullOrWhiteSpace(Me.GetIncomingLocalAddressCombo.Text) Then
                    Me.GetMainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 0
                    Me.GetIncomingLocalAddressCombo.Focus()
                    ToastNotification.Show(Me.GetIncomingLocalAddressCombo, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
                If Not BannerTextModule.IsValidHost(Me.GetIncomingLocalAddressCombo.Text) Then
                    Me.GetMainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 0
                    Me.GetIncomingLocalAddressCombo.Focus()
                    ToastNotification.Show(Me.GetIncomingLocalAddressCombo, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If

            ' These second-server checks depend only on their checkboxes, not on whether a second
            ' server name was entered. A ticked option with a blank field still blocks the test
            ' when the second server box is empty.
            If Me.GetOutgoingAuthCheck.Checked Then
                If String.IsNullOrWhiteSpace(Me.GetOutgoingUserTextBox.Text) Then
                    Me.GetMainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 1
                    Me.GetOutgoingUserTextBox.Focus()
                    ToastNotification.Show(Me.GetOutgoingUserTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
                If String.IsNullOrWhiteSpace(Me.GetOutgoingPasswordTextBox.Text) Then
                    Me.GetMainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 1
                    Me.GetOutgoingPasswordTextBox.Focus()
                    ToastNotification.Show(Me.GetOutgoingPasswordTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If

            If Me.GetOutgoingHeloDomainCheck.Checked Then
                If String.IsNullOrWhiteSpace(Me.GetOutgoingHeloDomainTextBox.Text) Then
                    Me.GetMainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 1
                    Me.GetOutgoingHeloDomainTextBox.Focus()
                    ToastNotification.Show(Me.GetOutgoingHeloDomainTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If

            If Me.GetOutgoingLocalAddressCheck.Checked Then
                If String.IsNullOrWhiteSpace(Me.GetOutgoingLocalAddressCombo.Text) Then
                    Me.GetMainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 1
                    Me.GetOutgoingLocalAddressCombo.Focus()
                    ToastNotification.Show(Me.GetOutgoingLocalAddressCombo, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
                If Not BannerTextModule.IsValidHost(Me.GetOutgoingLocalAddressCombo.Text) Then
                    Me.GetMainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 1
                    Me.GetOutgoingLocalAddressCombo.Focus()
                    ToastNotification.Show(Me.GetOutgoingLocalAddressCombo, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If
        Catch ex As Exception

        End Try

        ' Each click stores a new Smtp instance through AttachSmtpClient before the servers are
        ' built, so the client the test uses is created for this run.
        Me.AttachSmtpClient(New MailBee.SmtpMail.Smtp())
        Dim server1 As New MailBee.SmtpMail.SmtpServer
        Dim server2 As New MailBee.SmtpMail.SmtpServer

        Try
            ' The button stays disabled until the Finally block, which stops a second click from
            ' starting an overlapping test while this one blocks on the network calls.
            Me._testButton.Enabled = False
            Me.GetMainTabControl.Focus()

            server1.Name = Me.GetIncomingServerTextBox.Text
            ' The port comes from the numeric input, not from the trimmed port text box above.
            server1.Port = Me.GetIncomingPortInput.Value

            ' The combo's text is compared, in order, against looked-up strings, and the first
            ' match decides the AuthMethods value. If nothing matches, AuthMethods keeps whatever
            ' the new SmtpServer already holds.
            If Me.GetIncomingAuthCheck.Checked Then
                server1.AccountName = Me.GetIncomingUserTextBox.Text
                server1.Password = Me.GetIncomingPasswordTextBox.Text
                server1Auth = Me.GetIncomingAuthCombo.Text
                If server1Auth = TextLookup.GetText("", iErrMsg) Then
                    server1.AuthMethods = CType(4095, MailBee.AuthenticationMethods)
                ElseIf server1Auth = TextLookup.GetText("", iErrMsg) Then
                    server1.AuthMethods = CType(8, MailBee.AuthenticationMethods)
                ElseIf server1Auth = TextLookup.GetText("", iErrMsg) Then
                    server1.AuthMethods = CType(32, MailBee.AuthenticationMethods)
                ElseIf server1Auth = TextLookup.GetText("", iErrMsg) Then
                    server1.AuthMethods = CType(64, MailBee.AuthenticationMethods)
                ElseIf server1Auth = TextLookup.GetText("", iErrMsg) Then
                    server1.AuthMethods = CType(512, MailBee.AuthenticationMethods)
                ElseIf server1Auth = TextLookup.GetText("", iErrMsg) Then
                    server1.AuthMethods = CType(128, MailBee.AuthenticationMethods)
                End If
            Else
                server1.AuthMethods = MailBee.AuthenticationMethods.None
            End If

            ' HelloDomain and AccountDomain are set only when their boxes are ticked; otherwise
            ' the server keeps its own values.
            If Me.GetIncomingHeloDomainCheck.Checked Then
                server1.HelloDomain = Me.GetIncomingHeloDomainTextBox.Text
            End If

            If Me.GetIncomingAccountDomainCheck.Checked Then
                server1.AccountDomain = Me.GetIncomingAccountDomainTextBox.Text
            End If

            ' IPAddress.Parse accepts only an IP literal. If the text passes IsValidHost but is
            ' not an address, Parse throws and the general Exception handler below reports the
            ' message.
            If Me.GetIncomingLocalAddressCheck.Checked AndAlso BannerTextModule.IsValidHost(Me.GetIncomingLocalAddressCombo.Text) Then
                ' The endpoint pairs the chosen local address with the local port input.
                server1.LocalEndPoint = New System.Net.IPEndPoint(System.Net.IPAddress.Parse(Me.GetIncomingLocalAddressCombo.Text), Me.GetIncomingLocalPortInput.Value)
            End If

            ' Ticked with the "if supported" box also ticked maps to UseStartTls, ticked alone
            ' maps to OnConnect, and unticked maps to Manual. The SSL protocol is read only in the
            ' ticked case.
            If Me.GetIncomingStartTlsCheck.Checked Then
                If Me.GetIncomingStartTlsIfSupportedCheck.Checked Then
                    server1.SslMode = MailBee.Security.SslStartupMode.UseStartTls
                Else
                    server1.SslMode = MailBee.Security.SslStartupMode.OnConnect
                End If
                ' The selected ComboItem's Value is converted to Int32 and cast to
                ' SecurityProtocol, so each item's Value must hold a number that SecurityProtocol
                ' accepts.
                server1.SslProtocol = CType(Convert.ToInt32(TryCast(Me.GetIncomingSslProtocolCombo.SelectedItem, DevComponents.Editors.ComboItem).Value), MailBee.Security.SecurityProtocol)
            Else
                server1.SslMode = MailBee.Security.SslStartupMode.Manual
            End If

            ' The server's own Proxy object is handed to ProxyConfigurator.Configure before the
            ' server joins the client's list.
            proxy = server1.Proxy
            ProxyConfigurator.Configure(proxy)
            ' The first server gets priority 0 and the optional second server gets 1, so the two
            ' entries carry distinct ranks in SmtpServers.
            server1.Priority = 0
            Me.GetSmtpClient.SmtpServers.Add(server1)

            ' The second server repeats the first server's build steps, reading every value from
            ' the outgoing controls instead.
            If Not String.IsNullOrWhiteSpace(Me.GetOutgoingServerTextBox.Text) Then
                server2.Name = Me.GetOutgoingServerTextBox.Text
                server2.Port = Me.GetOutgoingPortInput.Value

                If Me.GetOutgoingAuthCheck.Checked Then
                    server2.AccountName = Me.GetOutgoingUserTextBox.Text
                    server2.Password = Me.GetOutgoingPasswordTextBox.Text
                    server2Auth = Me.GetOutgoingAuthCombo.Text
                    If server2Auth = TextLookup.GetText("", iErrMsg) Then
                        server2.AuthMethods = CType(4095, MailBee.AuthenticationMethods)
                    ElseIf server2Auth = TextLookup.GetText("", iErrMsg) Then
                        server2.AuthMethods = CType(8, MailBee.AuthenticationMethods)
                    ElseIf server2Auth = TextLookup.GetText("", iErrMsg) Then
                        server2.AuthMethods = CType(32, MailBee.AuthenticationMethods)
                    ElseIf server2Auth = TextLookup.GetText("", iErrMsg) Then
                        server2.AuthMethods = CType(64, MailBee.AuthenticationMethods)
                    ElseIf server2Auth = TextLookup.GetText("", iErrMsg) Then
                        server2.AuthMethods = CType(512, MailBee.AuthenticationMethods)
                    ElseIf server2Auth = TextLookup.GetText("", iErrMsg) Then
                        server2.AuthMethods = CType(128, MailBee.AuthenticationMethods)
                    End If
                Else
                    server2.AuthMethods = MailBee.AuthenticationMethods.None
                End If

                If Me.GetOutgoingHeloDomainCheck.Checked Then
                    server2.HelloDomain = Me.GetOutgoingHeloDomainTextBox.Text
                End If

                If Me.GetOutgoingAccountDomainCheck.Checked Then
                    server2.AccountDomain = Me.GetOutgoingAccountDomainTextBox.Text
                End If

                If Me.GetOutgoingLocalAddressCheck.Checked AndAlso BannerTextModule.IsValidHost(Me.GetOutgoingLocalAddressCombo.Text) Then
                    server2.LocalEndPoint = New System.Net.IPEndPoint(System.Net.IPAddress.Parse(Me.GetOutgoingLocalAddressCombo.Text), Me.GetOutgoingLocalPortInput.Value)
                End If

                If Me.GetOutgoingStartTlsCheck.Checked Then
                    If Me.GetOutgoingStartTlsIfSupportedCheck.Checked Then
                        server2.SslMode = MailBee.Security.SslStartupMode.UseStartTls
                    Else
                        server2.SslMode = MailBee.Security.SslStartupMode.OnConnect
                    End If
                    ' The SSL protocol for the second server comes from GetOutgoingSecurityCombo,
                    ' whose selected item is converted the same way as for the first server.
                    server2.SslProtocol = CType(Convert.ToInt32(TryCast(Me.GetOutgoingSecurityCombo.SelectedItem, DevComponents.Editors.ComboItem).Value), MailBee.Security.SecurityProtocol)
                Else
                    server2.SslMode = MailBee.Security.SslStartupMode.Manual
                End If

                proxy = server2.Proxy
                ProxyConfigurator.Configure(proxy)
                server2.Priority = 1
                Me.GetSmtpClient.SmtpServers.Add(server2)
            End If

            ' The in-memory log must be switched on before Connect so the whole session is
            ' captured for GetMemoryLog in StoreSmtpLog. Set later, the early exchange would be
            ' missing.
            Me.GetSmtpClient.Log.MemoryLog = True
            Me.GetSmtpClient.Log.Enabled = True
            ' Connect, Hello and Login must run in this order: the SMTP greeting has to follow the
            ' connection and come before authentication. Disconnect runs only if all three
            ' succeed; any failure jumps to a handler and leaves cleanup to Finally.
            Me.GetSmtpClient.Connect()
            Me.GetSmtpClient.Hello()
            Me.GetSmtpClient.Login()
            Me.GetSmtpClient.Disconnect()

            ' On success the user is asked whether to view the log. Yes stores the log and opens
            ' the viewer modally; the Using block disposes it once it closes.
            If MessageBoxEx.Show(Me, TextLookup.GetText("", iErrMsg), Me._testButton.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' get log
                Me.StoreSmtpLog(Me.GetSmtpClient.Log)
                Using frmLog As New TextExportForm
                    frmLog.ShowDialog(Me)
                End Using
            End If

        Catch ex As MailBee.MailBeeException
            ' MailBeeException is caught before the general Exception, so library failures show
            ' their numeric error code and the text from LogTextModule.GetErrorCodeText between
            ' looked-up fragments.
            If MessageBoxEx.Show(Me, TextLookup.GetText("", iErrMsg) & ex.ErrorCode.ToString() & TextLookup.GetText("", iErrMsg) & LogTextModule.GetErrorCodeText(ex.ErrorCode) & TextLookup.GetText("", iErrMsg), Me._testButton.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' get log
                Me.StoreSmtpLog(Me.GetSmtpClient.Log)
                Using frmError As New TextExportForm
                    frmError.ShowDialog(Me)
                End Using
            End If

        Catch ex As Exception
            ' Any other failure, including a bad local address passed to IPAddress.Parse, shows
            ' the exception message after HeaderTextModule.CleanText, followed by a looked-up
            ' prompt.
            If MessageBoxEx.Show(Me, HeaderTextModule.CleanText(ex.Message) & TextLookup.GetText("", iErrMsg), Me._testButton.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' get log
                Me.StoreSmtpLog(Me.GetSmtpClient.Log)
                Using frmError As New TextExportForm
                    frmError.ShowDialog(Me)
                End Using
            End If

        Finally
            ' A failure after Connect leaves the session open, so the client is disconnected here
            ' when IsConnected is still true. Focus then goes back to the re-enabled button.
            If Me.GetSmtpClient.IsConnected Then Me.GetSmtpClient.Disconnect()
            Me._testButton.Enabled = True
            Me._testButton.Focus()

        End Try

    End Sub

    ''' <summary>
    ''' Replaces the client held in _smtpClient; the test calls this once per click with a new
    ''' instance before adding any servers.
    ''' </summary>
    Private Sub AttachSmtpClient(ByVal smtp As MailBee.SmtpMail.Smtp)
        _smtpClient = smtp
    End Sub

    ''' <summary>
    ''' Hands the session log of the test to the log viewer that opens next.
    ''' </summary>
    Private Sub StoreSmtpLog(ByVal log As MailBee.Logger)
        ' _cachedText is a shared field on TextExportForm. Each caller sets it right before
        ' creating the viewer, so the viewer shows the log of the session that just ended.
        TextExportForm._cachedText = log.GetMemoryLog()
    End Sub

End Class

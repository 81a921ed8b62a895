Imports DevComponents.DotNetBar

Partial Public Class OptionsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub TestSmtpSettings(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iErrMsg As Integer = 6
        Dim server1Auth As String
        Dim server2Auth As String
        Dim proxy As MailBee.Proxy.ProxyServer

        Try
            Me.ExtraTextBox1.Text = Me.ExtraTextBox1.Text.Trim
            Me.ExtraTextBox2.Text = Me.ExtraTextBox2.Text.Trim
            Me.GetFirstTextBox.Text = Me.GetFirstTextBox.Text.Trim
            Me.Server1UserTextBox.Text = Me.Server1UserTextBox.Text.Trim
            Me.GetThirdTextBox.Text = Me.GetThirdTextBox.Text.Trim
            Me.GetSecondTextBox.Text = Me.GetSecondTextBox.Text.Trim
            Me.GetComboBox.Text = Me.GetComboBox.Text.Trim
            Me.Server2HostTextBox.Text = Me.Server2HostTextBox.Text.Trim
            Me.Server2UserTextBox.Text = Me.Server2UserTextBox.Text.Trim
            Me.GetPathTextBox2.Text = Me.GetPathTextBox2.Text.Trim
            Me.Server2DomainTextBox.Text = Me.Server2DomainTextBox.Text.Trim
            Me.Server2LocalIpTextBox.Text = Me.Server2LocalIpTextBox.Text.Trim
            Me.ExtraTextBox3.Text = Me.ExtraTextBox3.Text.Trim
            Me.GetServerTextBox.Text = Me.GetServerTextBox.Text.Trim
            Me.GetUserTextBox.Text = Me.GetUserTextBox.Text.Trim
            Me.GetPathTextBox.Text = Me.GetPathTextBox.Text.Trim
            Me.GetPortTextBox.Text = Me.GetPortTextBox.Text.Trim
        Catch ex As Exception

        End Try

        Try
            If String.IsNullOrWhiteSpace(Me.GetFirstTextBox.Text) Then
                Me.MainTabControl.SelectedTabIndex = 0
                Me.GetTabControl.SelectedTabIndex = 0
                Me.GetFirstTextBox.Focus()
                ToastNotification.Show(Me.GetFirstTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Return
            End If

            If Me.Server1AuthCheck.Checked Then
                If String.IsNullOrWhiteSpace(Me.Server1UserTextBox.Text) Then
                    Me.MainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 0
                    Me.Server1UserTextBox.Focus()
                    ToastNotification.Show(Me.Server1UserTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
                If String.IsNullOrWhiteSpace(Me.Server1PasswordTextBox.Text) Then
                    Me.MainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 0
                    Me.Server1PasswordTextBox.Focus()
                    ToastNotification.Show(Me.Server1PasswordTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If

            If Me.GetFourthCheckBox.Checked Then
                If String.IsNullOrWhiteSpace(Me.GetThirdTextBox.Text) Then
                    Me.MainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 0
                    Me.GetThirdTextBox.Focus()
                    ToastNotification.Show(Me.GetThirdTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If

            If Me.GetSecondCheckBox.Checked Then
                If String.IsNullOrWhiteSpace(Me.GetComboBox.Text) Then
                    Me.MainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 0
                    Me.GetComboBox.Focus()
                    ToastNotification.Show(Me.GetComboBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
                If Not BannerTextModule.IsValidHost(Me.GetComboBox.Text) Then
                    Me.MainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 0
                    Me.GetComboBox.Focus()
                    ToastNotification.Show(Me.GetComboBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If

            If Me.Server2AuthCheck.Checked Then
                If String.IsNullOrWhiteSpace(Me.Server2UserTextBox.Text) Then
                    Me.MainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 1
                    Me.Server2UserTextBox.Focus()
                    ToastNotification.Show(Me.Server2UserTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
                If String.IsNullOrWhiteSpace(Me.Server2PasswordTextBox.Text) Then
                    Me.MainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 1
                    Me.Server2PasswordTextBox.Focus()
                    ToastNotification.Show(Me.Server2PasswordTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If

            If Me.GetConfirmCheck.Checked Then
                If String.IsNullOrWhiteSpace(Me.GetPathTextBox2.Text) Then
                    Me.MainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 1
                    Me.GetPathTextBox2.Focus()
                    ToastNotification.Show(Me.GetPathTextBox2, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If

            If Me.Server2LocalIpCheck.Checked Then
                If String.IsNullOrWhiteSpace(Me.Server2LocalIpTextBox.Text) Then
                    Me.MainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 1
                    Me.Server2LocalIpTextBox.Focus()
                    ToastNotification.Show(Me.Server2LocalIpTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
                If Not BannerTextModule.IsValidHost(Me.Server2LocalIpTextBox.Text) Then
                    Me.MainTabControl.SelectedTabIndex = 0
                    Me.GetTabControl.SelectedTabIndex = 1
                    Me.Server2LocalIpTextBox.Focus()
                    ToastNotification.Show(Me.Server2LocalIpTextBox, TextLookup.GetText("", iErrMsg), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Return
                End If
            End If
        Catch ex As Exception

        End Try

        Me.AttachSmtpClient(New MailBee.SmtpMail.Smtp())
        Dim server1 As New MailBee.SmtpMail.SmtpServer
        Dim server2 As New MailBee.SmtpMail.SmtpServer

        Try
            Me.TestButton.Enabled = False
            Me.MainTabControl.Focus()

            server1.Name = Me.GetFirstTextBox.Text
            server1.Port = Me.GetSecondIntegerInput.Value

            If Me.Server1AuthCheck.Checked Then
                server1.AccountName = Me.Server1UserTextBox.Text
                server1.Password = Me.Server1PasswordTextBox.Text
                server1Auth = Me.Server1AuthMethodCombo.Text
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

            If Me.GetFourthCheckBox.Checked Then
                server1.HelloDomain = Me.GetThirdTextBox.Text
            End If

            If Me.GetThirdCheckBox.Checked Then
                server1.AccountDomain = Me.GetSecondTextBox.Text
            End If

            If BannerTextModule.IsValidHost(Me.GetComboBox.Text) Then
                server1.LocalEndPoint = New System.Net.IPEndPoint(System.Net.IPAddress.Parse(Me.GetComboBox.Text), Me.GetFirstIntegerInput.Value)
            End If

            If Me.Server1SslCheck.Checked Then
                If Me.GetPreviewCheck.Checked Then
                    server1.SslMode = MailBee.Security.SslStartupMode.UseStartTls
                Else
                    server1.SslMode = MailBee.Security.SslStartupMode.OnConnect
                End If
                server1.SslProtocol = CType(Convert.ToInt32(TryCast(Me.GetFormatComboBox.SelectedItem, DevComponents.Editors.ComboItem).Value), MailBee.Security.SecurityProtocol)
            Else
                server1.SslMode = MailBee.Security.SslStartupMode.Manual
            End If

            proxy = server1.Proxy
            ProxyConfigurator.Configure(proxy)
            server1.Priority = 0
            Me.GetSmtpClient.SmtpServers.Add(server1)

            If Not String.IsNullOrWhiteSpace(Me.Server2HostTextBox.Text) Then
                server2.Name = Me.Server2HostTextBox.Text
                server2.Port = Me.Server2PortInput.Value

                If Me.Server2AuthCheck.Checked Then
                    server2.AccountName = Me.Server2UserTextBox.Text
                    server2.Password = Me.Server2PasswordTextBox.Text
                    server2Auth = Me.Server2AuthMethodCombo.Text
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

                If Me.GetConfirmCheck.Checked Then
                    server2.HelloDomain = Me.GetPathTextBox2.Text
                End If

                If Me.Server2DomainCheck.Checked Then
                    server2.AccountDomain = Me.Server2DomainTextBox.Text
                End If

                If BannerTextModule.IsValidHost(Me.Server2LocalIpTextBox.Text) Then
                    server2.LocalEndPoint = New System.Net.IPEndPoint(System.Net.IPAddress.Parse(Me.Server2LocalIpTextBox.Text), Me.Server2LocalPortInput.Value)
                End If

                If Me.Server2SslCheck.Checked Then
                    If Me.Server2StartTlsCheck.Checked Then
                        server2.SslMode = MailBee.Security.SslStartupMode.UseStartTls
                    Else
                        server2.SslMode = MailBee.Security.SslStartupMode.OnConnect
                    End If
                    server2.SslProtocol = CType(Convert.ToInt32(TryCast(Me.Server2SslProtocolCombo.SelectedItem, DevComponents.Editors.ComboItem).Value), MailBee.Security.SecurityProtocol)
                Else
                    server2.SslMode = MailBee.Security.SslStartupMode.Manual
                End If

                proxy = server2.Proxy
                ProxyConfigurator.Configure(proxy)
                server2.Priority = 1
                Me.GetSmtpClient.SmtpServers.Add(server2)
            End If

            Me.GetSmtpClient.Log.MemoryLog = True
            Me.GetSmtpClient.Log.Enabled = True
            Me.GetSmtpClient.Connect()
            Me.GetSmtpClient.Hello()
            Me.GetSmtpClient.Login()
            Me.GetSmtpClient.Disconnect()

            If MessageBoxEx.Show(Me, TextLookup.GetText("", iErrMsg), Me.TestButton.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' get log
                Me.StoreSmtpLog(Me.GetSmtpClient.Log)
                Using frmLog As New TextExportForm
                    frmLog.ShowDialog(Me)
                End Using
            End If

        Catch ex As MailBee.MailBeeException
            If MessageBoxEx.Show(Me, TextLookup.GetText("", iErrMsg) & ex.ErrorCode.ToString() & TextLookup.GetText("", iErrMsg) & LogTextModule.a(ex.ErrorCode) & TextLookup.GetText("", iErrMsg), Me.TestButton.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' get log
                Me.StoreSmtpLog(Me.GetSmtpClient.Log)
                Using frmError As New TextExportForm
                    frmError.ShowDialog(Me)
                End Using
            End If

        Catch ex As Exception
            If MessageBoxEx.Show(Me, HeaderTextModule.CleanText(ex.Message) & TextLookup.GetText("", iErrMsg), Me.TestButton.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' get log
                Me.StoreSmtpLog(Me.GetSmtpClient.Log)
                Using frmError As New TextExportForm
                    frmError.ShowDialog(Me)
                End Using
            End If

        Finally
            Me.TestButton.Enabled = True
            Me.TestButton.Focus()

        End Try

    End Sub

End Class

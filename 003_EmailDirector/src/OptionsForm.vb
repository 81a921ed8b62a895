Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports MailBee.Security
Imports System.Data.OleDb

Partial Public Class OptionsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub SaveSettings(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim textId As Integer = 4
        Dim alertSymbol As Char

        Try
            ' ------ Trim the necessary textboxes
            GetAccountNameTextBox().Text = GetAccountNameTextBox().Text.Trim
            GetEmailAddressTextBox().Text = GetEmailAddressTextBox().Text.Trim
            GetIncomingServerTextBox().Text = GetIncomingServerTextBox().Text.Trim
            GetIncomingUserTextBox().Text = GetIncomingUserTextBox().Text.Trim
            GetIncomingHeloDomainTextBox().Text = GetIncomingHeloDomainTextBox().Text.Trim
            GetIncomingAccountDomainTextBox().Text = GetIncomingAccountDomainTextBox().Text.Trim
            GetIncomingLocalAddressTextBox().Text = GetIncomingLocalAddressTextBox().Text.Trim
            GetOutgoingServerTextBox().Text = GetOutgoingServerTextBox().Text.Trim
            GetOutgoingUserTextBox().Text = GetOutgoingUserTextBox().Text.Trim
            GetOutgoingAccountDomainTextBox().Text = GetOutgoingAccountDomainTextBox().Text.Trim
            GetOutgoingLocalAddressTextBox().Text = GetOutgoingLocalAddressTextBox().Text.Trim
            GetSecondModeTextBox().Text = GetSecondModeTextBox().Text.Trim
            GetReportUserTextBox().Text = GetReportUserTextBox().Text.Trim
            GetReportPasswordTextBox().Text = GetReportPasswordTextBox().Text.Trim
            GetReportSenderTextBox().Text = GetReportSenderTextBox().Text.Trim
            GetReportRecipientTextBox().Text = GetReportRecipientTextBox().Text.Trim
        Catch
        End Try

        Try
            If String.IsNullOrWhiteSpace(GetAccountNameTextBox().Text) Then
                GetMainTabControl().SelectedTabIndex = 0
                GetServerTabControl().SelectedTabIndex = 0
                GetAccountNameTextBox().Focus()
                ToastNotification.Show(GetAccountNameTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            ' With an account name the form stays open until its entries pass the checks below; without one it closes unsaved.
            e.Cancel = True

            If String.IsNullOrWhiteSpace(GetEmailAddressTextBox().Text) Then
                GetMainTabControl().SelectedTabIndex = 0
                GetServerTabControl().SelectedTabIndex = 0
                GetEmailAddressTextBox().Focus()
                ToastNotification.Show(GetEmailAddressTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            If Not BannerTextModule.IsValidEmail(GetEmailAddressTextBox().Text) Then
                GetMainTabControl().SelectedTabIndex = 0
                GetServerTabControl().SelectedTabIndex = 0
                GetEmailAddressTextBox().Focus()
                ToastNotification.Show(GetEmailAddressTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(GetIncomingServerTextBox().Text) Then
                GetMainTabControl().SelectedTabIndex = 0
                GetServerTabControl().SelectedTabIndex = 0
                GetIncomingServerTextBox().Focus()
                ToastNotification.Show(GetIncomingServerTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            If GetIncomingAuthCheck().Checked Then
                If String.IsNullOrWhiteSpace(GetIncomingUserTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 0
                    GetServerTabControl().SelectedTabIndex = 0
                    GetIncomingUserTextBox().Focus()
                    ToastNotification.Show(GetIncomingUserTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
                If String.IsNullOrWhiteSpace(GetIncomingPasswordTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 0
                    GetServerTabControl().SelectedTabIndex = 0
                    GetIncomingPasswordTextBox().Focus()
                    ToastNotification.Show(GetIncomingPasswordTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            If GetIncomingHeloDomainCheck().Checked Then
                If String.IsNullOrWhiteSpace(GetIncomingHeloDomainTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 0
                    GetServerTabControl().SelectedTabIndex = 0
                    GetIncomingHeloDomainTextBox().Focus()
                    ToastNotification.Show(GetIncomingHeloDomainTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            If GetIncomingLocalAddressCheck().Checked Then
                If String.IsNullOrWhiteSpace(GetIncomingLocalAddressTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 0
                    GetServerTabControl().SelectedTabIndex = 0
                    GetIncomingLocalAddressTextBox().Focus()
                    ToastNotification.Show(GetIncomingLocalAddressTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
                If Not BannerTextModule.IsValidHost(GetIncomingLocalAddressTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 0
                    GetServerTabControl().SelectedTabIndex = 0
                    GetIncomingLocalAddressTextBox().Focus()
                    ToastNotification.Show(GetIncomingLocalAddressTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            If GetOutgoingAuthCheck().Checked Then
                If String.IsNullOrWhiteSpace(GetOutgoingUserTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 0
                    GetServerTabControl().SelectedTabIndex = 1
                    GetOutgoingUserTextBox().Focus()
                    ToastNotification.Show(GetOutgoingUserTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
                If String.IsNullOrWhiteSpace(GetOutgoingPasswordTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 0
                    GetServerTabControl().SelectedTabIndex = 1
                    GetOutgoingPasswordTextBox().Focus()
                    ToastNotification.Show(GetOutgoingPasswordTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            If GetOutgoingHeloDomainCheck().Checked Then
                If String.IsNullOrWhiteSpace(GetOutgoingHeloDomainTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 0
                    GetServerTabControl().SelectedTabIndex = 1
                    GetOutgoingHeloDomainTextBox().Focus()
                    ToastNotification.Show(GetOutgoingHeloDomainTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            If GetOutgoingLocalAddressCheck().Checked Then
                If String.IsNullOrWhiteSpace(GetOutgoingLocalAddressTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 0
                    GetServerTabControl().SelectedTabIndex = 1
                    GetOutgoingLocalAddressTextBox().Focus()
                    ToastNotification.Show(GetOutgoingLocalAddressTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
                If Not BannerTextModule.IsValidHost(GetOutgoingLocalAddressTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 0
                    GetServerTabControl().SelectedTabIndex = 1
                    GetOutgoingLocalAddressTextBox().Focus()
                    ToastNotification.Show(GetOutgoingLocalAddressTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            If GetSecondModeOption().Checked Then
                If String.IsNullOrWhiteSpace(GetSecondModeTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 1
                    GetSecondModeTextBox().Focus()
                    ToastNotification.Show(GetSecondModeTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            If GetThirdModeOption().Checked Then
                If String.IsNullOrWhiteSpace(GetThirdModeSelector().SelectedPath) Then
                    GetMainTabControl().SelectedTabIndex = 1
                    GetThirdModeControl().Focus()
                    ToastNotification.Show(GetThirdModeControl(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
                If GetThirdModeSelector().IsEmpty Then
                    GetMainTabControl().SelectedTabIndex = 1
                    GetThirdModeControl().Focus()
                    ToastNotification.Show(GetThirdModeControl(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            If GetFourthModeOption().Checked AndAlso GetSecondDeliveryOption().Checked Then
                If String.IsNullOrWhiteSpace(GetRelayServerTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 1
                    GetRelayServerTextBox().Focus()
                    ToastNotification.Show(GetRelayServerTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
                If Not BannerTextModule.IsValidHost(GetRelayServerTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 1
                    GetRelayServerTextBox().Focus()
                    ToastNotification.Show(GetRelayServerTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            If GetForwardCheck().Checked Then
                If String.IsNullOrWhiteSpace(GetForwardServerTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 1
                    GetForwardServerTextBox().Focus()
                    ToastNotification.Show(GetForwardServerTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
                If Not BannerTextModule.IsValidHost(GetForwardServerTextBox().Text) Then
                    GetMainTabControl().SelectedTabIndex = 1
                    GetForwardServerTextBox().Focus()
                    ToastNotification.Show(GetForwardServerTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If
        Catch
        End Try

        Try
            If GetCertificateCheck().Checked Then
                Using store As New CertificateStore(TextLookup.GetText("", textId), CType(10, CertStoreType), Nothing)
                    Dim certificates As CertificateCollection = store.FindCertificates(GetEmailAddressTextBox().Text, CType(32, CertificateFields))
                    If certificates.Count = 0 OrElse Not certificates(0).HasPrivateKey Then
                        GetMainTabControl().SelectedTabIndex = 2
                        GetCertificateCheck().Focus()
                        alertSymbol = ChrW(&HF0F3)
                        DesktopAlert.Show(TextLookup.GetText("", textId) & GetEmailAddressTextBox().Text, alertSymbol.ToString, eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, New Action(Of Long)(AddressOf AppState.OnAlertClick))
                        Exit Sub
                    End If
                    CachedTextModule.UseCertificates(certificates)
                End Using
            End If
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        Try
            If Not String.IsNullOrWhiteSpace(GetReportPasswordTextBox().Text) AndAlso String.IsNullOrWhiteSpace(GetReportUserTextBox().Text) Then
                GetMainTabControl().SelectedTabIndex = 2
                GetReportUserTextBox().Focus()
                ToastNotification.Show(GetReportUserTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            If Not String.IsNullOrWhiteSpace(GetReportUserTextBox().Text) AndAlso String.IsNullOrWhiteSpace(GetReportPasswordTextBox().Text) Then
                GetMainTabControl().SelectedTabIndex = 2
                GetReportPasswordTextBox().Focus()
                ToastNotification.Show(GetReportPasswordTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            If Not String.IsNullOrWhiteSpace(GetReportSenderTextBox().Text) AndAlso Not BannerTextModule.IsValidEmail(GetReportSenderTextBox().Text) Then
                GetMainTabControl().SelectedTabIndex = 2
                GetReportSenderTextBox().Focus()
                ToastNotification.Show(GetReportSenderTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            If Not String.IsNullOrWhiteSpace(GetReportRecipientTextBox().Text) AndAlso Not BannerTextModule.IsValidEmail(GetReportRecipientTextBox().Text) Then
                GetMainTabControl().SelectedTabIndex = 2
                GetReportRecipientTextBox().Focus()
                ToastNotification.Show(GetReportRecipientTextBox(), TextLookup.GetText("", textId), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If
        Catch
        End Try

        ' The entries passed: the form closes after the save below, whatever it meets.
        e.Cancel = False
        Try
            Dim accountKey As String = GetEmailAddressTextBox().Text.Replace(TextLookup.GetText("", textId), TextLookup.GetText("", textId))
            Using connection As New OleDbConnection(AppState.SettingsConnectionString)
                connection.Open()

                ' Check if existing
                Using checkCommand As New OleDbCommand(TextLookup.GetText("", textId), connection)
                    checkCommand.Parameters.AddWithValue(TextLookup.GetText("", textId), accountKey)
                    Using reader As OleDbDataReader = checkCommand.ExecuteReader
                        reader.Read()
                        If reader.HasRows = False Then
                            Using saveCommand As New OleDbCommand(TextLookup.GetText("", textId), connection)
                                With saveCommand
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetAccountNameTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetEmailAddressTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetIncomingServerTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetIncomingPortInput().Value.ToString)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetIncomingAuthCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetIncomingUserTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), HexCodec.Encode(GetIncomingPasswordTextBox().Text))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), TryCast(GetIncomingAuthMethodCombo().SelectedItem, ComboItem).Value.ToString)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetIncomingHeloDomainCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetIncomingHeloDomainTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetIncomingAccountDomainCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetIncomingAccountDomainTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetIncomingLocalAddressTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetIncomingLocalPortInput().Value.ToString)

                                    Dim incomingSslMode As SslStartupMode = SslStartupMode.Manual
                                    Select Case GetIncomingSslCheck().Checked
                                        Case False
                                            incomingSslMode = SslStartupMode.Manual
                                        Case True
                                            Select Case GetIncomingStartTlsCheck().Checked
                                                Case False
                                                    incomingSslMode = SslStartupMode.OnConnect
                                                Case True
                                                    incomingSslMode = SslStartupMode.UseStartTls
                                            End Select
                                    End Select

                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), incomingSslMode)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), TryCast(GetIncomingSslProtocolCombo().SelectedItem, ComboItem).Value.ToString)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetOutgoingServerTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetOutgoingPortInput().Value.ToString)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetOutgoingAuthCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetOutgoingUserTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), HexCodec.Encode(GetOutgoingPasswordTextBox().Text))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), TryCast(GetOutgoingAuthMethodCombo().SelectedItem, ComboItem).Value.ToString)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetOutgoingHeloDomainCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetOutgoingHeloDomainTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetOutgoingAccountDomainCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetOutgoingAccountDomainTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetOutgoingLocalAddressTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetOutgoingLocalPortInput().Value.ToString)

                                    Dim outgoingSslMode As SslStartupMode = SslStartupMode.Manual
                                    Select Case GetOutgoingSslCheck().Checked
                                        Case False
                                            outgoingSslMode = SslStartupMode.Manual
                                        Case True
                                            Select Case GetOutgoingStartTlsCheck().Checked
                                                Case False
                                                    outgoingSslMode = SslStartupMode.OnConnect
                                                Case True
                                                    outgoingSslMode = SslStartupMode.UseStartTls
                                            End Select
                                    End Select

                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), outgoingSslMode)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), TryCast(GetOutgoingSslProtocolCombo().SelectedItem, ComboItem).Value.ToString)

                                    If GetFirstModeOption().Checked Then
                                        .Parameters.AddWithValue(TextLookup.GetText("", textId), TextLookup.GetText("", textId))
                                    ElseIf GetSecondModeOption().Checked Then
                                        .Parameters.AddWithValue(TextLookup.GetText("", textId), TextLookup.GetText("", textId))
                                    ElseIf GetThirdModeOption().Checked Then
                                        .Parameters.AddWithValue(TextLookup.GetText("", textId), TextLookup.GetText("", textId))
                                    ElseIf GetFourthModeOption().Checked Then
                                        .Parameters.AddWithValue(TextLookup.GetText("", textId), TextLookup.GetText("", textId))
                                    End If

                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), TryCast(GetModeFormatCombo().SelectedItem, ComboItem).Value.ToString)

                                    If GetArchiveCheckBox().Checked Then
                                        .Parameters.AddWithValue(TextLookup.GetText("", textId), TextLookup.GetText("", textId))
                                    ElseIf GetHiddenCheckBox().Checked Then
                                        .Parameters.AddWithValue(TextLookup.GetText("", textId), TextLookup.GetText("", textId))
                                    ElseIf GetReadOnlyCheckBox().Checked Then
                                        .Parameters.AddWithValue(TextLookup.GetText("", textId), TextLookup.GetText("", textId))
                                    End If

                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetSecondModeTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetSecondModeDetailTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetThirdModeSelector().SelectedPath)

                                    If GetFirstDeliveryOption().Checked Then
                                        .Parameters.AddWithValue(TextLookup.GetText("", textId), TextLookup.GetText("", textId))
                                    ElseIf GetSecondDeliveryOption().Checked Then
                                        .Parameters.AddWithValue(TextLookup.GetText("", textId), TextLookup.GetText("", textId))
                                    End If

                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetRelayServerTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetRelayAuthCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetRelaySslCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetForwardServerTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetForwardPortInput().Value.ToString)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetFilterCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetFilterTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetFilterLimitInput().Value.ToString)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetFilterPatternTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), TryCast(GetFilterActionCombo().SelectedItem, ComboItem).Value.ToString)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), TryCast(GetFilterTargetCombo().SelectedItem, ComboItem).Value.ToString)

                                    Dim protocolText As String = TextLookup.GetText("", textId)
                                    Dim protocolItem As ComboItem = TryCast(GetSecurityProtocolCombo().SelectedItem, ComboItem)
                                    If protocolItem IsNot Nothing AndAlso protocolItem.Value IsNot Nothing Then
                                        protocolText = protocolItem.Value.ToString.Replace(TextLookup.GetText("", textId), TextLookup.GetText("", textId))
                                    End If

                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), protocolText)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetSignMessagesCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetSystemCheckBox().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetCertificateCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetPreviewCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetAutoSaveCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), AppState.ToDbFlag(GetShowTooltipsCheck().Checked))
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), TryCast(GetSecurityModeCombo().SelectedItem, ComboItem).Value.ToString)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), TryCast(GetSecurityLevelCombo().SelectedItem, ComboItem).Value.ToString)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetReportUserTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetReportPasswordTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetReportSenderTextBox().Text)
                                    .Parameters.AddWithValue(TextLookup.GetText("", textId), GetReportRecipientTextBox().Text)

                                    .ExecuteNonQuery()
                                    .Parameters.Clear()
                                End With
                            End Using
                            reader.Close()
                        Else
                            alertSymbol = ChrW(&HF0F3)
                            DesktopAlert.Show(TextLookup.GetText("", textId) & GetEmailAddressTextBox().Text.Trim, alertSymbol.ToString, eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, New Action(Of Long)(AddressOf AppState.OnAlertClick))
                            e.Cancel = True
                            reader.Close()
                            connection.Close()
                            Exit Sub
                        End If
                    End Using
                    checkCommand.Parameters.Clear()
                End Using
                connection.Close()
            End Using

            AppState.IsReportEnabled = True
            AppState.ExportFormat = GetAccountNameTextBox().Text
            AppState.ExportFolder = GetEmailAddressTextBox().Text

            If GetFirstModeOption().Checked Then
                AppState.ImportFolder = TextLookup.GetText("", textId)
            ElseIf GetSecondModeOption().Checked Then
                AppState.ImportFolder = TextLookup.GetText("", textId)
            ElseIf GetThirdModeOption().Checked Then
                AppState.ImportFolder = TextLookup.GetText("", textId)
            ElseIf GetFourthModeOption().Checked Then
                AppState.ImportFolder = TextLookup.GetText("", textId)
            End If
        Catch ex As Exception
            MessageBoxEx.Show(Me, ex.Message, TextLookup.GetText("", textId), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class

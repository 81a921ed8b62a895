' Validates and saves the account settings on OptionsForm2 by handling FormClosing. Entries are
' trimmed first, then checked in a fixed order. The first failing check selects the tab that holds
' the field, focuses it and shows a warning toast, and e.Cancel keeps the form open. When a client
' certificate is required, it is looked up by the email address and handed to CachedTextModule.
' Once every check passes, a query keyed on the email address can refuse the save; otherwise one
' positional update writes every control's value for _profileName and some of those values are
' copied into AppState.
Imports System.Data.OleDb
Imports MailBee.Security
Imports MailBee
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class OptionsForm2
    Inherits Office2007Form

    ''' <summary>
    ''' Runs on every FormClosing, whatever caused the close. Its only result is e.Cancel: True
    ''' keeps the dialog open for correction and False lets it close. Validation, certificate lookup
    ''' and the save each sit in their own Try block, run in sequence, and each handles its own
    ''' errors in its own way.
    ''' </summary>
    Private Sub SaveSettings(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Trimming writes back into the controls, so the user sees the trimmed text and every
        ' later check and saved value uses it. An exception stops the remaining trims in this
        ' block but not the later stages.
        Try ' Trim insignificant whitespace
            GetAccountNameTextBox.Text = GetAccountNameTextBox.Text.Trim
            GetEmailAddressTextBox.Text = GetEmailAddressTextBox.Text.Trim
            GetIncomingServerTextBox.Text = GetIncomingServerTextBox.Text.Trim
            GetIncomingUserTextBox.Text = GetIncomingUserTextBox.Text.Trim
            GetIncomingHeloDomainTextBox.Text = GetIncomingHeloDomainTextBox.Text.Trim
            GetIncomingAccountDomainTextBox.Text = GetIncomingAccountDomainTextBox.Text.Trim
            GetIncomingLocalAddressCombo.Text = GetIncomingLocalAddressCombo.Text.Trim
            GetOutgoingServerTextBox.Text = GetOutgoingServerTextBox.Text.Trim
            GetOutgoingUserTextBox.Text = GetOutgoingUserTextBox.Text.Trim
            GetOutgoingAccountDomainTextBox.Text = GetOutgoingAccountDomainTextBox.Text.Trim
            GetOutgoingLocalAddressCombo.Text = GetOutgoingLocalAddressCombo.Text.Trim
            GetTargetTextBox.Text = GetTargetTextBox.Text.Trim
            GetServerTextBox.Text = GetServerTextBox.Text.Trim
            GetUserTextBox.Text = GetUserTextBox.Text.Trim
            GetPathTextBox.Text = GetPathTextBox.Text.Trim
            ' Password boxes are not in this list, so their text is validated and saved exactly as
            ' typed, including any leading or trailing spaces.
            GetPortTextBox.Text = GetPortTextBox.Text.Trim
        Catch : End Try

        ' Checks run in a fixed order and each failure exits at once, so only the first problem is
        ' reported even when several fields are wrong. Every failure selects the outer tab, and
        ' for account fields the inner tab too. It then focuses the control and shows the XTWarn
        ' toast centred on it with a 1500 timeout.
        Try
            ' Because this Exit Sub comes before e.Cancel is set, the tab switch and the toast
            ' happen on a form that goes on closing.
            If String.IsNullOrWhiteSpace(GetAccountNameTextBox.Text) Then
                GetMainTabControl.SelectedTabIndex = 0
                GetTabControl.SelectedTabIndex = 0
                GetAccountNameTextBox.Focus()
                ToastNotification.Show(GetAccountNameTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            ' With an account name the form stays open until its entries pass the checks below; without one it closes unsaved.
            e.Cancel = True

            ' From here on, every Exit Sub leaves Cancel True, so the dialog stays open on the
            ' failing field.
            If String.IsNullOrWhiteSpace(GetEmailAddressTextBox.Text) Then
                GetMainTabControl.SelectedTabIndex = 0
                GetTabControl.SelectedTabIndex = 0
                GetEmailAddressTextBox.Focus()
                ToastNotification.Show(GetEmailAddressTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            ' A non-blank address must also pass BannerTextModule.IsValidEmail. The blank case is
            ' tested first so that it gets its own exit.
            If Not BannerTextModule.IsValidEmail(GetEmailAddressTextBox.Text) Then
                GetMainTabControl.SelectedTabIndex = 0
                GetTabControl.SelectedTabIndex = 0
                GetEmailAddressTextBox.Focus()
                ToastNotification.Show(GetEmailAddressTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            ' Inner tab 0 holds the incoming fields, so every incoming failure selects main tab 0
            ' and inner tab 0.
            If String.IsNullOrWhiteSpace(GetIncomingServerTextBox.Text) Then
                GetMainTabControl.SelectedTabIndex = 0
                GetTabControl.SelectedTabIndex = 0
                GetIncomingServerTextBox.Focus()
                ToastNotification.Show(GetIncomingServerTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            ' User name and password are required only when incoming authentication is ticked.
            ' With it cleared, both boxes may stay blank and are still saved as they are.
            If GetIncomingAuthCheck.Checked Then
                If String.IsNullOrWhiteSpace(GetIncomingUserTextBox.Text) Then
                    GetMainTabControl.SelectedTabIndex = 0
                    GetTabControl.SelectedTabIndex = 0
                    GetIncomingUserTextBox.Focus()
                    ToastNotification.Show(GetIncomingUserTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If

                ' The password is checked untrimmed, and IsNullOrWhiteSpace treats a password of
                ' only spaces as blank.
                If String.IsNullOrWhiteSpace(GetIncomingPasswordTextBox.Text) Then
                    GetMainTabControl.SelectedTabIndex = 0
                    GetTabControl.SelectedTabIndex = 0
                    GetIncomingPasswordTextBox.Focus()
                    ToastNotification.Show(GetIncomingPasswordTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            ' A ticked HELO domain box makes its text mandatory. When it is unticked, validation
            ' ignores the text, but the text is still saved.
            If GetIncomingHeloDomainCheck.Checked Then
                If String.IsNullOrWhiteSpace(GetIncomingHeloDomainTextBox.Text) Then
                    GetMainTabControl.SelectedTabIndex = 0
                    GetTabControl.SelectedTabIndex = 0
                    GetIncomingHeloDomainTextBox.Focus()
                    ToastNotification.Show(GetIncomingHeloDomainTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            ' A ticked local address needs a value that is non-blank and then also passes
            ' BannerTextModule.IsValidHost.
            If GetIncomingLocalAddressCheck.Checked Then
                If String.IsNullOrWhiteSpace(GetIncomingLocalAddressCombo.Text) Then
                    GetMainTabControl.SelectedTabIndex = 0
                    GetTabControl.SelectedTabIndex = 0
                    GetIncomingLocalAddressCombo.Focus()
                    ToastNotification.Show(GetIncomingLocalAddressCombo, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If

                If Not BannerTextModule.IsValidHost(GetIncomingLocalAddressCombo.Text) Then
                    GetMainTabControl.SelectedTabIndex = 0
                    GetTabControl.SelectedTabIndex = 0
                    GetIncomingLocalAddressCombo.Focus()
                    ToastNotification.Show(GetIncomingLocalAddressCombo, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            ' Outgoing checks mirror the incoming ones but select inner tab 1, where the outgoing
            ' fields are.
            If GetOutgoingAuthCheck.Checked Then
                If String.IsNullOrWhiteSpace(GetOutgoingUserTextBox.Text) Then
                    GetMainTabControl.SelectedTabIndex = 0
                    GetTabControl.SelectedTabIndex = 1
                    GetOutgoingUserTextBox.Focus()
                    ToastNotification.Show(GetOutgoingUserTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If

                If String.IsNullOrWhiteSpace(GetOutgoingPasswordTextBox.Text) Then
                    GetMainTabControl.SelectedTabIndex = 0
                    GetTabControl.SelectedTabIndex = 1
                    GetOutgoingPasswordTextBox.Focus()
                    ToastNotification.Show(GetOutgoingPasswordTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            If GetOutgoingHeloDomainCheck.Checked Then
                If String.IsNullOrWhiteSpace(GetOutgoingHeloDomainTextBox.Text) Then
                    GetMainTabControl.SelectedTabIndex = 0
                    GetTabControl.SelectedTabIndex = 1
                    GetOutgoingHeloDomainTextBox.Focus()
                    ToastNotification.Show(GetOutgoingHeloDomainTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            ' The outgoing local address follows the incoming rule: non-blank, then IsValidHost,
            ' with inner tab 1 selected.
            If GetOutgoingLocalAddressCheck.Checked Then
                If String.IsNullOrWhiteSpace(GetOutgoingLocalAddressCombo.Text) Then
                    GetMainTabControl.SelectedTabIndex = 0
                    GetTabControl.SelectedTabIndex = 1
                    GetOutgoingLocalAddressCombo.Focus()
                    ToastNotification.Show(GetOutgoingLocalAddressCombo, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If

                If Not BannerTextModule.IsValidHost(GetOutgoingLocalAddressCombo.Text) Then
                    GetMainTabControl.SelectedTabIndex = 0
                    GetTabControl.SelectedTabIndex = 1
                    GetOutgoingLocalAddressCombo.Focus()
                    ToastNotification.Show(GetOutgoingLocalAddressCombo, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            ' Proxy, logging, relay and forwarding are on main tab 1, which has no inner tab to
            ' select. With the proxy enabled only the target is required; GetTargetOptionBox is
            ' never checked.
            If GetEnableProxyCheck.Checked Then
                If String.IsNullOrWhiteSpace(GetTargetTextBox.Text) Then
                    GetMainTabControl.SelectedTabIndex = 1
                    GetTargetTextBox.Focus()
                    ToastNotification.Show(GetTargetTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            ' Logging needs a folder. The picker's path must first be non-blank, and focus goes to
            ' the panel holding the picker rather than to the picker itself.
            If GetEnableLogCheck.Checked Then
                If String.IsNullOrWhiteSpace(GetFolderPicker.SelectedPath) Then
                    GetMainTabControl.SelectedTabIndex = 1
                    GetFolderPickerPanel.Focus()
                    ToastNotification.Show(GetFolderPickerPanel, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If

                ' IsFolderSelected is tested separately from the path text, so a non-blank path
                ' the picker does not report as selected is still refused.
                If Not GetFolderPicker.IsFolderSelected Then
                    GetMainTabControl.SelectedTabIndex = 1
                    GetFolderPickerPanel.Focus()
                    ToastNotification.Show(GetFolderPickerPanel, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            ' The relay host is validated only when both cache and trace are ticked. With just one
            ' of them ticked, the host text is saved without any check.
            If GetEnableCacheCheck.Checked AndAlso GetEnableTraceCheck.Checked Then
                If String.IsNullOrWhiteSpace(GetRelayHostCombo.Text) Then
                    GetMainTabControl.SelectedTabIndex = 1
                    GetRelayHostCombo.Focus()
                    ToastNotification.Show(GetRelayHostCombo, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If

                If Not BannerTextModule.IsValidHost(GetRelayHostCombo.Text) Then
                    GetMainTabControl.SelectedTabIndex = 1
                    GetRelayHostCombo.Focus()
                    ToastNotification.Show(GetRelayHostCombo, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If

            ' Forwarding requires a server that passes IsValidHost; GetForwardPortInput is not
            ' checked here.
            If GetForwardCheck.Checked Then
                If String.IsNullOrWhiteSpace(GetForwardServerCombo.Text) Then
                    GetMainTabControl.SelectedTabIndex = 1
                    GetForwardServerCombo.Focus()
                    ToastNotification.Show(GetForwardServerCombo, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If

                If Not BannerTextModule.IsValidHost(GetForwardServerCombo.Text) Then
                    GetMainTabControl.SelectedTabIndex = 1
                    GetForwardServerCombo.Focus()
                    ToastNotification.Show(GetForwardServerCombo, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Exit Sub
                End If
            End If
        Catch : End Try

        ' The certificate lookup runs only when GetCertificateCheck is ticked. Unlike the
        ' validation stage, an error here is shown in a message box and the method exits with
        ' Cancel still True, so the form stays open.
        Try
            If GetCertificateCheck.Checked Then
                ' The store is opened by the name My, and the Using block releases it once the
                ' lookup ends.
                Using CertificateStore1 As New CertificateStore("My", CType(10, CertStoreType), Nothing)
                    ' The search term is the trimmed email address from tab 0, so the certificate
                    ' must match that address.
                    Dim _Certificates As CertificateCollection = CertificateStore1.FindCertificates(GetEmailAddressTextBox.Text, CType(32, CertificateFields))
                    ' Only the first match is examined. An empty result, or a first certificate
                    ' without a private key, both fail even when a later match has a private key.
                    If _Certificates.Count = 0 OrElse Not _Certificates(0).HasPrivateKey Then
                        GetMainTabControl.SelectedTabIndex = 2
                        GetCertificateCheck.Focus()
                        ' The alert names the address while main tab 2 is selected; a click on it
                        ' is handled by AppState.OnAlertClick.
                        DesktopAlert.Show("Client certificate " & GetEmailAddressTextBox.Text, ChrW(&HF0F3).ToString(), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
                        Exit Sub
                    Else
                        ' The whole collection, not just the first certificate, goes to
                        ' CachedTextModule.UseCertificates. This happens before the save, so the
                        ' certificates are handed over even if the save is later refused or fails.
                        CachedTextModule.UseCertificates(_Certificates)
                    End If
                End Using
            End If
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' Server and user form a pair. These two checks refuse either one without the other, while
        ' leaving both blank passes.
        Try
            If Not String.IsNullOrWhiteSpace(GetUserTextBox.Text) AndAlso String.IsNullOrWhiteSpace(GetServerTextBox.Text) Then
                GetMainTabControl.SelectedTabIndex = 2
                GetServerTextBox.Focus()
                ToastNotification.Show(GetServerTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            If Not String.IsNullOrWhiteSpace(GetServerTextBox.Text) AndAlso String.IsNullOrWhiteSpace(GetUserTextBox.Text) Then
                GetMainTabControl.SelectedTabIndex = 2
                GetUserTextBox.Focus()
                ToastNotification.Show(GetUserTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            ' Path and port are optional, but any non-blank value must pass
            ' BannerTextModule.IsValidEmail, the same test used for the main address.
            If Not String.IsNullOrWhiteSpace(GetPathTextBox.Text) AndAlso Not BannerTextModule.IsValidEmail(GetPathTextBox.Text) Then
                GetMainTabControl.SelectedTabIndex = 2
                GetPathTextBox.Focus()
                ToastNotification.Show(GetPathTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If

            If Not String.IsNullOrWhiteSpace(GetPortTextBox.Text) AndAlso Not BannerTextModule.IsValidEmail(GetPortTextBox.Text) Then
                GetMainTabControl.SelectedTabIndex = 2
                GetPortTextBox.Focus()
                ToastNotification.Show(GetPortTextBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                Exit Sub
            End If
        Catch : End Try

        ' The entries passed: the form closes after the save below, whatever it meets.
        e.Cancel = False
        Try
            Dim emailKey As String = GetEmailAddressTextBox.Text.Replace("", "")
            ' A fresh connection from AppState.SettingsConnectionString is opened for this save.
            ' Using releases it on every way out, including the early Exit Sub in the loop.
            Using connection As New OleDbConnection(AppState.SettingsConnectionString)
                connection.Open()
                Using selectCommand As New OleDbCommand("", connection)
                    selectCommand.Parameters.AddWithValue("", emailKey)
                    Using reader As OleDbDataReader = selectCommand.ExecuteReader()
                        ' Every returned row is compared with _profileName, and the first row that
                        ' differs refuses the save. The update goes ahead only when no rows come
                        ' back or all of them match the current profile.
                        While reader.Read()
                            If reader("").ToString() <> _profileName Then
                                DesktopAlert.Show("" & GetEmailAddressTextBox.Text.Trim(), ChrW(&HF0F3).ToString(), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomRight, 3, 1L, AddressOf AppState.OnAlertClick)
                                ' This sets Cancel back to True after the reset to False above, so
                                ' a refused address keeps the form open for correction.
                                e.Cancel = True
                                ' These explicit closes are not needed for cleanup, because the
                                ' enclosing Using blocks dispose the reader and the connection on
                                ' Exit Sub anyway.
                                reader.Close()
                                connection.Close()
                                Exit Sub
                            End If
                        End While

                        ' OleDb binds parameters by position, not by name, so every AddWithValue
                        ' below must stay in the exact order of the placeholders in the update
                        ' text. Inserting or removing one shifts every later value into the wrong
                        ' column.
                        Using updateCommand As New OleDbCommand("", connection)
                            updateCommand.Parameters.AddWithValue("", GetAccountNameTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", GetEmailAddressTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", GetIncomingServerTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", GetIncomingPortInput.Value.ToString())
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetIncomingAuthCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", GetIncomingUserTextBox.Text)
                            ' Passwords are stored through HexCodec.Encode rather than as typed,
                            ' so any code that reads these columns back has to undo that encoding.
                            updateCommand.Parameters.AddWithValue("", HexCodec.Encode(GetIncomingPasswordTextBox.Text))
                            ' Combo values are read through TryCast to ComboItem. A combo with no
                            ' ComboItem selected throws here, before ExecuteNonQuery, so nothing
                            ' is written and the outer Catch shows the message.
                            updateCommand.Parameters.AddWithValue("", TryCast(GetIncomingAuthCombo.SelectedItem, ComboItem).Value.ToString())
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetIncomingHeloDomainCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", GetIncomingHeloDomainTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetIncomingAccountDomainCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", GetIncomingAccountDomainTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", GetIncomingLocalAddressCombo.Text)
                            updateCommand.Parameters.AddWithValue("", GetIncomingLocalPortInput.Value.ToString())

                            ' Two checkboxes map to three modes. For example, StartTLS ticked with
                            ' if-supported cleared gives UseStartTls, and both ticked gives
                            ' UseStartTlsIfSupported. With StartTLS cleared the result is
                            ' OnConnect, whatever the second box says. Every branch assigns a
                            ' value, so the initial OnConnect is always replaced.
                            Dim incomingSsl As SslStartupMode = SslStartupMode.OnConnect
                            Select Case GetIncomingStartTlsCheck.Checked
                                Case False
                                    incomingSsl = SslStartupMode.OnConnect
                                Case True
                                    Select Case GetIncomingStartTlsIfSupportedCheck.Checked
                                        Case False
                                            incomingSsl = SslStartupMode.UseStartTls
                                        Case True
                                            incomingSsl = SslStartupMode.UseStartTlsIfSupported
                                    End Select
                            End Select

                            updateCommand.Parameters.AddWithValue("", incomingSsl)
                            updateCommand.Parameters.AddWithValue("", TryCast(GetIncomingSslProtocolCombo.SelectedItem, ComboItem).Value.ToString())
                            updateCommand.Parameters.AddWithValue("", GetOutgoingServerTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", GetOutgoingPortInput.Value.ToString())
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetOutgoingAuthCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", GetOutgoingUserTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", HexCodec.Encode(GetOutgoingPasswordTextBox.Text))
                            updateCommand.Parameters.AddWithValue("", TryCast(GetOutgoingAuthCombo.SelectedItem, ComboItem).Value.ToString())
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetOutgoingHeloDomainCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", GetOutgoingHeloDomainTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetOutgoingAccountDomainCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", GetOutgoingAccountDomainTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", GetOutgoingLocalAddressCombo.Text)
                            updateCommand.Parameters.AddWithValue("", GetOutgoingLocalPortInput.Value.ToString())

                            ' This is the same mapping as the incoming side, driven by the
                            ' outgoing pair of checkboxes.
                            Dim outgoingSsl As SslStartupMode = SslStartupMode.OnConnect
                            Select Case GetOutgoingStartTlsCheck.Checked
                                Case False
                                    outgoingSsl = SslStartupMode.OnConnect
                                Case True
                                    Select Case GetOutgoingStartTlsIfSupportedCheck.Checked
                                        Case False
                                            outgoingSsl = SslStartupMode.UseStartTls
                                        Case True
                                            outgoingSsl = SslStartupMode.UseStartTlsIfSupported
                                    End Select
                            End Select

                            updateCommand.Parameters.AddWithValue("", outgoingSsl)
                            updateCommand.Parameters.AddWithValue("", TryCast(GetOutgoingSecurityCombo.SelectedItem, ComboItem).Value.ToString())

                            ' Only the first ticked box in this order adds a value, so with SSL
                            ' and proxy both ticked the SSL branch wins. The whole chain fills a
                            ' single parameter slot.
                            If GetEnableSslCheck.Checked Then
                                updateCommand.Parameters.AddWithValue("", "")
                            ElseIf GetEnableProxyCheck.Checked Then
                                updateCommand.Parameters.AddWithValue("", "")
                            ElseIf GetEnableLogCheck.Checked Then
                                updateCommand.Parameters.AddWithValue("", "")
                            ElseIf GetEnableCacheCheck.Checked Then
                                updateCommand.Parameters.AddWithValue("", "")
                            End If

                            updateCommand.Parameters.AddWithValue("", TryCast(GetModeCombo.SelectedItem, ComboItem).Value.ToString())

                            ' The modes are tested from third down to first, so the highest ticked
                            ' mode takes this single slot.
                            If GetThirdModeCheck.Checked Then
                                updateCommand.Parameters.AddWithValue("", "")
                            ElseIf GetSecondModeCheck.Checked Then
                                updateCommand.Parameters.AddWithValue("", "")
                            ElseIf GetFirstModeCheck.Checked Then
                                updateCommand.Parameters.AddWithValue("", "")
                            End If

                            updateCommand.Parameters.AddWithValue("", GetTargetTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", GetTargetOptionBox.Text)
                            ' The folder path is saved even when logging is off, as is the target
                            ' text when the proxy is off. Validation enforced them only while
                            ' their feature was on.
                            updateCommand.Parameters.AddWithValue("", GetFolderPicker.SelectedPath)

                            ' Help takes precedence over trace for this slot.
                            If GetShowHelpCheck.Checked Then
                                updateCommand.Parameters.AddWithValue("", "")
                            ElseIf GetEnableTraceCheck.Checked Then
                                updateCommand.Parameters.AddWithValue("", "")
                            End If

                            updateCommand.Parameters.AddWithValue("", GetRelayHostCombo.Text)
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetRelayFirstCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetRelaySecondCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", GetForwardServerCombo.Text)
                            updateCommand.Parameters.AddWithValue("", GetForwardPortInput.Value.ToString())
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetSecondaryCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", GetSecondaryTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", GetSecondaryInput.Value.ToString())
                            updateCommand.Parameters.AddWithValue("", GetSecondaryNameTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", TryCast(GetFirstOptionCombo.SelectedItem, ComboItem).Value.ToString())
                            updateCommand.Parameters.AddWithValue("", TryCast(GetSecondOptionCombo.SelectedItem, ComboItem).Value.ToString())

                            ' Unlike the other combos, this one is guarded. With no ComboItem
                            ' selected, or a selected item whose Value is Nothing, an empty string
                            ' is saved instead of throwing.
                            Dim optionValue As String = ""
                            Dim selectedOption As ComboItem = TryCast(GetThirdOptionCombo.SelectedItem, ComboItem)
                            If selectedOption IsNot Nothing AndAlso selectedOption.Value IsNot Nothing Then
                                optionValue = selectedOption.Value.ToString().Replace("", "")
                            End If

                            updateCommand.Parameters.AddWithValue("", optionValue)
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetFifthCheckBox.Checked))
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetSixthCheckBox.Checked))
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetCertificateCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetShowHintsCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetAutoSaveCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", AppState.ToDbFlag(GetReadOnlyCheck.Checked))
                            updateCommand.Parameters.AddWithValue("", TryCast(GetFourthOptionCombo.SelectedItem, ComboItem).Value.ToString())
                            updateCommand.Parameters.AddWithValue("", TryCast(GetProfileCombo.SelectedItem, ComboItem).Value.ToString())
                            updateCommand.Parameters.AddWithValue("", GetServerTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", GetUserTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", GetPathTextBox.Text)
                            updateCommand.Parameters.AddWithValue("", GetPortTextBox.Text)
                            ' _profileName goes last to identify the row to change. It is the same
                            ' value the select loop compared against, so the duplicate test and
                            ' the update concern the same profile.
                            updateCommand.Parameters.AddWithValue("", _profileName)
                            updateCommand.ExecuteNonQuery()
                            ' Clearing the parameters after execution empties the collection
                            ' before Using disposes the command.
                            updateCommand.Parameters.Clear()
                        End Using

                        reader.Close()
                    End Using
                    selectCommand.Parameters.Clear()
                End Using
                connection.Close()
            End Using

            ' AppState changes only after ExecuteNonQuery returns without error. A failed save
            ' skips these lines and leaves the earlier AppState values in place.
            AppState.IsReportEnabled = True
            ' The account name and the email address are copied as they stand after trimming.
            AppState.LastUsedFileName = GetAccountNameTextBox.Text
            AppState.DefaultExtension = GetEmailAddressTextBox.Text

            ' These are separate If statements, not an ElseIf chain like the one used for the
            ' update. With several boxes ticked, each assignment runs in turn and the last ticked
            ' one in this order is what remains.
            If GetEnableSslCheck.Checked Then
                AppState.UserDisplayName = ""
            End If

            If GetEnableProxyCheck.Checked Then
                AppState.UserDisplayName = ""
            End If

            If GetEnableLogCheck.Checked Then
                AppState.UserDisplayName = ""
            End If

            If GetEnableCacheCheck.Checked Then
                AppState.UserDisplayName = ""
            End If
        Catch ex As Exception
            ' Errors from opening, reading or writing are shown here. Cancel is still False unless
            ' the duplicate check set it, so the form closes even when the settings were not
            ' written.
            MessageBoxEx.Show(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class

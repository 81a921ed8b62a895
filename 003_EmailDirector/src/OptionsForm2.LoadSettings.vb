' Fills the options dialog from one stored settings record when the form loads. A first guarded
' block gives every editable box and combo empty context menus, clears the _isLoaded flag and puts
' a default text in the third option combo, ignoring any failure. A second block opens an OLE DB
' connection on AppState.SettingsConnectionString, runs one query parameterised with
' AppState.DefaultExtension, and copies the first row's columns into text boxes, check boxes,
' numeric inputs and combo selections. After each group of values it reapplies the enabled and
' disabled rules between dependent controls, and calls some change handlers directly so their
' logic runs. Any error while loading is shown in a message box, and controls filled before the
' error keep their new values.
#Region " Imports "

Imports System.Data.OleDb
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports DevComponents.DotNetBar
Imports DevComponents.Editors

#End Region

Partial Public Class OptionsForm2
    Inherits DevComponents.DotNetBar.Office2007Form


#Region " Metody prywatne "

    ''' <summary>
    ''' Runs on the form's Load event, so every control is filled before the dialog first appears;
    ''' the two Try blocks are independent, so a failure in the first still lets the settings load.
    ''' </summary>
    Private Sub LoadSettings _
    (ByVal sender As Object, _
     ByVal e As System.EventArgs) _
     Handles MyBase.Load

        ' Both the older ContextMenu and the ContextMenuStrip property are given empty menus, so
        ' right-clicking finds no menu to show through either property.
        Try
            ' Na formularzu wyłącza się pozycje menu kontekstowego na kontrolkach.
            GetAccountNameTextBox().ContextMenu = New ContextMenu
            GetAccountNameTextBox().ContextMenuStrip = New ContextMenuStrip
            GetEmailAddressTextBox().ContextMenu = New ContextMenu
            GetEmailAddressTextBox().ContextMenuStrip = New ContextMenuStrip
            GetIncomingServerTextBox().ContextMenu = New ContextMenu
            GetIncomingServerTextBox().ContextMenuStrip = New ContextMenuStrip
            GetIncomingUserTextBox().ContextMenu = New ContextMenu
            GetIncomingUserTextBox().ContextMenuStrip = New ContextMenuStrip
            GetIncomingPasswordTextBox().ContextMenu = New ContextMenu
            GetIncomingPasswordTextBox().ContextMenuStrip = New ContextMenuStrip
            GetIncomingHeloDomainTextBox().ContextMenu = New ContextMenu
            GetIncomingHeloDomainTextBox().ContextMenuStrip = New ContextMenuStrip
            GetIncomingAccountDomainTextBox().ContextMenu = New ContextMenu
            GetIncomingAccountDomainTextBox().ContextMenuStrip = New ContextMenuStrip
            GetIncomingLocalAddressCombo().ContextMenu = New ContextMenu
            GetIncomingLocalAddressCombo().ContextMenuStrip = New ContextMenuStrip
            GetOutgoingServerTextBox().ContextMenu = New ContextMenu
            GetOutgoingServerTextBox().ContextMenuStrip = New ContextMenuStrip
            GetOutgoingUserTextBox().ContextMenu = New ContextMenu
            GetOutgoingUserTextBox().ContextMenuStrip = New ContextMenuStrip
            GetOutgoingPasswordTextBox().ContextMenu = New ContextMenu
            GetOutgoingPasswordTextBox().ContextMenuStrip = New ContextMenuStrip
            GetOutgoingHeloDomainTextBox().ContextMenu = New ContextMenu
            GetOutgoingHeloDomainTextBox().ContextMenuStrip = New ContextMenuStrip
            GetOutgoingAccountDomainTextBox().ContextMenu = New ContextMenu
            GetOutgoingAccountDomainTextBox().ContextMenuStrip = New ContextMenuStrip
            GetOutgoingLocalAddressCombo().ContextMenu = New ContextMenu
            GetOutgoingLocalAddressCombo().ContextMenuStrip = New ContextMenuStrip
            GetTargetTextBox().ContextMenu = New ContextMenu
            GetTargetTextBox().ContextMenuStrip = New ContextMenuStrip
            GetRelayHostCombo().ContextMenu = New ContextMenu
            GetRelayHostCombo().ContextMenuStrip = New ContextMenuStrip
            GetServerTextBox().ContextMenu = New ContextMenu
            GetServerTextBox().ContextMenuStrip = New ContextMenuStrip
            GetUserTextBox().ContextMenu = New ContextMenu
            GetUserTextBox().ContextMenuStrip = New ContextMenuStrip
            GetPathTextBox().ContextMenu = New ContextMenu
            GetPathTextBox().ContextMenuStrip = New ContextMenuStrip
            GetPortTextBox().ContextMenu = New ContextMenu
            GetPortTextBox().ContextMenuStrip = New ContextMenuStrip


            ' The flag is cleared before any stored value reaches the controls, and nothing in
            ' this method sets it back to True.
            _isLoaded = False


            ' This default text only remains if loading fails before the stored, decoded value
            ' replaces it further down.
            GetThirdOptionCombo().Text = TextLookup.GetText("", 9)
        Catch
        End Try


        ' Any exception from opening the connection, running the query, converting a column or
        ' resolving the host name jumps straight to the Catch at the end, skipping every
        ' assignment after the failing one.
        Try

            ' Tworzy się obiekt połączenia z bazą danymi.
            Using _
            connection As _
            New OleDbConnection(AppState.SettingsConnectionString)


                ' Otwiera się połączenie z bazą danymi.
                connection.Open()


                ' Tworzy się zapytanie SQL, które pobierze dane konfiguracyjne programu.
                Using _
                command As _
                New OleDbCommand(TextLookup.GetText("", 9), connection)


                    ' OLE DB binds parameters by position, not by name, so this single value fills
                    ' the query's only placeholder and decides which settings row comes back.
                    command.Parameters.AddWithValue(TextLookup.GetText("", 9), _
                                                    AppState.DefaultExtension)


                    ' Zostaje utworzony odczytywacz danych.
                    Using _
                    reader As OleDbDataReader = command.ExecuteReader


                        ' Only the first returned row is used; every column read below comes from
                        ' this one row.
                        reader.Read()


                        ' These two values go into fields instead of controls; ToString turns a
                        ' NULL column (DBNull) into an empty string.
                        _profileName = reader.Item(TextLookup.GetText("", 9)).ToString

                        _statusText = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' Text columns are copied through ToString, so a NULL column shows as an
                        ' empty box rather than raising an error.
                        GetAccountNameTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetEmailAddressTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetIncomingServerTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        ' Convert.ToBoolean treats any nonzero number as True, while a NULL column
                        ' raises InvalidCastException and ends the load in the Catch below.
                        GetIncomingAuthCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetIncomingUserTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' The stored password is decoded only when the column has text, so an
                        ' empty or NULL column leaves the box with the text it already had.
                        If Not String.IsNullOrEmpty(reader.Item(TextLookup.GetText("", 9)).ToString) Then

                            GetIncomingPasswordTextBox().Text = _
                            HexCodec.Decode(reader.Item(TextLookup.GetText("", 9)).ToString)

                        End If


                        ' Each list item is cast to ComboItem and its Value is compared with the
                        ' stored number; the loop never exits early, so if several items match,
                        ' the last one stays selected, and if none match, the selection is left
                        ' unchanged.
                        For Each item As Object In GetIncomingAuthCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetIncomingAuthCombo().SelectedItem = item

                            End If

                        Next


                        ' The HELO domain flag and its text are loaded separately, so a stored
                        ' domain is shown even when its check box ends up cleared.
                        GetIncomingHeloDomainCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetIncomingHeloDomainTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetIncomingAccountDomainCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))


                        ' This reads the combo's Text, which depends on the selection made in the
                        ' loop above, so it must run after that loop; the box is only ever enabled
                        ' here, never disabled, so otherwise it keeps its existing state.
                        If GetIncomingAuthCombo().Text = TextLookup.GetText("", 9) OrElse _
                           GetIncomingAuthCombo().Text = TextLookup.GetText("", 9) Then

                            GetIncomingAccountDomainCheck().Enabled = True

                        End If


                        ' The account domain text is filled whether or not the check box above was
                        ' enabled.
                        GetIncomingAccountDomainTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' Wypełnia się ComboBox adresami IPv4 komputera.
                        For Each address As IPAddress In Dns.GetHostEntry(Dns.GetHostName()).AddressList

                            ' Only IPv4 (InterNetwork) addresses are offered, and FindStringExact
                            ' stops an address that is already in the list from being added twice,
                            ' even if the host entry lists it more than once.
                            If address.AddressFamily = AddressFamily.InterNetwork AndAlso _
                               GetIncomingLocalAddressCombo().FindStringExact(address.ToString) = -1 Then

                                GetIncomingLocalAddressCombo().Items.Add(address.ToString)

                            End If

                        Next


                        ' The check box follows whether an address is stored: any non-blank text
                        ' ticks it, while an empty, NULL or all-space column clears it.
                        GetIncomingLocalAddressCheck().Checked = _
                        Not String.IsNullOrWhiteSpace(reader.Item(TextLookup.GetText("", 9)).ToString)

                        ' Text is set directly, so a stored address that this machine no longer
                        ' has is still shown even though it is not among the list items.
                        GetIncomingLocalAddressCombo().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' A positive stored port sets LockUpdateChecked; zero or a negative value
                        ' leaves that property as it was before the value is assigned.
                        If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) > 0 Then

                            GetIncomingLocalPortInput().LockUpdateChecked = True

                        End If


                        GetIncomingLocalPortInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))


                        ' The stored number is mapped onto two check boxes: 0 clears both, 1 ticks
                        ' only STARTTLS, 2 ticks both; any other value leaves both unchanged.
                        Select Case Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))

                            Case 0

                                GetIncomingStartTlsCheck().Checked = False
                                GetIncomingStartTlsIfSupportedCheck().Checked = False

                            Case 1

                                GetIncomingStartTlsCheck().Checked = True
                                GetIncomingStartTlsIfSupportedCheck().Checked = False

                            Case 2

                                GetIncomingStartTlsCheck().Checked = True
                                GetIncomingStartTlsIfSupportedCheck().Checked = True

                        End Select


                        ' The stored protocol is selected here, but the block below may override
                        ' it, so the two steps must stay in this order.
                        For Each item As Object In GetIncomingSslProtocolCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetIncomingSslProtocolCombo().SelectedItem = item

                            End If

                        Next


                        ' Dependent controls are brought into line with the STARTTLS box; when it
                        ' is off, the protocol combo is forced to index 1 and disabled, replacing
                        ' the value selected above, and the if-supported box is cleared and
                        ' disabled.
                        Select Case GetIncomingStartTlsCheck().Checked

                            Case False

                                GetIncomingEncryptionLabel().Enabled = False
                                ' Index 1 needs at least two items in the combo; with fewer, the
                                ' assignment throws and the load ends in the Catch.
                                GetIncomingSslProtocolCombo().SelectedIndex = 1
                                GetIncomingSslProtocolCombo().Enabled = False
                                GetIncomingStartTlsIfSupportedCheck().Checked = False
                                GetIncomingStartTlsIfSupportedCheck().Enabled = False

                            Case True

                                GetIncomingEncryptionLabel().Enabled = True
                                GetIncomingSslProtocolCombo().Enabled = True
                                GetIncomingStartTlsIfSupportedCheck().Enabled = True

                        End Select


                        GetIncomingPortInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))

                        ' The outgoing server settings repeat the incoming steps in the same
                        ' order, using the outgoing controls and their own columns.
                        GetOutgoingServerTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetOutgoingAuthCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetOutgoingUserTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        If Not String.IsNullOrEmpty(reader.Item(TextLookup.GetText("", 9)).ToString) Then

                            GetOutgoingPasswordTextBox().Text = _
                            HexCodec.Decode(reader.Item(TextLookup.GetText("", 9)).ToString)

                        End If


                        ' As for the incoming combo, the last item whose Value matches the stored
                        ' number is selected, and no match leaves the selection as it was.
                        For Each item As Object In GetOutgoingAuthCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetOutgoingAuthCombo().SelectedItem = item

                            End If

                        Next


                        GetOutgoingHeloDomainCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetOutgoingHeloDomainTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetOutgoingAccountDomainCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))


                        ' This depends on the outgoing authentication selection made just above
                        ' and only ever enables the box.
                        If GetOutgoingAuthCombo().Text = TextLookup.GetText("", 9) OrElse _
                           GetOutgoingAuthCombo().Text = TextLookup.GetText("", 9) Then

                            GetOutgoingAccountDomainCheck().Enabled = True

                        End If


                        GetOutgoingAccountDomainTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' Wypełnia się ComboBox adresami IPv4 komputera.
                        For Each address As IPAddress In Dns.GetHostEntry(Dns.GetHostName()).AddressList

                            ' The host's addresses are looked up through DNS a second time for
                            ' this combo; a resolution failure here aborts the rest of the load.
                            If address.AddressFamily = AddressFamily.InterNetwork AndAlso _
                               GetOutgoingLocalAddressCombo().FindStringExact(address.ToString) = -1 Then

                                GetOutgoingLocalAddressCombo().Items.Add(address.ToString)

                            End If

                        Next


                        ' A non-blank stored address ticks the outgoing local-address box; blank
                        ' or NULL clears it.
                        GetOutgoingLocalAddressCheck().Checked = _
                        Not String.IsNullOrWhiteSpace(reader.Item(TextLookup.GetText("", 9)).ToString)

                        GetOutgoingLocalAddressCombo().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' LockUpdateChecked is set only for a positive stored port, as on the
                        ' incoming side.
                        If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) > 0 Then

                            GetOutgoingLocalPortInput().LockUpdateChecked = True

                        End If


                        GetOutgoingLocalPortInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))


                        ' 0 clears both STARTTLS boxes, 1 ticks only STARTTLS, 2 ticks both, and
                        ' other values change neither.
                        Select Case Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))

                            Case 0

                                GetOutgoingStartTlsCheck().Checked = False
                                GetOutgoingStartTlsIfSupportedCheck().Checked = False

                            Case 1

                                GetOutgoingStartTlsCheck().Checked = True
                                GetOutgoingStartTlsIfSupportedCheck().Checked = False

                            Case 2

                                GetOutgoingStartTlsCheck().Checked = True
                                GetOutgoingStartTlsIfSupportedCheck().Checked = True

                        End Select


                        For Each item As Object In GetOutgoingSecurityCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetOutgoingSecurityCombo().SelectedItem = item

                            End If

                        Next


                        ' When STARTTLS is off, the security combo is forced to index 1 and
                        ' disabled, which replaces the stored choice made just above.
                        Select Case GetOutgoingStartTlsCheck().Checked

                            Case False

                                GetEncryptionLabel().Enabled = False
                                GetOutgoingSecurityCombo().SelectedIndex = 1
                                GetOutgoingSecurityCombo().Enabled = False
                                GetOutgoingStartTlsIfSupportedCheck().Checked = False
                                GetOutgoingStartTlsIfSupportedCheck().Enabled = False

                            Case True

                                GetEncryptionLabel().Enabled = True
                                GetOutgoingSecurityCombo().Enabled = True
                                GetOutgoingStartTlsIfSupportedCheck().Enabled = True

                        End Select


                        GetOutgoingPortInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))


                        ' The mode combo uses the same last-match rule: the last item whose Value
                        ' equals the stored number is selected.
                        For Each item As Object In GetModeCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetModeCombo().SelectedItem = item

                            End If

                        Next


                        GetTargetTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetTargetOptionBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' The stored string is compared with four looked-up texts; the first match
                        ' writes a value to the shared AppState.UserEmailAddress and ticks one
                        ' check box, and if nothing matches, neither the shared value nor the
                        ' boxes change.
                        Select Case reader.Item(TextLookup.GetText("", 9)).ToString

                            Case TextLookup.GetText("", 9)

                                AppState.UserEmailAddress = TextLookup.GetText("", 9)
                                GetEnableSslCheck().Checked = True
                                ' The handler is called directly so its code runs even when the
                                ' box was already checked, in which case setting Checked raises no
                                ' change event.
                                EnableSslCheckChanged(Me, Nothing)

                            Case TextLookup.GetText("", 9)

                                AppState.UserEmailAddress = TextLookup.GetText("", 9)
                                GetEnableProxyCheck().Checked = True
                                EnableProxyCheckChanged(Me, Nothing)

                            Case TextLookup.GetText("", 9)

                                AppState.UserEmailAddress = TextLookup.GetText("", 9)
                                GetEnableLogCheck().Checked = True
                                EnableLogCheckChanged(Me, Nothing)

                            Case TextLookup.GetText("", 9)

                                AppState.UserEmailAddress = TextLookup.GetText("", 9)
                                GetEnableCacheCheck().Checked = True
                                EnableCacheCheckChanged(Me, Nothing)

                                ' Only in this fourth case does another column choose between the
                                ' help and trace boxes; if it matches neither text, both stay as
                                ' they were.
                                If reader.Item(TextLookup.GetText("", 9)).ToString = TextLookup.GetText("", 9) Then

                                    GetShowHelpCheck().Checked = True

                                ElseIf reader.Item(TextLookup.GetText("", 9)).ToString = TextLookup.GetText("", 9) Then

                                    GetEnableTraceCheck().Checked = True

                                End If

                        End Select


                        ' Three mode boxes are set from one stored string; an unrecognised value
                        ' falls back to the third mode, the same result as the first case.
                        Select Case reader.Item(TextLookup.GetText("", 9)).ToString

                            Case TextLookup.GetText("", 9)

                                GetThirdModeCheck().Checked = True

                            Case TextLookup.GetText("", 9)

                                GetSecondModeCheck().Checked = True

                            Case TextLookup.GetText("", 9)

                                GetFirstModeCheck().Checked = True

                            Case Else

                                GetThirdModeCheck().Checked = True

                        End Select


                        ' Zaznacza się zapisany folder, krok po kroku wzdłuż ścieżki.
                        Dim parts As New List(Of String)

                        ' The stored folder path is split on the directory separator, for example
                        ' "C:\Data\Mail" becomes "C:", "Data" and "Mail".
                        parts = reader.Item(TextLookup.GetText("", 9)).ToString.Split(Path.DirectorySeparatorChar).ToList

                        Dim pathText As String = String.Empty

                        ' The path is rebuilt one level at a time in lower case and each level is
                        ' selected in turn: "C:" ends with the volume separator and gives "c:",
                        ' then "c:\data", then "c:\data\mail", so the deepest level found is
                        ' selected last.
                        For index As Integer = 0 To parts.Count - 1

                            ' Empty parts, produced by doubled or trailing separators, are skipped
                            ' and add nothing to the rebuilt path.
                            If Not String.IsNullOrEmpty(parts(index).ToString) Then

                                If parts(index).ToString.EndsWith(CStr(Path.VolumeSeparatorChar)) Then

                                    pathText &= parts(index).ToString.ToLowerInvariant
                                    GetFolderPicker().SelectedItem = GetFolderPicker().FindByName(pathText)

                                Else

                                    pathText = pathText & Path.DirectorySeparatorChar & parts(index).ToString.ToLowerInvariant
                                    GetFolderPicker().SelectedItem = GetFolderPicker().FindByName(pathText)

                                End If

                            End If

                        Next


                        ' The stored relay host is added as a list item if it is missing, so after
                        ' setting Text it also appears in the drop-down.
                        If GetRelayHostCombo().FindStringExact(reader.Item(TextLookup.GetText("", 9)).ToString) = -1 Then

                            GetRelayHostCombo().Items.Add(reader.Item(TextLookup.GetText("", 9)).ToString)

                        End If


                        GetRelayHostCombo().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetRelayFirstCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetRelaySecondCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        ' Forwarding is ticked whenever a non-blank forward server is stored; the
                        ' server text itself is filled on the next line regardless.
                        GetForwardCheck().Checked = _
                        Not String.IsNullOrWhiteSpace(reader.Item(TextLookup.GetText("", 9)).ToString)

                        GetForwardServerCombo().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' A positive stored forward port sets LockUpdateChecked before the value
                        ' is assigned; zero or less leaves it unchanged.
                        If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) > 0 Then

                            GetForwardPortInput().LockUpdateChecked = True

                        End If


                        GetForwardPortInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))

                        GetSecondaryTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetSecondaryInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))

                        GetSecondaryNameTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' When the stored flag is True, the secondary box is ticked and its labels
                        ' and inputs are enabled; when it is False, nothing here disables them, so
                        ' they keep their existing state.
                        If Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9))) Then

                            GetSecondaryCheck().Checked = True
                            GetStartLabel().Enabled = True
                            GetSecondaryTextBox().Enabled = True
                            GetUnitLabel().Enabled = True
                            GetIntervalLabel().Enabled = True
                            GetSecondaryInput().Enabled = True
                            GetSecondaryNameTextBox().Enabled = True

                        End If


                        ' Both option combos use the same last-match selection by ComboItem.Value;
                        ' no match leaves the current selection.
                        For Each item As Object In GetFirstOptionCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetFirstOptionCombo().SelectedItem = item

                            End If

                        Next


                        For Each item As Object In GetSecondOptionCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetSecondOptionCombo().SelectedItem = item

                            End If

                        Next


                        ' The stored text is decoded before display and replaces the default text
                        ' set in the first block.
                        GetThirdOptionCombo().Text = _
                        NoteTextModule.Decode(reader.Item(TextLookup.GetText("", 9)).ToString)

                        GetFifthCheckBox().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetSixthCheckBox().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        ' The hints value is read first and then overridden below when the
                        ' certificate box is off.
                        GetCertificateCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetShowHintsCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))


                        ' Without the certificate option, hints are cleared and disabled whatever
                        ' value was just stored for them.
                        Select Case GetCertificateCheck().Checked

                            Case False

                                GetShowHintsCheck().Checked = False
                                GetShowHintsCheck().Enabled = False

                            Case True

                                GetShowHintsCheck().Enabled = True

                        End Select


                        GetAutoSaveCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        ' The read-only value is loaded first and then cleared and disabled below
                        ' when auto-save is off.
                        GetReadOnlyCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))


                        Select Case GetAutoSaveCheck().Checked

                            Case False

                                GetReadOnlyCheck().Checked = False
                                GetReadOnlyCheck().Enabled = False

                            Case True

                                GetReadOnlyCheck().Enabled = True

                        End Select


                        ' The Close button is disabled once all the values above have been loaded.
                        GetCloseButton().Enabled = False


                        For Each item As Object In GetFourthOptionCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetFourthOptionCombo().SelectedItem = item

                            End If

                        Next


                        ' The profile combo is selected by the last ComboItem whose Value matches
                        ' the stored number.
                        For Each item As Object In GetProfileCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetProfileCombo().SelectedItem = item

                            End If

                        Next


                        ' The profile handler runs before the server, user, path and port boxes
                        ' are filled, so if it writes to those boxes, the stored values assigned
                        ' next replace what it wrote.
                        ProfileComboChanged(Me, Nothing)


                        GetServerTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetUserTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetPathTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetPortTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' The reader is closed before its command's parameters are cleared and the
                        ' connection is closed; the Using blocks dispose of all three in any case.
                        reader.Close()

                    End Using


                    command.Parameters.Clear()

                End Using


                connection.Close()

            End Using

        Catch ex As Exception

            ' Only the exception's message is shown, in a dialog owned by this form.
            MessageBoxEx.Show _
            (Me, _
             ex.Message, _
             TextLookup.GetText("", 9), _
             MessageBoxButtons.OK, _
             MessageBoxIcon.Exclamation)

        End Try

    End Sub

#End Region

End Class

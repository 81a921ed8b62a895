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

    Private Sub LoadSettings _
    (ByVal sender As Object, _
     ByVal e As System.EventArgs) _
     Handles MyBase.Load

        Try
            ' Na formularzu wyłącza się pozycje menu kontekstowego na kontrolkach.
            GetNameTextBox().ContextMenu = New ContextMenu
            GetNameTextBox().ContextMenuStrip = New ContextMenuStrip
            GetDescriptionTextBox().ContextMenu = New ContextMenu
            GetDescriptionTextBox().ContextMenuStrip = New ContextMenuStrip
            GetFirstTextBox().ContextMenu = New ContextMenu
            GetFirstTextBox().ContextMenuStrip = New ContextMenuStrip
            GetAddressTextBox().ContextMenu = New ContextMenu
            GetAddressTextBox().ContextMenuStrip = New ContextMenuStrip
            GetPasswordTextBox().ContextMenu = New ContextMenu
            GetPasswordTextBox().ContextMenuStrip = New ContextMenuStrip
            GetThirdTextBox().ContextMenu = New ContextMenu
            GetThirdTextBox().ContextMenuStrip = New ContextMenuStrip
            GetSecondTextBox().ContextMenu = New ContextMenu
            GetSecondTextBox().ContextMenuStrip = New ContextMenuStrip
            GetComboBox().ContextMenu = New ContextMenu
            GetComboBox().ContextMenuStrip = New ContextMenuStrip
            GetSenderTextBox().ContextMenu = New ContextMenu
            GetSenderTextBox().ContextMenuStrip = New ContextMenuStrip
            GetReplyToTextBox().ContextMenu = New ContextMenu
            GetReplyToTextBox().ContextMenuStrip = New ContextMenuStrip
            GetSecondPasswordTextBox().ContextMenu = New ContextMenu
            GetSecondPasswordTextBox().ContextMenuStrip = New ContextMenuStrip
            GetPathTextBox2().ContextMenu = New ContextMenu
            GetPathTextBox2().ContextMenuStrip = New ContextMenuStrip
            GetHostTextBox().ContextMenu = New ContextMenu
            GetHostTextBox().ContextMenuStrip = New ContextMenuStrip
            GetBindAddressCombo().ContextMenu = New ContextMenu
            GetBindAddressCombo().ContextMenuStrip = New ContextMenuStrip
            GetAccountTextBox().ContextMenu = New ContextMenu
            GetAccountTextBox().ContextMenuStrip = New ContextMenuStrip
            GetFolderCombo().ContextMenu = New ContextMenu
            GetFolderCombo().ContextMenuStrip = New ContextMenuStrip
            GetServerTextBox().ContextMenu = New ContextMenu
            GetServerTextBox().ContextMenuStrip = New ContextMenuStrip
            GetUserTextBox().ContextMenu = New ContextMenu
            GetUserTextBox().ContextMenuStrip = New ContextMenuStrip
            GetPathTextBox().ContextMenu = New ContextMenu
            GetPathTextBox().ContextMenuStrip = New ContextMenuStrip
            GetPortTextBox().ContextMenu = New ContextMenu
            GetPortTextBox().ContextMenuStrip = New ContextMenuStrip


            _isLoaded = False


            GetNoteTextBox().Text = TextLookup.GetText("", 9)
        Catch
        End Try


        Try

            ' Tworzy się obiekt połączenia z bazą danymi.
            Using _
            connection As _
            New OleDbConnection(AppState.ReportTitle)


                ' Otwiera się połączenie z bazą danymi.
                connection.Open()


                ' Tworzy się zapytanie SQL, które pobierze dane konfiguracyjne programu.
                Using _
                command As _
                New OleDbCommand(TextLookup.GetText("", 9), connection)


                    command.Parameters.AddWithValue(TextLookup.GetText("", 9), _
                                                    AppState.DefaultExtension)


                    ' Zostaje utworzony odczytywacz danych.
                    Using _
                    reader As OleDbDataReader = command.ExecuteReader


                        reader.Read()


                        _profileName = reader.Item(TextLookup.GetText("", 9)).ToString

                        _statusText = reader.Item(TextLookup.GetText("", 9)).ToString


                        GetNameTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetDescriptionTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetFirstTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetRememberCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetAddressTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        If Not String.IsNullOrEmpty(reader.Item(TextLookup.GetText("", 9)).ToString) Then

                            GetPasswordTextBox().Text = _
                            HexCodec.Decode(reader.Item(TextLookup.GetText("", 9)).ToString)

                        End If


                        For Each item As Object In GetSecurityCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetSecurityCombo().SelectedItem = item

                            End If

                        Next


                        GetFourthCheckBox().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetThirdTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetThirdCheckBox().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))


                        If GetSecurityCombo().Text = TextLookup.GetText("", 9) OrElse _
                           GetSecurityCombo().Text = TextLookup.GetText("", 9) Then

                            GetThirdCheckBox().Enabled = True

                        End If


                        GetSecondTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' Wypełnia się ComboBox adresami IPv4 komputera.
                        For Each address As IPAddress In Dns.GetHostEntry(Dns.GetHostName()).AddressList

                            If address.AddressFamily = AddressFamily.InterNetwork AndAlso _
                               GetComboBox().FindStringExact(address.ToString) = -1 Then

                                GetComboBox().Items.Add(address.ToString)

                            End If

                        Next


                        GetSecondCheckBox().Checked = _
                        Not String.IsNullOrWhiteSpace(reader.Item(TextLookup.GetText("", 9)).ToString)

                        GetComboBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) > 0 Then

                            GetFirstIntegerInput().LockUpdateChecked = True

                        End If


                        GetFirstIntegerInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))


                        Select Case Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))

                            Case 0

                                GetSecondEncryptionCheck().Checked = False
                                GetPreviewCheck().Checked = False

                            Case 1

                                GetSecondEncryptionCheck().Checked = True
                                GetPreviewCheck().Checked = False

                            Case 2

                                GetSecondEncryptionCheck().Checked = True
                                GetPreviewCheck().Checked = True

                        End Select


                        For Each item As Object In GetFormatComboBox().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetFormatComboBox().SelectedItem = item

                            End If

                        Next


                        Select Case GetSecondEncryptionCheck().Checked

                            Case False

                                GetSecondEncryptionLabel().Enabled = False
                                GetFormatComboBox().SelectedIndex = 1
                                GetFormatComboBox().Enabled = False
                                GetPreviewCheck().Checked = False
                                GetPreviewCheck().Enabled = False

                            Case True

                                GetSecondEncryptionLabel().Enabled = True
                                GetFormatComboBox().Enabled = True
                                GetPreviewCheck().Enabled = True

                        End Select


                        GetSecondIntegerInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))

                        GetSenderTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetSenderCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetReplyToTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        If Not String.IsNullOrEmpty(reader.Item(TextLookup.GetText("", 9)).ToString) Then

                            GetSecondPasswordTextBox().Text = _
                            HexCodec.Decode(reader.Item(TextLookup.GetText("", 9)).ToString)

                        End If


                        For Each item As Object In GetAuthCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetAuthCombo().SelectedItem = item

                            End If

                        Next


                        GetConfirmCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetPathTextBox2().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetAuthCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))


                        If GetAuthCombo().Text = TextLookup.GetText("", 9) OrElse _
                           GetAuthCombo().Text = TextLookup.GetText("", 9) Then

                            GetAuthCheck().Enabled = True

                        End If


                        GetHostTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        ' Wypełnia się ComboBox adresami IPv4 komputera.
                        For Each address As IPAddress In Dns.GetHostEntry(Dns.GetHostName()).AddressList

                            If address.AddressFamily = AddressFamily.InterNetwork AndAlso _
                               GetBindAddressCombo().FindStringExact(address.ToString) = -1 Then

                                GetBindAddressCombo().Items.Add(address.ToString)

                            End If

                        Next


                        GetBindAddressCheck().Checked = _
                        Not String.IsNullOrWhiteSpace(reader.Item(TextLookup.GetText("", 9)).ToString)

                        GetBindAddressCombo().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) > 0 Then

                            GetTimeoutInput().LockUpdateChecked = True

                        End If


                        GetTimeoutInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))


                        Select Case Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))

                            Case 0

                                GetEncryptionCheck().Checked = False
                                GetStrictEncryptionCheck().Checked = False

                            Case 1

                                GetEncryptionCheck().Checked = True
                                GetStrictEncryptionCheck().Checked = False

                            Case 2

                                GetEncryptionCheck().Checked = True
                                GetStrictEncryptionCheck().Checked = True

                        End Select


                        For Each item As Object In GetEncryptionCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetEncryptionCombo().SelectedItem = item

                            End If

                        Next


                        Select Case GetEncryptionCheck().Checked

                            Case False

                                GetEncryptionLabel().Enabled = False
                                GetEncryptionCombo().SelectedIndex = 1
                                GetEncryptionCombo().Enabled = False
                                GetStrictEncryptionCheck().Checked = False
                                GetStrictEncryptionCheck().Enabled = False

                            Case True

                                GetEncryptionLabel().Enabled = True
                                GetEncryptionCombo().Enabled = True
                                GetStrictEncryptionCheck().Enabled = True

                        End Select


                        GetRetryInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))


                        For Each item As Object In GetPriorityCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetPriorityCombo().SelectedItem = item

                            End If

                        Next


                        GetAccountTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetAccountDisplay().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        Select Case reader.Item(TextLookup.GetText("", 9)).ToString

                            Case TextLookup.GetText("", 9)

                                AppState.UserEmailAddress = TextLookup.GetText("", 9)
                                GetEnableSslCheck().Checked = True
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

                                If reader.Item(TextLookup.GetText("", 9)).ToString = TextLookup.GetText("", 9) Then

                                    GetShowHelpCheck().Checked = True

                                ElseIf reader.Item(TextLookup.GetText("", 9)).ToString = TextLookup.GetText("", 9) Then

                                    GetEnableTraceCheck().Checked = True

                                End If

                        End Select


                        Select Case reader.Item(TextLookup.GetText("", 9)).ToString

                            Case TextLookup.GetText("", 9)

                                GetModeOption3().Checked = True

                            Case TextLookup.GetText("", 9)

                                GetModeOption2().Checked = True

                            Case TextLookup.GetText("", 9)

                                GetModeOption1().Checked = True

                            Case Else

                                GetModeOption3().Checked = True

                        End Select


                        ' Zaznacza się zapisany folder, krok po kroku wzdłuż ścieżki.
                        Dim parts As New List(Of String)

                        parts = reader.Item(TextLookup.GetText("", 9)).ToString.Split(Path.DirectorySeparatorChar).ToList

                        Dim pathText As String = String.Empty

                        For index As Integer = 0 To parts.Count - 1

                            If Not String.IsNullOrEmpty(parts(index).ToString) Then

                                If parts(index).ToString.EndsWith(CStr(Path.VolumeSeparatorChar)) Then

                                    pathText &= parts(index).ToString.ToLowerInvariant
                                    GetMailOperation().SelectedItem = GetMailOperation().FindByName(pathText)

                                Else

                                    pathText = pathText & Path.DirectorySeparatorChar & parts(index).ToString.ToLowerInvariant
                                    GetMailOperation().SelectedItem = GetMailOperation().FindByName(pathText)

                                End If

                            End If

                        Next


                        If GetFolderCombo().FindStringExact(reader.Item(TextLookup.GetText("", 9)).ToString) = -1 Then

                            GetFolderCombo().Items.Add(reader.Item(TextLookup.GetText("", 9)).ToString)

                        End If


                        GetFolderCombo().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetFolderOptionCheck1().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetFolderOptionCheck2().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetEnabledCheckBox().Checked = _
                        Not String.IsNullOrWhiteSpace(reader.Item(TextLookup.GetText("", 9)).ToString)

                        GetCategoryComboBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) > 0 Then

                            GetLimitInput().LockUpdateChecked = True

                        End If


                        GetLimitInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))

                        GetStartTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetIntervalInput().Value = _
                        Convert.ToInt32(reader.Item(TextLookup.GetText("", 9)))

                        GetEndTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        If Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9))) Then

                            GetScheduleCheck().Checked = True
                            GetStartLabel().Enabled = True
                            GetStartTextBox().Enabled = True
                            GetUnitLabel().Enabled = True
                            GetIntervalLabel().Enabled = True
                            GetIntervalInput().Enabled = True
                            GetEndTextBox().Enabled = True

                        End If


                        For Each item As Object In GetScheduleCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetScheduleCombo().SelectedItem = item

                            End If

                        Next


                        For Each item As Object In GetIntervalUnitCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetIntervalUnitCombo().SelectedItem = item

                            End If

                        Next


                        GetNoteTextBox().Text = _
                        NoteTextModule.Decode(reader.Item(TextLookup.GetText("", 9)).ToString)

                        GetNoteCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetAttachCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetCompressCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetShowHintsCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))


                        Select Case GetCompressCheck().Checked

                            Case False

                                GetShowHintsCheck().Checked = False
                                GetShowHintsCheck().Enabled = False

                            Case True

                                GetShowHintsCheck().Enabled = True

                        End Select


                        GetAutoSaveCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))

                        GetReadOnlyCheck().Checked = _
                        Convert.ToBoolean(reader.Item(TextLookup.GetText("", 9)))


                        Select Case GetAutoSaveCheck().Checked

                            Case False

                                GetReadOnlyCheck().Checked = False
                                GetReadOnlyCheck().Enabled = False

                            Case True

                                GetReadOnlyCheck().Enabled = True

                        End Select


                        GetCloseButton().Enabled = False


                        For Each item As Object In GetLanguageCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetLanguageCombo().SelectedItem = item

                            End If

                        Next


                        For Each item As Object In GetProfileCombo().Items

                            If Convert.ToInt32(reader.Item(TextLookup.GetText("", 9))) = _
                               Convert.ToInt32(TryCast(item, ComboItem).Value) Then

                                GetProfileCombo().SelectedItem = item

                            End If

                        Next


                        ProfileComboChanged(Me, Nothing)


                        GetServerTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetUserTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetPathTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString

                        GetPortTextBox().Text = reader.Item(TextLookup.GetText("", 9)).ToString


                        reader.Close()

                    End Using


                    command.Parameters.Clear()

                End Using


                connection.Close()

            End Using

        Catch ex As Exception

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

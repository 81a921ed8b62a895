Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Data.OleDb

Partial Public Class ComboItemsForm
    Inherits Office2007Form

    Private WithEvents InputTextBox As TextBoxX

    Private Sub SaveButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Try

            InputTextBox.Text = InputTextBox.Text.Trim
            ContactFirstTextBox.Text = ContactFirstTextBox.Text.Trim
            ContactMiddleTextBox.Text = ContactMiddleTextBox.Text.Trim
            ContactLastTextBox.Text = ContactLastTextBox.Text.Trim
            ContactSalutationTextBox.Text = ContactSalutationTextBox.Text.Trim
            contactemail.Text = contactemail.Text.Trim
            ContactSpouseNameTextBox.Text = ContactSpouseNameTextBox.Text.Trim
            ContactDaughterTextBox.Text = ContactDaughterTextBox.Text.Trim
            ContactSonTextBox.Text = ContactSonTextBox.Text.Trim
            ContactCatchallTextBox.Text = ContactCatchallTextBox.Text.Trim
            ContactBusinessTextBox.Text = ContactBusinessTextBox.Text.Trim
            ContactResidenceTextBox.Text = ContactResidenceTextBox.Text.Trim
            Contactprivate1.Text = Contactprivate1.Text.Trim
            Contactprivate2.Text = Contactprivate2.Text.Trim
            Contactprivate3.Text = Contactprivate3.Text.Trim
            Contactprivate4.Text = Contactprivate4.Text.Trim
            Contactprivate5.Text = Contactprivate5.Text.Trim
            ContactNoteTextBox.Text = ContactNoteTextBox.Text.Trim

            ' Begin verifying entries

            If String.IsNullOrWhiteSpace(InputTextBox.Text) Then
                ToastNotification.Show(tabGroups, "Cannot save company without its corresponding company name." & vbNewLine & "Please go back and input a company name.", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                InputTextBox.Focus()
                Exit Sub
            ElseIf Not BannerTextModule.IsValidInput(InputTextBox.Text) Then
                ToastNotification.Show(tabGroups, "Entered company name contains invalid characters.", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                InputTextBox.Focus()
                Exit Sub
            End If

            ' End validity verification

        Catch : End Try
        Try

            Using constring As OleDbConnection = New OleDbConnection(AppState.ReportFooter)
                constring.Open()
                Dim usernam As String = String.Empty

                Using command As OleDbCommand = New OleDbCommand("", constring)
                    command.Parameters.AddWithValue("", AppState.DateFormat)
                    Using reader As OleDbDataReader = command.ExecuteReader()
                        reader.Read()
                        usernam = reader("").ToString()
                        reader.Close()
                    End Using
                    command.Parameters.Clear()
                End Using

                If String.IsNullOrWhiteSpace(usernam) Then
                    DesktopAlert.Show("" & AppState.DateFormat, ChrW(&HF0F3).ToString, eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomLeft, 3, 1L, AddressOf AppState.OnAlertClick)
                    ToastNotification.Show(Me, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    constring.Close()
                    Exit Sub
                End If

                Using checkCommand As OleDbCommand = New OleDbCommand("", constring)
                    checkCommand.Parameters.AddWithValue("", usernam)
                    checkCommand.Parameters.AddWithValue("", InputTextBox.Text)
                    Using reader As OleDbDataReader = checkCommand.ExecuteReader()
                        reader.Read()
                        If reader.HasRows Then
                            DesktopAlert.Show("", ChrW(&HF0F3).ToString, eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomLeft, 3, 1L, AddressOf AppState.OnAlertClick)
                            ToastNotification.Show(tabGroups, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                            reader.Close()
                            constring.Close()
                            Exit Sub
                        End If
                        reader.Close()
                    End Using
                    checkCommand.Parameters.Clear()
                End Using

                Using insertCommand As OleDbCommand = New OleDbCommand("", constring)
                    insertCommand.Parameters.AddWithValue("", usernam)
                    insertCommand.Parameters.AddWithValue("", InputTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", ContactFirstTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", ContactMiddleTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", ContactLastTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", ContactSalutationTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", contactemail.Text)
                    insertCommand.Parameters.AddWithValue("", ContactSpouseNameTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", ContactDaughterTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", ContactSonTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", ContactCatchallTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", ContactBusinessTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", ContactResidenceTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", Contactprivate1.Text)
                    insertCommand.Parameters.AddWithValue("", Contactprivate2.Text)
                    insertCommand.Parameters.AddWithValue("", Contactprivate3.Text)
                    insertCommand.Parameters.AddWithValue("", Contactprivate4.Text)
                    insertCommand.Parameters.AddWithValue("", Contactprivate5.Text)
                    insertCommand.Parameters.AddWithValue("", ContactNoteTextBox.Text)
                    insertCommand.ExecuteNonQuery()
                    insertCommand.Parameters.Clear()
                End Using

                AppState.IsSelectionMode = True
                AppState.DatabaseName = ContactMiddleTextBox.Text
                AppState.UserName = ContactLastTextBox.Text
                AppState.PasswordHint = InputTextBox.Text
                constring.Close()
            End Using

            Me.Close()
        Catch ex As Exception
            MessageBoxEx.Show(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class

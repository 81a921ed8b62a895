' Saves a new company entry from this form's fields into the OleDb database when btnOK is clicked.
' SaveButtonClick trims every input control and requires a company name that is not blank and that
' BannerTextModule.IsValidInput accepts. It then runs three commands in order on one connection: a
' lookup keyed by AppState.CurrentUserName, a check query using that lookup's result and the
' company name, and an insert of all fields. A failed step shows a toast or desktop alert and
' leaves the form open. On success, three field values are copied into AppState,
' AppState.IsSelectionMode is set, and the form closes.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Data.OleDb

Partial Public Class ComboItemsForm
    Inherits Office2007Form

    ''' <summary>
    ''' Holds the company name, the only input that is validated, and the value that is both the
    ''' check key and the second insert parameter.
    ''' </summary>
    Private WithEvents InputTextBox As TextBoxX

    Private Sub SaveButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Try

            ' Trimming writes back into each control, so a whitespace-only company name becomes
            ' empty before the blank check, and the user sees the trimmed text if the save stops.
            InputTextBox.Text = InputTextBox.Text.Trim
            drpType.Text = drpType.Text.Trim
            txtJobTitle.Text = txtJobTitle.Text.Trim
            txtDepartment.Text = txtDepartment.Text.Trim
            drpItem2_1.Text = drpItem2_1.Text.Trim
            drpItem2_2.Text = drpItem2_2.Text.Trim
            txtYomiLastName.Text = txtYomiLastName.Text.Trim
            txtYomiCompany.Text = txtYomiCompany.Text.Trim
            txtBusinessHomePage.Text = txtBusinessHomePage.Text.Trim
            txtPersonalWebPage.Text = txtPersonalWebPage.Text.Trim
            txtBusinessPhone.Text = txtBusinessPhone.Text.Trim
            txtHomePhone.Text = txtHomePhone.Text.Trim
            txtMobilePhone.Text = txtMobilePhone.Text.Trim
            txtSMTPAccount.Text = txtSMTPAccount.Text.Trim
            txtPOP3Account.Text = txtPOP3Account.Text.Trim
            txtInitials.Text = txtInitials.Text.Trim
            txtMiddleName.Text = txtMiddleName.Text.Trim
            txtSearchString.Text = txtSearchString.Text.Trim

            ' Begin verifying entries

            If String.IsNullOrWhiteSpace(InputTextBox.Text) Then
                ToastNotification.Show(GroupPanel1, "Cannot save company without its corresponding company name." & vbNewLine & "Please go back and input a company name.", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                InputTextBox.Focus()
                Exit Sub
            ElseIf Not BannerTextModule.IsValidInput(InputTextBox.Text) Then
                ToastNotification.Show(GroupPanel1, "Entered company name contains invalid characters.", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                InputTextBox.Focus()
                Exit Sub
            End If

            ' End validity verification

        Catch : End Try
        Try

            ' The Using disposes the connection on every exit path, including each early Exit Sub.
            Using connection As OleDbConnection = New OleDbConnection(AppState.DataConnectionString)
                connection.Open()
                Dim userName As String = String.Empty

                Using command As OleDbCommand = New OleDbCommand("", connection)
                    ' OleDb binds parameters by position, so only the order of the AddWithValue
                    ' calls matters, not their names.
                    command.Parameters.AddWithValue("", AppState.CurrentUserName)
                    Using reader As OleDbDataReader = command.ExecuteReader()
                        ' Only the first row is read. If there is no row, userName stays
                        ' String.Empty and the next check stops the save.
                        If reader.Read() Then userName = reader("").ToString()
                        reader.Close()
                    End Using
                    command.Parameters.Clear()
                End Using

                ' If no value is found for the current user, an alert naming
                ' AppState.CurrentUserName is shown and nothing is inserted.
                If String.IsNullOrWhiteSpace(userName) Then
                    DesktopAlert.Show("" & AppState.CurrentUserName, ChrW(&HF0F3).ToString, eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomLeft, 3, 1L, AddressOf AppState.OnAlertClick)
                    ToastNotification.Show(Me, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    connection.Close()
                    Exit Sub
                End If

                Using checkCommand As OleDbCommand = New OleDbCommand("", connection)
                    ' The check query takes the resolved userName, not AppState.CurrentUserName,
                    ' followed by the company name, in that order.
                    checkCommand.Parameters.AddWithValue("", userName)
                    checkCommand.Parameters.AddWithValue("", InputTextBox.Text)
                    Using reader As OleDbDataReader = checkCommand.ExecuteReader()
                        reader.Read()
                        ' HasRows reflects whether the query returned any row, whatever Read
                        ' returned, so any match stops the save before the insert.
                        If reader.HasRows Then
                            DesktopAlert.Show("", ChrW(&HF0F3).ToString, eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomLeft, 3, 1L, AddressOf AppState.OnAlertClick)
                            ToastNotification.Show(GroupPanel1, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                            reader.Close()
                            connection.Close()
                            Exit Sub
                        End If
                        reader.Close()
                    End Using
                    checkCommand.Parameters.Clear()
                End Using

                Using insertCommand As OleDbCommand = New OleDbCommand("", connection)
                    ' There are nineteen positional values in a fixed order: userName, company
                    ' name, then each form field. Adding, removing or reordering a field must be
                    ' matched in the insert's placeholder order.
                    insertCommand.Parameters.AddWithValue("", userName)
                    insertCommand.Parameters.AddWithValue("", InputTextBox.Text)
                    insertCommand.Parameters.AddWithValue("", drpType.Text)
                    insertCommand.Parameters.AddWithValue("", txtJobTitle.Text)
                    insertCommand.Parameters.AddWithValue("", txtDepartment.Text)
                    insertCommand.Parameters.AddWithValue("", drpItem2_1.Text)
                    insertCommand.Parameters.AddWithValue("", drpItem2_2.Text)
                    insertCommand.Parameters.AddWithValue("", txtYomiLastName.Text)
                    insertCommand.Parameters.AddWithValue("", txtYomiCompany.Text)
                    insertCommand.Parameters.AddWithValue("", txtBusinessHomePage.Text)
                    insertCommand.Parameters.AddWithValue("", txtPersonalWebPage.Text)
                    insertCommand.Parameters.AddWithValue("", txtBusinessPhone.Text)
                    insertCommand.Parameters.AddWithValue("", txtHomePhone.Text)
                    insertCommand.Parameters.AddWithValue("", txtMobilePhone.Text)
                    insertCommand.Parameters.AddWithValue("", txtSMTPAccount.Text)
                    insertCommand.Parameters.AddWithValue("", txtPOP3Account.Text)
                    insertCommand.Parameters.AddWithValue("", txtInitials.Text)
                    insertCommand.Parameters.AddWithValue("", txtMiddleName.Text)
                    insertCommand.Parameters.AddWithValue("", txtSearchString.Text)
                    ' The affected row count is ignored, so a failure only surfaces if it throws.
                    insertCommand.ExecuteNonQuery()
                    insertCommand.Parameters.Clear()
                End Using

                ' These assignments run only after a successful insert. DatabaseName takes the job
                ' title, UserName the department, and PasswordHint the company name.
                AppState.IsSelectionMode = True
                AppState.DatabaseName = txtJobTitle.Text
                AppState.UserName = txtDepartment.Text
                AppState.PasswordHint = InputTextBox.Text
                connection.Close()
            End Using

            ' The form closes only on success. Each early exit and the Catch below leave it open
            ' so the user can correct the input.
            Me.Close()
        Catch ex As Exception
            ' Any exception from opening the connection or running a command is shown as its
            ' message text, and nothing after the failing step runs.
            MessageBoxEx.Show(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class

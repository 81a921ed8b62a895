' Saves the form's edits back to tblUsers when OK is clicked. SaveRecord first trims every input
' box in place and rejects an empty or invalid client name. It then uses one OleDb connection for
' three steps in order: confirm the current user has a non-blank Valid stamp, confirm the client
' name is not held by another record, and run the update. After the update it copies some saved
' values into AppState and closes the form. A failed check shows a warning and returns before the
' update, leaving the form open.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Data.OleDb

Partial Public Class ComboItemsForm2
    Inherits Office2007Form

    Private Sub SaveRecord(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            ' Trimming writes back into the boxes, so the values that are validated and saved are
            ' the ones the user sees. A name made only of spaces becomes empty and is caught by
            ' the first check below.
            ClientNameBox.Text = ClientNameBox.Text.Trim
            UsernameBox.Text = UsernameBox.Text.Trim
            PasswordBox.Text = PasswordBox.Text.Trim
            FirstnameBox.Text = FirstnameBox.Text.Trim
            MiddlenameBox.Text = MiddlenameBox.Text.Trim
            SurnameBox.Text = SurnameBox.Text.Trim
            AddressBox.Text = AddressBox.Text.Trim
            SuburbBox.Text = SuburbBox.Text.Trim
            PostcodeBox.Text = PostcodeBox.Text.Trim
            StateBox.Text = StateBox.Text.Trim
            CountryBox.Text = CountryBox.Text.Trim
            MobileBox.Text = MobileBox.Text.Trim
            PhoneBox.Text = PhoneBox.Text.Trim
            EmailBox.Text = EmailBox.Text.Trim
            CommentBox.Text = CommentBox.Text.Trim
            CreditCardBox.Text = CreditCardBox.Text.Trim
            UserBox.Text = UserBox.Text.Trim
            TypeBox.Text = TypeBox.Text.Trim
            ' Client name is the only field checked here, so every other field may be saved empty.
            If String.IsNullOrWhiteSpace(ClientNameBox.Text) Then
                ToastNotification.Show(MainPanel, "Client Name cannot be Empty.", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                ClientNameBox.Focus()
                Exit Sub
            ElseIf Not BannerTextModule.IsValidInput(ClientNameBox.Text) Then
                ToastNotification.Show(MainPanel, "Enter a valid Client Name", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                ClientNameBox.Focus()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

        Try
            ' One connection serves the stamp check, the duplicate check and the update. The Using
            ' disposes it on every exit, including the early Exit Sub returns.
            Using Con As New OleDbConnection(AppState.DataConnectionString)
                Con.Open()
                Dim valid As String
                valid = String.Empty
                Using Command As OleDbCommand = New OleDbCommand("Select Valid from tbluserstamp where [User] = @User", Con)
                    Command.Parameters.AddWithValue("User", AppState.CurrentUserName)
                    Using Reader As OleDbDataReader = Command.ExecuteReader
                        ' Only the first matching row is read. If no row exists, or Valid is
                        ' DBNull (whose ToString is empty), valid stays empty.
                        If Reader.Read() Then valid = Reader("Valid").ToString
                        Reader.Close()
                    End Using
                    Command.Parameters.Clear()
                End Using

                ' A blank stamp stops the save before tblUsers is queried or changed.
                If String.IsNullOrWhiteSpace(valid) Then
                    DesktopAlert.Show("" & AppState.CurrentUserName, ChrW(&HF0F3).ToString(), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomLeft, 3, 1L, AddressOf AppState.OnAlertClick)
                    ToastNotification.Show(Me, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                    Con.Close()
                    Exit Sub
                End If

                Using Cmd As OleDbCommand = New OleDbCommand("Select * from tblUsers where ClientName = @ClientName", Con)
                    Cmd.Parameters.AddWithValue("ClientName", ClientNameBox.Text)
                    Using rdr As OleDbDataReader = Cmd.ExecuteReader
                        rdr.Read()
                        ' HasRows is true when the query returned any row, so only the first row
                        ' with this name is compared. For example, a name held by a record whose
                        ' ClientName differs from LoadedCode aborts the save. If it equals
                        ' LoadedCode, or no row matches, the update goes ahead.
                        If rdr.HasRows Then
                            If Not rdr("ClientName").ToString = LoadedCode Then
                                DesktopAlert.Show("Client Name already exists", ChrW(&HF0F3).ToString(), eSymbolSet.Awesome, Color.Empty, AppState.GetDesktopAlertColor(), eAlertPosition.BottomLeft, 3, 1L, AddressOf AppState.OnAlertClick)
                                ToastNotification.Show(ClientNameBox, "", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                                rdr.Close()
                                Con.Close()
                                Exit Sub
                            End If
                        End If
                        rdr.Close()
                    End Using
                    Cmd.Parameters.Clear()
                End Using

                ' OleDb binds parameters by position, not by name, so the AddWithValue calls below
                ' must follow the order of the placeholders in this statement.
                Using command2 As OleDbCommand = New OleDbCommand("Update tblUsers Set ClientName = @ClientName, Username = @Username, Password = @Password, Firstname = @Firstname, Middlename = @Middlename, Surname = @Surname, Address = @Address, Suburb = @Suburb, Postcode = @Postcode, State = @State, Country = @Country, ContactMobile = @ContactMobile, ContactPhone = @ContactPhone, ContactEmail = @ContactEmail, Comment = @Comment, CreditCard = @CreditCard, User = @User, Type = @Type, EncryptedBy = @EncryptedBy where [User] = @User", Con)
                    command2.Parameters.AddWithValue("ClientName", ClientNameBox.Text)
                    command2.Parameters.AddWithValue("Username", UsernameBox.Text)
                    command2.Parameters.AddWithValue("Password", PasswordBox.Text)
                    command2.Parameters.AddWithValue("Firstname", FirstnameBox.Text)
                    command2.Parameters.AddWithValue("Middlename", MiddlenameBox.Text)
                    command2.Parameters.AddWithValue("Surname", SurnameBox.Text)
                    command2.Parameters.AddWithValue("Address", AddressBox.Text)
                    command2.Parameters.AddWithValue("Suburb", SuburbBox.Text)
                    command2.Parameters.AddWithValue("Postcode", PostcodeBox.Text)
                    command2.Parameters.AddWithValue("State", StateBox.Text)
                    command2.Parameters.AddWithValue("Country", CountryBox.Text)
                    command2.Parameters.AddWithValue("ContactMobile", MobileBox.Text)
                    command2.Parameters.AddWithValue("ContactPhone", PhoneBox.Text)
                    command2.Parameters.AddWithValue("ContactEmail", EmailBox.Text)
                    command2.Parameters.AddWithValue("Comment", CommentBox.Text)
                    command2.Parameters.AddWithValue("CreditCard", CreditCardBox.Text)
                    command2.Parameters.AddWithValue("User", UserBox.Text)
                    command2.Parameters.AddWithValue("Type", TypeBox.Text)
                    ' LoadedCode, the value the duplicate check compares against, is also written
                    ' to EncryptedBy.
                    command2.Parameters.AddWithValue("EncryptedBy", LoadedCode)
                    command2.ExecuteNonQuery()
                    command2.Parameters.Clear()
                End Using
                ' These assignments run only after ExecuteNonQuery returns without throwing. The
                ' PasswordBox, FirstnameBox and ClientNameBox values go into DatabaseName,
                ' UserName and PasswordHint as they stand.
                AppState.IsSelectionMode = True
                AppState.DatabaseName = PasswordBox.Text
                AppState.UserName = FirstnameBox.Text
                AppState.PasswordHint = ClientNameBox.Text
                Con.Close()
            End Using
            ' Close is reached only after a successful update. An exception skips it, and the
            ' message box below leaves the form open.
            Close()
        Catch ex As Exception
            ' Shows the message of any exception from opening the connection, from either query or
            ' from the update.
            MessageBoxEx.Show(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
End Class

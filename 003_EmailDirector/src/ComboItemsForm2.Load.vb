' When the form loads, it empties the right-click menus of its input boxes and then fills those
' boxes from one database record. The record is found in two steps over one OleDb connection. A
' first query keyed on the current user name yields an ID, and a second query keyed on that ID and
' the server name returns the row whose columns go into the boxes. The query text, parameter names
' and column names all come from TextLookup.GetText. Errors while loading are reported in a
' message box instead of stopping the form.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar

Partial Public Class ComboItemsForm2
    Inherits Office2007Form

    ''' <summary>
    ''' Holds one column of the loaded record that is not shown in any box, and stays Nothing if the
    ''' second query never runs.
    ''' </summary>
    Private LoadedCode As String

    ''' <summary>
    ''' Runs on the form's Load event, so the boxes are filled before the form is first shown.
    ''' </summary>
    Private Sub LoadRecordDetails(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Assigning a new, empty ContextMenu and ContextMenuStrip replaces each box's default text
        ' menu, so right-clicking offers no items. Any exception here is swallowed so the record
        ' still loads.
        Try
            GetClientNameBox().ContextMenu = New ContextMenu
            GetClientNameBox().ContextMenuStrip = New ContextMenuStrip
            GetUsernameBox().ContextMenu = New ContextMenu
            GetUsernameBox().ContextMenuStrip = New ContextMenuStrip
            GetPasswordBox().ContextMenu = New ContextMenu
            GetPasswordBox().ContextMenuStrip = New ContextMenuStrip
            GetFirstnameBox().ContextMenu = New ContextMenu
            GetFirstnameBox().ContextMenuStrip = New ContextMenuStrip
            GetMiddlenameBox().ContextMenu = New ContextMenu
            GetMiddlenameBox().ContextMenuStrip = New ContextMenuStrip
            GetSurnameBox().ContextMenu = New ContextMenu
            GetSurnameBox().ContextMenuStrip = New ContextMenuStrip
            GetAddressBox().ContextMenu = New ContextMenu
            GetAddressBox().ContextMenuStrip = New ContextMenuStrip
            GetSuburbBox().ContextMenu = New ContextMenu
            GetSuburbBox().ContextMenuStrip = New ContextMenuStrip
            GetPostcodeBox().ContextMenu = New ContextMenu
            GetPostcodeBox().ContextMenuStrip = New ContextMenuStrip
            GetStateBox().ContextMenu = New ContextMenu
            GetStateBox().ContextMenuStrip = New ContextMenuStrip
            GetCountryBox().ContextMenu = New ContextMenu
            GetCountryBox().ContextMenuStrip = New ContextMenuStrip
            GetMobileBox().ContextMenu = New ContextMenu
            GetMobileBox().ContextMenuStrip = New ContextMenuStrip
            GetPhoneBox().ContextMenu = New ContextMenu
            GetPhoneBox().ContextMenuStrip = New ContextMenuStrip
            GetEmailBox().ContextMenu = New ContextMenu
            GetEmailBox().ContextMenuStrip = New ContextMenuStrip
            GetCommentBox().ContextMenu = New ContextMenu
            GetCommentBox().ContextMenuStrip = New ContextMenuStrip
            GetCreditCardBox().ContextMenu = New ContextMenu
            GetCreditCardBox().ContextMenuStrip = New ContextMenuStrip
            GetUserBox().ContextMenu = New ContextMenu
            GetUserBox().ContextMenuStrip = New ContextMenuStrip
            GetTypeBox().ContextMenu = New ContextMenu
            GetTypeBox().ContextMenuStrip = New ContextMenuStrip

        Catch ex As Exception
        End Try
        Try
            ' The connection is opened once and shared by both queries, and the Using blocks close
            ' the readers, commands and connection even when a read throws.
            Using connection As New OleDbConnection(AppState.DataConnectionString)
                connection.Open()
                Using command As New OleDbCommand(TextLookup.GetText("3045Mw==", 5), connection)
                    command.Parameters.AddWithValue(TextLookup.GetText("qEbY1Q==", 5), AppState.CurrentUserName)
                    Using reader As OleDbDataReader = command.ExecuteReader()
                        ' The Read result is not checked, so with no matching row the column read
                        ' on the next line throws and ends in the message box below.
                        reader.Read()
                        Dim fromID As String = reader(TextLookup.GetText("o5Pvpw==", 5)).ToString()

                        ' A blank or whitespace-only ID skips the second query, leaving every box
                        ' with its default text.
                        If Not String.IsNullOrWhiteSpace(fromID) Then
                            Using command2 As New OleDbCommand(TextLookup.GetText("2eHgvgE=", 5), connection)
                                ' Parameters are added in the order the command text expects,
                                ' since OleDb binds them by position rather than by name.
                                command2.Parameters.AddWithValue(TextLookup.GetText("o5Pvpw==", 5), fromID)
                                command2.Parameters.AddWithValue(TextLookup.GetText("/S7Bxg==", 5), AppState.ServerName)

                                Using reader2 As OleDbDataReader = command2.ExecuteReader()
                                    ' As with the first query, an empty result makes the first
                                    ' column read throw.
                                    reader2.Read()
                                    LoadedCode = reader2(TextLookup.GetText("2evg1g==", 5)).ToString()
                                    GetClientNameBox().Text = reader2(TextLookup.GetText("ydHt5g==", 5)).ToString()
                                    GetUsernameBox().Text = reader2(TextLookup.GetText("rdXZ3Q==", 5)).ToString()
                                    GetPasswordBox().Text = reader2(TextLookup.GetText("nfXl4g==", 5)).ToString()
                                    GetFirstnameBox().Text = reader2(TextLookup.GetText("nfXh6g==", 5)).ToString()
                                    GetMiddlenameBox().Text = reader2(TextLookup.GetText("ndXf6A==", 5)).ToString()
                                    GetSurnameBox().Text = reader2(TextLookup.GetText("ydTt4g==", 5)).ToString()
                                    GetAddressBox().Text = reader2(TextLookup.GetText("qeDdwQ==", 5)).ToString()
                                    GetSuburbBox().Text = reader2(TextLookup.GetText("pdW/sg==", 5)).ToString()
                                    GetPostcodeBox().Text = reader2(TextLookup.GetText("qsnBuA==", 5)).ToString()
                                    GetStateBox().Text = reader2(TextLookup.GetText("tc3Bxg==", 5)).ToString()
                                    GetCountryBox().Text = reader2(TextLookup.GetText("msLgxQ==", 5)).ToString()
                                    GetMobileBox().Text = reader2(TextLookup.GetText("msTlzg==", 5)).ToString()
                                    GetPhoneBox().Text = reader2(TextLookup.GetText("ssfkxw==", 5)).ToString()
                                    GetEmailBox().Text = reader2(TextLookup.GetText("qvDUxg==", 5)).ToString()
                                    GetCommentBox().Text = reader2(TextLookup.GetText("q+DCsw==", 5)).ToString()
                                    GetCreditCardBox().Text = reader2(TextLookup.GetText("q/fLvQ==", 5)).ToString()
                                    GetUserBox().Text = reader2(TextLookup.GetText("r/bBuA==", 5)).ToString()
                                    GetTypeBox().Text = reader2(TextLookup.GetText("oOXgsA==", 5)).ToString()
                                    reader2.Close()
                                End Using

                                command2.Parameters.Clear()
                            End Using
                        End If
                        reader.Close()
                    End Using
                    command.Parameters.Clear()
                End Using
                connection.Close()
            End Using
        Catch ex As Exception
            ' Shows the exception text as a warning owned by this form. A failure partway through
            ' leaves the boxes that were already filled holding their loaded text.
            MessageBoxEx.Show(Me, ex.Message, TextLookup.GetText("qMfgsg==", 5), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class

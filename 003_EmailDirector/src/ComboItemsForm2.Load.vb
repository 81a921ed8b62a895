Imports System.Data.OleDb
Imports DevComponents.DotNetBar

Partial Public Class ComboItemsForm2
    Inherits Office2007Form

    Private LoadedCode As String

    Private Sub LoadRecordDetails(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            GetFromCompanyBox().ContextMenu = New ContextMenu
            GetFromCompanyBox().ContextMenuStrip = New ContextMenuStrip
            GetFromStreetBox().ContextMenu = New ContextMenu
            GetFromStreetBox().ContextMenuStrip = New ContextMenuStrip
            GetFromCityBox().ContextMenu = New ContextMenu
            GetFromCityBox().ContextMenuStrip = New ContextMenuStrip
            GetFromStateBox().ContextMenu = New ContextMenu
            GetFromStateBox().ContextMenuStrip = New ContextMenuStrip
            GetFromZipBox().ContextMenu = New ContextMenu
            GetFromZipBox().ContextMenuStrip = New ContextMenuStrip
            GetFromPhoneBox().ContextMenu = New ContextMenu
            GetFromPhoneBox().ContextMenuStrip = New ContextMenuStrip
            GetFromFaxBox().ContextMenu = New ContextMenu
            GetFromFaxBox().ContextMenuStrip = New ContextMenuStrip
            GetSearchBox().ContextMenu = New ContextMenu
            GetSearchBox().ContextMenuStrip = New ContextMenuStrip
            GetCodeBox().ContextMenu = New ContextMenu
            GetCodeBox().ContextMenuStrip = New ContextMenuStrip
            GetKeyBox().ContextMenu = New ContextMenu
            GetKeyBox().ContextMenuStrip = New ContextMenuStrip
            GetModeBox().ContextMenu = New ContextMenu
            GetModeBox().ContextMenuStrip = New ContextMenuStrip
            GetTagBox().ContextMenu = New ContextMenu
            GetTagBox().ContextMenuStrip = New ContextMenuStrip
            GetNoteBox().ContextMenu = New ContextMenu
            GetNoteBox().ContextMenuStrip = New ContextMenuStrip
            GetDateBox().ContextMenu = New ContextMenu
            GetDateBox().ContextMenuStrip = New ContextMenuStrip
            GetOwnerBox().ContextMenu = New ContextMenu
            GetOwnerBox().ContextMenuStrip = New ContextMenuStrip
            GetSizeBox().ContextMenu = New ContextMenu
            GetSizeBox().ContextMenuStrip = New ContextMenuStrip
            GetPathBox().ContextMenu = New ContextMenu
            GetPathBox().ContextMenuStrip = New ContextMenuStrip
            GetTitleBox().ContextMenu = New ContextMenu
            GetTitleBox().ContextMenuStrip = New ContextMenuStrip

        Catch ex As Exception
        End Try
        Try
            Using connection As New OleDbConnection(AppState.ReportFooter)
                connection.Open()
                Using command As New OleDbCommand(TextLookup.GetText("3045Mw==", 5), connection)
                    command.Parameters.AddWithValue(TextLookup.GetText("qEbY1Q==", 5), AppState.DateFormat)
                    Using reader As OleDbDataReader = command.ExecuteReader()
                        reader.Read()
                        Dim fromID As String = reader(TextLookup.GetText("o5Pvpw==", 5)).ToString()

                        If Not String.IsNullOrWhiteSpace(fromID) Then
                            Using command2 As New OleDbCommand(TextLookup.GetText("2eHgvgE=", 5), connection)
                                command2.Parameters.AddWithValue(TextLookup.GetText("o5Pvpw==", 5), fromID)
                                command2.Parameters.AddWithValue(TextLookup.GetText("/S7Bxg==", 5), AppState.ServerName)

                                Using reader2 As OleDbDataReader = command2.ExecuteReader()
                                    reader2.Read()
                                    LoadedCode = reader2(TextLookup.GetText("2evg1g==", 5)).ToString()
                                    GetFromCompanyBox().Text = reader2(TextLookup.GetText("ydHt5g==", 5)).ToString()
                                    GetFromStreetBox().Text = reader2(TextLookup.GetText("rdXZ3Q==", 5)).ToString()
                                    GetFromCityBox().Text = reader2(TextLookup.GetText("nfXl4g==", 5)).ToString()
                                    GetFromStateBox().Text = reader2(TextLookup.GetText("nfXh6g==", 5)).ToString()
                                    GetFromZipBox().Text = reader2(TextLookup.GetText("ndXf6A==", 5)).ToString()
                                    GetFromPhoneBox().Text = reader2(TextLookup.GetText("ydTt4g==", 5)).ToString()
                                    GetFromFaxBox().Text = reader2(TextLookup.GetText("qeDdwQ==", 5)).ToString()
                                    GetSearchBox().Text = reader2(TextLookup.GetText("pdW/sg==", 5)).ToString()
                                    GetCodeBox().Text = reader2(TextLookup.GetText("qsnBuA==", 5)).ToString()
                                    GetKeyBox().Text = reader2(TextLookup.GetText("tc3Bxg==", 5)).ToString()
                                    GetModeBox().Text = reader2(TextLookup.GetText("msLgxQ==", 5)).ToString()
                                    GetTagBox().Text = reader2(TextLookup.GetText("msTlzg==", 5)).ToString()
                                    GetNoteBox().Text = reader2(TextLookup.GetText("ssfkxw==", 5)).ToString()
                                    GetDateBox().Text = reader2(TextLookup.GetText("qvDUxg==", 5)).ToString()
                                    GetOwnerBox().Text = reader2(TextLookup.GetText("q+DCsw==", 5)).ToString()
                                    GetSizeBox().Text = reader2(TextLookup.GetText("q/fLvQ==", 5)).ToString()
                                    GetPathBox().Text = reader2(TextLookup.GetText("r/bBuA==", 5)).ToString()
                                    GetTitleBox().Text = reader2(TextLookup.GetText("oOXgsA==", 5)).ToString()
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
            MessageBoxEx.Show(Me, ex.Message, TextLookup.GetText("qMfgsg==", 5), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class

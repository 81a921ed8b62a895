Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports MailBee.SmtpMail

Partial Public Class ConfiguredMailForm
    Inherits Office2007Form

    Private WithEvents ButtonThree As ButtonX
    Private WithEvents ButtonFour As ButtonX
    Private WithEvents ContentPanel As PanelEx
    Private WithEvents MailClient As Smtp

    Private Sub DisableControlAj(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lookupIndex As Integer = 1

        Try
            ControlAs.ContextMenu = New ContextMenu()
            ControlAs.ContextMenuStrip = New ContextMenuStrip()
            ControlAq.ContextMenu = New ContextMenu()
            ControlAq.ContextMenuStrip = New ContextMenuStrip()
            ControlAm.ContextMenu = New ContextMenu()
            ControlAm.ContextMenuStrip = New ContextMenuStrip()
            ControlAu.ContextMenu = New ContextMenu()
            ControlAu.ContextMenuStrip = New ContextMenuStrip()
            ControlAo.Text = TextLookup.GetText("", lookupIndex)
        Catch ex As Exception

        End Try

        Try
            Using connection = New OleDbConnection(AppState.ReportTitle)
                connection.Open()
                Using command = New OleDbCommand(TextLookup.GetText("", lookupIndex), connection)
                    command.Parameters.AddWithValue(TextLookup.GetText("", lookupIndex), AppContext.MainWindow.CurrentView.ControlAm.Text.Substring(AppContext.MainWindow.CurrentView.ControlAm.Text.LastIndexOf(TextLookup.GetText("", lookupIndex)) + 1, (AppContext.MainWindow.CurrentView.ControlAm.Text.LastIndexOf(TextLookup.GetText("", lookupIndex)) - AppContext.MainWindow.CurrentView.ControlAm.Text.LastIndexOf(TextLookup.GetText("", lookupIndex))) - 1))
                    Using reader As OleDbDataReader = command.ExecuteReader
                        reader.Read()
                        ControlAs.Text = reader(TextLookup.GetText("", lookupIndex)).ToString
                        ControlAq.Text = reader(TextLookup.GetText("", lookupIndex)).ToString
                        reader.Close()
                    End Using
                    command.Parameters.Clear()
                End Using
                connection.Close()

            End Using
        Catch ex As Exception
            MessageBoxEx.Show(Me, ex.Message, TextLookup.GetText("", lookupIndex), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

End Class

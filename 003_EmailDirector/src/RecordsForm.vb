' Lets the user view the attachment records in tblAttachments and delete one by name. On load the
' form copies the main form's attachment list into its own selector and fills the grid from the
' database. Deleting removes the attachment's row, then the rows in tblCommunicationAttachments
' that share its stored path. It then drops the name from both selectors and rebuilds the grid.
' Both selectors are expected to hold the same names, since removal looks each one up by its exact
' text.
#Region "Imports"

Imports DevComponents.DotNetBar
Imports System.Data.OleDb

#End Region

Partial Public Class RecordsForm
    Inherits Office2007Form

#Region "Initialize"

    ''' <summary>
    ''' Needs a selected attachment and a Yes answer; with no selection, or after a No, the handler
    ''' ends before any database work.
    ''' </summary>
    Private Sub DeleteButton_Click(sender As Object, e As EventArgs)

        Try
            If AttachmentListSelector.SelectedIndex = -1 Then
                DevComponents.DotNetBar.ToastNotification.Show(AttachmentListSelector, "Select an attachments from this email to remove.", My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                AttachmentListSelector.Focus()
                Exit Sub
            End If

            ' Button2 as the default makes No the answer to Enter, so a stray keypress does not go
            ' on to the delete.
            If MessageBoxEx.Show(Me, "Delete object from the hard disk?" + AttachmentListSelector.Text + vbCrLf + "This will affect all communication records containing this attachment.", My.Application.Info.AssemblyName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

        Catch

        End Try

        Try
            Dim attachmentFilePath As String

            Using connection As New OleDbConnection(AppState.DataConnectionString)
                connection.Open()
                Using command As OleDbCommand = New OleDbCommand("SELECT * " _
                                                                 & "FROM tblAttachments " _
                                                                 & "WHERE AttachmentName = ?", connection)
                    command.Parameters.AddWithValue("AttachmentName", AttachmentListSelector.Text)

                    Using reader As OleDbDataReader = command.ExecuteReader()
                        ' Only the first matching row is used; if none matches, reading the column
                        ' raises and the outer Catch shows the message before any delete runs.
                        reader.Read()

                        ' The path is read before the row is deleted, because it is the key for
                        ' removing the matching links in tblCommunicationAttachments.
                        attachmentFilePath = reader.Item("AttachmentPath").ToString

                        Using command2 As OleDbCommand = New OleDbCommand("DELETE " _
                                                                          & "FROM tblAttachments " _
                                                                          & "WHERE AttachmentName = ?", connection)

                            command2.Parameters.AddWithValue("AttachmentName", AttachmentListSelector.Text)
                            command2.ExecuteNonQuery()
                            command2.Parameters.Clear()

                        End Using

                        ' A blank or whitespace path skips the link deletion, so no rows in
                        ' tblCommunicationAttachments are touched in that case.
                        If String.IsNullOrWhiteSpace(attachmentFilePath) = False Then
                            Using command3 As OleDbCommand = New OleDbCommand("DELETE " _
                                                                              & "FROM tblCommunicationAttachments " _
                                                                              & "WHERE AttachmentPath = ?", connection)

                                command3.Parameters.AddWithValue("AttachmentPath", attachmentFilePath)
                                command3.ExecuteNonQuery()
                                command3.Parameters.Clear()

                            End Using
                        End If

                        reader.Close()
                    End Using

                    command.Parameters.Clear()
                End Using
                connection.Close()
            End Using

            ' Remove from the main form's ComboBox
            My.Forms.MainForm.AttachmentSelector.Items.RemoveAt(My.Forms.MainForm.AttachmentSelector.FindStringExact(AttachmentListSelector.Text))
            ' Moving the main selector to its first item keeps it on a valid entry after the
            ' removal; an emptied list is left with no selection.
            If My.Forms.MainForm.AttachmentSelector.Items.Count > 0 Then
                My.Forms.MainForm.AttachmentSelector.SelectedIndex = 0
            End If

            ' Remove from ComboBox
            AttachmentListSelector.Items.RemoveAt(AttachmentListSelector.FindStringExact(AttachmentListSelector.Text))

            ' Remove from Data Grid View
            DataGridView1.Rows.Clear()
            ' The grid was cleared just before this call because FillAttachmentGrid only appends
            ' rows, so refilling from the table shows the deletion without duplicates.
            FillAttachmentGrid()

        Catch ex As Exception

            MessageBoxEx.Show(Me, ex.Message, "Attachments", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' The list holds the attachments the main window lists; the grid shows their records.
    ''' </summary>
    Private Sub RecordsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Cast(Of Object) turns the item collection into an array that AddRange accepts, so this
        ' list starts with the same entries, in the same order, as the main form's selector.
        AttachmentListSelector.Items.AddRange(My.Forms.MainForm.AttachmentSelector.Items.Cast(Of Object).ToArray())
        FillAttachmentGrid()
    End Sub

    ''' <summary>
    ''' Fills the grid with the records of tblAttachments.
    ''' </summary>
    Private Sub FillAttachmentGrid()
        Try
            Using connection As New OleDbConnection(AppState.DataConnectionString)
                connection.Open()
                Using command As New OleDbCommand("SELECT AttachmentName, AttachmentPath FROM tblAttachments", connection)
                    Using reader As OleDbDataReader = command.ExecuteReader()
                        ' Each row gets the name and then the path, matching the grid's column
                        ' order; rows are only appended, so any later refill must clear the grid
                        ' first, as the delete handler does.
                        While reader.Read()
                            DataGridView1.Rows.Add(reader.Item("AttachmentName").ToString, reader.Item("AttachmentPath").ToString)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBoxEx.Show(Me, ex.Message, "Attachments", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class

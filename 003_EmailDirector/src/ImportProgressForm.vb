' Imports the rows held in AppState.SelectedRows into the database one at a time, while a progress
' bar shows how many were saved. Load sizes the bar and queues SaveNewEMail with BeginInvoke, so
' the loop starts after the form is shown. For each row, a lookup yields an ID, and a second
' command stores that ID with the row's third cell. The DoneProcessing flag ends the loop between
' rows, and the window closes itself when the loop ends or fails.
Imports DevComponents.DotNetBar
Imports System.Data.OleDb

Partial Public Class ImportProgressForm
    Inherits Office2007Form

    ''' <summary>
    ''' Set by StopSaving or by the Finally block; SaveNewEMail reads it after each row is finished.
    ''' </summary>
    Dim DoneProcessing As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        AddHandler Me.HelpRequested, AddressOf ImportProgressForm_HelpRequested
        AddHandler Me.Load, AddressOf ImportProgressForm_Load
        AddHandler Me.FormClosing, AddressOf StopSaving
    End Sub

    ''' <summary>
    ''' Saves the rows handed over in AppState.SelectedRows once the window is up; the bar counts the rows added.
    ''' </summary>
    Private Sub ImportProgressForm_Load(sender As Object, e As EventArgs)
        If AppState.SelectedRows IsNot Nothing Then pb_WaitForUpdate.Maximum = AppState.SelectedRows.Count
        SetBarText()
        BeginInvoke(New MethodInvoker(AddressOf SaveNewEMail))
    End Sub

    Private Sub ImportProgressForm_HelpRequested(sender As Object, e As EventArgs)
        StopSaving(sender, e)
    End Sub

    ''' <summary>
    ''' Closing the window stops the saving after the row in hand.
    ''' </summary>
    Private Sub StopSaving(sender As Object, e As EventArgs)
        DoneProcessing = True
    End Sub

    Private Sub AdvanceProgress()
        Increment1Bar()
        SetBarText()
        ' Pumps pending messages so the bar repaints, and so a close or help request can raise
        ' DoneProcessing while the loop still runs on the UI thread.
        Application.DoEvents()
    End Sub

    Private Sub CloseWindow()
        btn_Cancel_Click()
    End Sub

    Private Sub SaveNewEMail()
        Try
            For Each ro As DataGridViewRow In AppState.SelectedRows
                Using cn As New OleDbConnection(AppState.DataConnectionString)
                    cn.Open()
                    Using cm As OleDbCommand = New OleDbCommand("", cn)
                        cm.Parameters.AddWithValue("", AppState.TimeFormat)
                        Using reader As OleDbDataReader = cm.ExecuteReader
                            reader.Read()
                            ' The first row of the lookup result supplies the ID; a blank value
                            ' skips the save for this row without counting it.
                            Dim newAddressBookID As String = reader("").ToString
                            If Not String.IsNullOrWhiteSpace(newAddressBookID) Then
                                Using cmSave As New OleDbCommand("", cn)
                                    cmSave.Parameters.AddWithValue("", newAddressBookID)
                                    cmSave.Parameters.AddWithValue("", ro.Cells(2).Value.ToString)
                                    Dim added As Integer = cmSave.ExecuteNonQuery
                                    ' Only saves that affect at least one record advance the bar,
                                    ' so with 3 rows selected and 2 saved it ends at "2 of 3".
                                    If added > 0 Then
                                        AppState.IsSelectionMode = True
                                        Call AdvanceProgress()
                                    End If
                                    cmSave.Parameters.Clear()
                                End Using
                            End If
                            reader.Close()
                        End Using
                        cm.Parameters.Clear()
                    End Using
                    cn.Close()
                End Using
                ' Tested after the connection is disposed, so a stop request never interrupts a
                ' row midway.
                If DoneProcessing Then Exit For
            Next
        Catch ex As Exception
            MessageBoxEx.Show(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            DoneProcessing = True
            ' Runs after errors too; Close raises FormClosing, which sets the flag again.
            Call CloseWindow()
        End Try
    End Sub

    Private Sub btn_Cancel_Click()
        Me.Close()
    End Sub

    Private Sub Increment1Bar()
        Me.pb_WaitForUpdate.Value += 1
    End Sub

    Private Sub SetBarText()
        Me.pb_WaitForUpdate.Text = Me.pb_WaitForUpdate.Value.ToString & " of " & Me.pb_WaitForUpdate.Maximum.ToString
    End Sub

End Class

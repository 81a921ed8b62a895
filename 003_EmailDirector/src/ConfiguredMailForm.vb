Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports MailBee.SmtpMail

Partial Public Class ConfiguredMailForm
    Inherits Office2007Form

    Private WithEvents ButtonThree As ButtonX
    Private WithEvents btnClose As ButtonX
    Private WithEvents ContentPanel As PanelEx
    Private WithEvents MailClient As Smtp

    ' The subject of the mail and the name of the alert that configures it, handed in by the opener.
    Friend _subject As String = String.Empty
    Friend _alertName As String = String.Empty
    Private _dialogResult As DialogResult

    Private Sub LoadSender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lookupIndex As Integer = 1

        Try
            txtSenderName.ContextMenu = New ContextMenu()
            txtSenderName.ContextMenuStrip = New ContextMenuStrip()
            txtSenderAddress.ContextMenu = New ContextMenu()
            txtSenderAddress.ContextMenuStrip = New ContextMenuStrip()
            txtAlert.ContextMenu = New ContextMenu()
            txtAlert.ContextMenuStrip = New ContextMenuStrip()
            txtReference.ContextMenu = New ContextMenu()
            txtReference.ContextMenuStrip = New ContextMenuStrip()
            lblHeading.Text = TextLookup.GetText("", lookupIndex)
        Catch ex As Exception

        End Try

        Try
            Using connection = New OleDbConnection(AppState.SettingsConnectionString)
                connection.Open()
                Using command = New OleDbCommand(TextLookup.GetText("", lookupIndex), connection)
                    command.Parameters.AddWithValue(TextLookup.GetText("", lookupIndex), My.Forms.MainForm.CurrentView.txtAlert.Text.Substring(My.Forms.MainForm.CurrentView.txtAlert.Text.LastIndexOf(TextLookup.GetText("", lookupIndex)) + 1, (My.Forms.MainForm.CurrentView.txtAlert.Text.LastIndexOf(TextLookup.GetText("", lookupIndex)) - My.Forms.MainForm.CurrentView.txtAlert.Text.LastIndexOf(TextLookup.GetText("", lookupIndex))) - 1))
                    Using reader As OleDbDataReader = command.ExecuteReader
                        reader.Read()
                        txtSenderName.Text = reader(TextLookup.GetText("", lookupIndex)).ToString
                        txtSenderAddress.Text = reader(TextLookup.GetText("", lookupIndex)).ToString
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

    ' The send runs on its own thread; the form stays open until it ends.
    Private Sub StartSending(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonThree.Click
        ButtonThree.Enabled = False
        btnClose.Enabled = False
        Dim worker As New Threading.Thread(AddressOf SendConfiguredMail)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub KeepOpenWhileSending(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = Not btnClose.Enabled
    End Sub

    ' Before the send: the form's controls are disabled and the status cleared, on the window's thread.
    Private Sub PrepareForSending()
        For Each prepare As MethodInvoker In New MethodInvoker() {
                AddressOf DisableSenderNameLabel, AddressOf DisableAddressLabel, AddressOf DisableAlertLabel, AddressOf DisableReferenceLabel,
                AddressOf DisableAlert, AddressOf DisableAttachLabel, AddressOf DisableHeading, AddressOf DisableCCLabel,
                AddressOf DisableSenderAddress, AddressOf DisableAlertGroup, AddressOf DisableSenderName, AddressOf DisableSenderGroup,
                AddressOf DisableReference, AddressOf DisableMessageLabel, AddressOf DisableMessageGroup, AddressOf DisableOptionsGroup,
                AddressOf ClearStatusText}
            Me.Invoke(prepare)
        Next
    End Sub

    Private Sub ShowMessageBox(ByVal owner As IWin32Window, ByVal text As String, ByVal icon As MessageBoxIcon, ByVal caption As String)
        Dim message As New MessageBoxState(Nothing) With {.Owner = owner, .MessageText = text, .Icon = icon, .Caption = caption}
        Me.Invoke(New MethodInvoker(AddressOf message.ShowMessage))
    End Sub

    ' Asks for the confirmation on the window's thread; the answer is kept in _dialogResult.
    Private Sub AskForConfirmation(ByVal owner As IWin32Window)
        Dim confirmation As New ConfirmationState(Nothing) With {.Owner = owner, .Host = Me}
        Me.Invoke(New MethodInvoker(AddressOf confirmation.ShowConfirmation))
    End Sub

    ' A failed send: the progress bar stands full in the paused colour.
    Private Sub OnSendError()
        Me.Invoke(New MethodInvoker(AddressOf SetProgressColorTable))
        Me.Invoke(New MethodInvoker(AddressOf CompleteProgress))
    End Sub

    Private Sub ResetSendProgress()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf ResetSendProgress))
            Return
        End If
        pbAttach.ColorTable = eProgressBarItemColor.Normal
        pbAttach.Value = 0
    End Sub

    ' After the send: what PrepareForSending disabled is enabled again.
    Private Sub RestoreControls()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf RestoreControls))
            Return
        End If
        For Each control As Control In New Control() {lblSenderName, aj, lblAlert, lblReference, txtAlert, lblAttach, lblHeading, lblCC, txtSenderAddress, grpAlert, txtSenderName, grpSender, txtReference, lblMessage, grpMessage, grpOptions, ButtonThree, btnClose}
            control.Enabled = True
        Next
        FocusDefaultControl()
    End Sub

End Class

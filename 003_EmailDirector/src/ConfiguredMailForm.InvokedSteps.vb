' Small helpers each change one control: setting the status label from TextLookup, focusing the
' message label, putting the attachment progress bar in paused colours or filling it, and
' disabling the sender, alert, options and message groups with their labels and boxes. The
' parameterless AskForConfirmation passes the form itself on to its one-argument overload. Two
' nested classes hold message box arguments: MessageBoxState shows an OK box from its stored
' fields, and ConfirmationState asks a Yes/No question and writes the answer into its host form's
' _dialogResult.
Partial Public Class ConfiguredMailForm
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Methods "

    Private Sub ClearStatusText()
        ' The status text is set from TextLookup entry 15 rather than from a literal.
        Me.lblStatus.Text = TextLookup.GetText("", 15)
    End Sub

    Private Sub FocusDefaultControl()
        Me.lblMessage.Focus()
    End Sub

    Private Sub SetProgressColorTable()
        Me.pbAttach.ColorTable = DevComponents.DotNetBar.eProgressBarItemColor.Paused
    End Sub

    Private Sub CompleteProgress()
        ' Setting Value to Maximum fills the bar whatever its current value is.
        Me.pbAttach.Value = Me.pbAttach.Maximum
    End Sub

    Private Sub DisableSenderGroup()
        Me.grpSender.Enabled = False
    End Sub

    Private Sub DisableSenderName()
        Me.txtSenderName.Enabled = False
    End Sub

    Private Sub DisableAlertGroup()
        Me.grpAlert.Enabled = False
    End Sub

    Private Sub DisableSenderAddress()
        Me.txtSenderAddress.Enabled = False
    End Sub

    Private Sub DisableCCLabel()
        Me.lblCC.Enabled = False
    End Sub

    Private Sub DisableHeading()
        Me.lblHeading.Enabled = False
    End Sub

    Private Sub DisableAttachLabel()
        Me.lblAttach.Enabled = False
    End Sub

    Private Sub DisableAlert()
        Me.txtAlert.Enabled = False
    End Sub

    Private Sub DisableOptionsGroup()
        Me.grpOptions.Enabled = False
    End Sub

    Private Sub DisableMessageGroup()
        Me.grpMessage.Enabled = False
    End Sub

    Private Sub DisableReferenceLabel()
        Me.lblReference.Enabled = False
    End Sub

    Private Sub DisableReference()
        Me.txtReference.Enabled = False
    End Sub

    Private Sub DisableAlertLabel()
        Me.lblAlert.Enabled = False
    End Sub

    Private Sub DisableAddressLabel()
        Me.aj.Enabled = False
    End Sub

    Private Sub DisableSenderNameLabel()
        Me.lblSenderName.Enabled = False
    End Sub

    Private Sub DisableMessageLabel()
        Me.lblMessage.Enabled = False
    End Sub

    Private Sub AskForConfirmation()
        Me.AskForConfirmation(Me)
    End Sub

#End Region

#Region " Nested Types "

    Friend Class MessageBoxState
        Public MessageText As String
        Public Owner As IWin32Window
        Public Icon As MessageBoxIcon
        Public Caption As String

        ''' <summary>
        ''' Copy constructor: a Nothing argument leaves every field at its default, meaning Nothing
        ''' for the text, owner and caption and zero for Icon.
        ''' </summary>
        Public Sub New(ByVal other As MessageBoxState)
            If other IsNot Nothing Then
                Me.Owner = other.Owner
                MessageText = other.MessageText
                Me.Icon = other.Icon
                Me.Caption = other.Caption
            End If
        End Sub

        Public Sub ShowMessage()
            ' There is only an OK button, so the returned result is not kept.
            DevComponents.DotNetBar.MessageBoxEx.Show(Me.Owner, MessageText, Me.Caption, MessageBoxButtons.OK, Me.Icon)
        End Sub
    End Class

    Friend Class ConfirmationState
        Public Owner As IWin32Window
        Public Host As ConfiguredMailForm

        ''' <summary>
        ''' Copy constructor: a Nothing argument leaves Host unset, and Host must be assigned before
        ''' ShowConfirmation runs.
        ''' </summary>
        Public Sub New(ByVal other As ConfirmationState)
            If other IsNot Nothing Then
                Me.Host = other.Host
                Owner = other.Owner
            End If
        End Sub

        Public Sub ShowConfirmation()
            ' The same lookup entry supplies both the message and the caption, and the Yes or No
            ' answer is stored in the host's _dialogResult for the form to read after the call.
            Me.Host._dialogResult = DevComponents.DotNetBar.MessageBoxEx.Show(Owner, TextLookup.GetText("", 2), TextLookup.GetText("", 2), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End Sub
    End Class

#End Region

End Class

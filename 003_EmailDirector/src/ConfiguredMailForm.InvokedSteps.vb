Partial Public Class ConfiguredMailForm
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Methods "

    Private Sub ClearCaptionText()
        Me.av.Text = TextLookup.GetText("", 15)
    End Sub

    Private Sub FocusDefaultControl()
        Me.aw.Focus()
    End Sub

    Private Sub SetProgressColorTable()
        Me.pbAttach.ColorTable = DevComponents.DotNetBar.eProgressBarItemColor.Paused
    End Sub

    Private Sub CompleteProgress()
        Me.pbAttach.Value = Me.pbAttach.Maximum
    End Sub

    Private Sub DisableControlAt()
        Me.at.Enabled = False
    End Sub

    Private Sub DisableControlAs()
        Me.ControlAs.Enabled = False
    End Sub

    Private Sub DisableControlAr()
        Me.ar.Enabled = False
    End Sub

    Private Sub DisableControlAq()
        Me.ControlAq.Enabled = False
    End Sub

    Private Sub DisableControlAp()
        Me.ap.Enabled = False
    End Sub

    Private Sub DisableControlAo()
        Me.ControlAo.Enabled = False
    End Sub

    Private Sub DisableControlAn()
        Me.an.Enabled = False
    End Sub

    Private Sub DisableControlAm()
        Me.ControlAm.Enabled = False
    End Sub

    Private Sub DisableControlAy()
        Me.ay.Enabled = False
    End Sub

    Private Sub DisableControlAx()
        Me.ax.Enabled = False
    End Sub

    Private Sub DisableControlAl()
        Me.al.Enabled = False
    End Sub

    Private Sub DisableControlAu()
        Me.ControlAu.Enabled = False
    End Sub

    Private Sub DisableControlAk()
        Me.ak.Enabled = False
    End Sub

    Private Sub DisableControlAj()
        Me.aj.Enabled = False
    End Sub

    Private Sub DisableControlAi()
        Me.ai.Enabled = False
    End Sub

    Private Sub DisableControlAw()
        Me.aw.Enabled = False
    End Sub

    Private Sub ShowOwnerDialog()
        Me.ShowOwnerDialog(Me)
    End Sub

#End Region

#Region " Nested Types "

    Friend Class MessageBoxState
        Public MessageText As String
        Public Owner As IWin32Window
        Public Icon As MessageBoxIcon
        Public Caption As String

        Public Sub New(ByVal other As MessageBoxState)
            If other IsNot Nothing Then
                Me.Owner = other.Owner
                MessageText = other.MessageText
                Me.Icon = other.Icon
                Me.Caption = other.Caption
            End If
        End Sub

        Public Sub ShowMessage()
            DevComponents.DotNetBar.MessageBoxEx.Show(Me.Owner, MessageText, Me.Caption, MessageBoxButtons.OK, Me.Icon)
        End Sub
    End Class

    Friend Class ConfirmationState
        Public Owner As IWin32Window
        Public Host As ConfiguredMailForm

        Public Sub New(ByVal other As ConfirmationState)
            If other IsNot Nothing Then
                Me.Host = other.Host
                Owner = other.Owner
            End If
        End Sub

        Public Sub ShowConfirmation()
            Me.Host._dialogResult = DevComponents.DotNetBar.MessageBoxEx.Show(Owner, TextLookup.GetText("", 2), TextLookup.GetText("", 2), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End Sub
    End Class

#End Region

End Class

Partial Public Class ConfirmationDialog

    Friend _currentText As String

    Public Sub New()
        InitializeComponent()
        AddHandler Me.HelpRequested, AddressOf ConfirmationDialog_HelpRequested
        AddHandler btnHelp.Click, AddressOf btnHelp_Click
    End Sub

End Class

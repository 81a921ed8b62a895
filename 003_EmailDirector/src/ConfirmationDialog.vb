' Fills the labels with the application's title, product, company and version, plus the current
' user and computer names, when the help button is clicked or help is requested on the form.
Partial Public Class ConfirmationDialog

    Friend _currentText As String

    Public Sub New()
        InitializeComponent()
        AddHandler Me.HelpRequested, AddressOf ConfirmationDialog_HelpRequested
        ' btnHelp only exists after InitializeComponent, so this wiring must come after that call.
        AddHandler btnHelp.Click, AddressOf btnHelp_Click
    End Sub

    Private Sub ConfirmationDialog_HelpRequested(sender As Object, hlpevent As HelpEventArgs)
        ' Marking the request handled keeps it from passing on to parent controls.
        hlpevent.Handled = True
        btnHelp_Click(sender, hlpevent)
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs)
        With My.Application.Info
            lblProducerText.Text = .Title
            lblProduct.Text = .ProductName
            lblProducer.Text = .CompanyName
            lblNumber.Text = .Version.ToString()
        End With
        lblLICTo1.Text = My.User.Name
        lblLICTo2.Text = My.Computer.Name
    End Sub

End Class

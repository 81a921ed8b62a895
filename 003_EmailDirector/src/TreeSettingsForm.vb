Public Class TreeSettingsForm
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        AddHandler Me.HelpRequested, AddressOf TreeSettingsForm_HelpRequested
        AddHandler Me.Load, AddressOf TreeSettingsForm_Load
        AddHandler cmdSave2.Click, AddressOf cmdSave2_Click
        AddHandler cmdExport.Click, AddressOf cmdExport_Click
        AddHandler cmdImport.Click, AddressOf cmdImport_Click
        AddHandler cmdAdd.Click, AddressOf cmdAdd_Click
        AddHandler cmdDelete.Click, AddressOf cmdDelete_Click
    End Sub

    Dim bolCancel As Boolean = False
    Dim isLoad As Boolean = False
    Dim strSettingsFile As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), _
                                                    "file")
    Friend _lastResult As String
End Class

' Keeps an editable list of e-mail addresses in the atData tree, loading it from a per-user file
' when the form opens and writing it back on save, F1 or close. ReadEntries and WriteEntries are
' the only paths between the tree and disk. Each reports failure through ShowToast instead of
' throwing. Import appends to the current entries, and export writes the same one-line-per-entry
' text to a chosen file.
Imports DevComponents.DotNetBar

Public Class TreeSettingsForm
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Wiring runs after InitializeComponent because the buttons must already exist. The help
        ' handler is also bound to FormClosing by its Handles clause.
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
    ''' <summary>
    ''' Per-user file under the roaming application data folder.
    ''' </summary>
    Dim strSettingsFile As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), _
                                                    "file")
    Friend _lastResult As String

    ''' <summary>
    ''' The address book is kept in strSettingsFile, one entry a line, each entry a node of atData.
    ''' </summary>
    Private Sub TreeSettingsForm_Load(sender As Object, e As EventArgs)
        If IO.File.Exists(strSettingsFile) Then ReadEntries(strSettingsFile)
    End Sub

    ''' <summary>
    ''' Closing the window ("Save and close") and F1 save the address book, as the program's other windows save their settings.
    ''' </summary>
    Private Sub TreeSettingsForm_HelpRequested(sender As Object, e As EventArgs) Handles Me.FormClosing
        WriteEntries(strSettingsFile)
    End Sub

    Private Sub cmdSave2_Click(sender As Object, e As EventArgs)
        If WriteEntries(strSettingsFile) Then ShowToast("Address book saved.", My.Resources.XTInfo)
    End Sub

    Private Sub cmdExport_Click(sender As Object, e As EventArgs)
        Using sfd As New SaveFileDialog With {.Filter = AppState.TextFileFilter, .Title = cmdExport.Text}
            ' Export goes ahead only when AppState.IsFileLocked returns False for the chosen file.
            ' Import has no such check.
            If sfd.ShowDialog(Me) = Windows.Forms.DialogResult.OK AndAlso Not AppState.IsFileLocked(sfd.FileName, Nothing) Then
                If WriteEntries(sfd.FileName) Then ShowToast("Address book exported.", My.Resources.XTInfo)
            End If
        End Using
    End Sub

    Private Sub cmdImport_Click(sender As Object, e As EventArgs)
        Using ofd As New OpenFileDialog With {.Filter = AppState.TextFileFilter, .Title = cmdImport.Text}
            If ofd.ShowDialog(Me) = Windows.Forms.DialogResult.OK AndAlso ReadEntries(ofd.FileName) Then
                ShowToast("Address book imported.", My.Resources.XTInfo)
            End If
        End Using
    End Sub

    Private Sub cmdAdd_Click(sender As Object, e As EventArgs)
        Dim entry As String = InputBox("E-mail address:", Me.Text)
        ' A cancelled prompt returns an empty string, so it adds nothing. The new node is selected
        ' so Delete can act on it at once.
        If Not String.IsNullOrWhiteSpace(entry) Then atData.SelectedNode = atData.Nodes.Add(entry.Trim())
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs)
        If atData.SelectedNode Is Nothing Then
            ShowToast("Select an entry to delete.", My.Resources.XTWarn)
        Else
            ' Removal changes only the tree; the file follows on the next save or close.
            atData.SelectedNode.Remove()
        End If
    End Sub

    Private Function ReadEntries(fileName As String) As Boolean
        Try
            ' Blank lines are skipped and the rest trimmed, so the lines "  alpha ", "" and "beta"
            ' give two nodes, alpha and beta. Nodes are appended without clearing the tree, so
            ' repeated reads can duplicate entries, and nodes added before an exception stay.
            For Each entry In IO.File.ReadAllLines(fileName).Where(Function(line) Not String.IsNullOrWhiteSpace(line))
                atData.Nodes.Add(entry.Trim())
            Next
            Return True
        Catch ex As Exception
            ShowToast(ex.Message, My.Resources.XTFail)
            Return False
        End Try
    End Function

    Private Function WriteEntries(fileName As String) As Boolean
        Try
            Dim entries As New List(Of String)
            For Each node In atData.Nodes
                entries.Add(node.Text)
            Next
            ' Creates the folder if it is absent so the first save can succeed. An empty tree
            ' writes an empty file.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fileName))
            IO.File.WriteAllLines(fileName, entries)
            Return True
        Catch ex As Exception
            ShowToast(ex.Message, My.Resources.XTFail)
            Return False
        End Try
    End Function

    Private Sub ShowToast(text As String, image As Image)
        ' The toast shows for 1500 ms, centred over the tree.
        ToastNotification.Show(atData, text, image, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
    End Sub
End Class

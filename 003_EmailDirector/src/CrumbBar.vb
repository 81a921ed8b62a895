Imports System.ComponentModel
Imports System.IO
Imports DevComponents.DotNetBar

''' <summary>
''' The program's folder picker (BackupDialog, OptionsForm, OptionsForm2): a crumb bar over the folders of this machine.
''' Each item is named by its folder's path in lower case and holds the path itself; choosing an item lists its subfolders.
''' </summary>
Public Class CrumbBar
    Inherits DevComponents.DotNetBar.CrumbBar

    Public Sub New()
        For Each root In Directory.GetLogicalDrives().Where(Function(drive) Path.GetPathRoot(drive) = drive)
            Dim rootItem = NewItem(root)
            Items.Add(rootItem)
            AddSubfolders(rootItem)
        Next
    End Sub

    Public Sub New(container As IContainer)
        Me.New()
        container.Add(Me)
    End Sub

    ''' <summary>The chosen folder; setting it chooses the items along the path.</summary>
    Public Property SelectedPath As String
        Get
            Return If(SelectedItem Is Nothing, String.Empty, CStr(SelectedItem.Tag))
        End Get
        Set(value As String)
            SelectedItem = Nothing
            If String.IsNullOrWhiteSpace(value) Then Return
            Dim folder = Path.GetFullPath(value)
            Dim parts = folder.Substring(Path.GetPathRoot(folder).Length).Split({Path.DirectorySeparatorChar}, StringSplitOptions.RemoveEmptyEntries)
            Dim current = Path.GetPathRoot(folder)
            SelectedItem = If(FindByName(KeyOf(current)), NewItem(current))
            For Each part In parts
                current = Path.Combine(current, part)
                Dim item = FindByName(KeyOf(current))
                If item Is Nothing Then
                    item = NewItem(current)
                    SelectedItem.SubItems.Add(item)
                End If
                SelectedItem = item
            Next
        End Set
    End Property

    ''' <summary>True when the chosen folder is there.</summary>
    Public ReadOnly Property IsFolderSelected As Boolean
        Get
            Return Not String.IsNullOrWhiteSpace(SelectedPath) AndAlso Directory.Exists(SelectedPath)
        End Get
    End Property

    ''' <summary>True when no folder that is there is chosen.</summary>
    Public ReadOnly Property IsEmpty As Boolean
        Get
            Return Not IsFolderSelected
        End Get
    End Property

    Protected Overrides Sub OnSelectedItemChanged(e As EventArgs)
        If SelectedItem IsNot Nothing AndAlso SelectedItem.SubItems.Count = 0 Then AddSubfolders(SelectedItem)
        MyBase.OnSelectedItemChanged(e)
    End Sub

    Private Shared Sub AddSubfolders(item As BaseItem)
        Try
            For Each folder In Directory.GetDirectories(CStr(item.Tag)).OrderBy(Function(f) f)
                item.SubItems.Add(NewItem(folder))
            Next
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
        End Try
    End Sub

    Private Shared Function NewItem(folder As String) As CrumbBarItem
        Dim shown = Path.GetFileName(folder.TrimEnd(Path.DirectorySeparatorChar))
        Return New CrumbBarItem With {.Name = KeyOf(folder), .Text = If(shown = "", folder, shown), .Tag = folder}
    End Function

    Private Shared Function KeyOf(folder As String) As String
        Return folder.TrimEnd(Path.DirectorySeparatorChar).ToLowerInvariant()
    End Function

End Class

' Keeps a settings form's dependent controls in step with the check boxes and the profile list
' that govern them. Each handler copies one state, a Checked value or whether SelectedIndex is
' above zero, into the Enabled flag of its group. A group is therefore open exactly while its
' governing control is set, and closes again when it is cleared.
Imports System.Xml.XPath
Imports DevComponents.AdvTree
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class OptionsForm2
    Inherits Office2007Form

    ''' <summary>
    ''' Combo entries are held as WithEvents fields, so handlers can attach to them through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents ChoiceItem21 As ComboItem
    Private WithEvents ChoiceItem22 As ComboItem
    Private WithEvents ChoiceItem23 As ComboItem
    Private WithEvents ChoiceItem24 As ComboItem
    Private WithEvents ChoiceItem25 As ComboItem
    Private WithEvents ChoiceItem26 As ComboItem
    Private WithEvents ChoiceItem27 As ComboItem
    Private WithEvents ChoiceItem28 As ComboItem
    Private WithEvents ChoiceItem29 As ComboItem
    Private WithEvents ChoiceItem30 As ComboItem
    Private WithEvents ChoiceItem31 As ComboItem
    Private WithEvents ChoiceItem32 As ComboItem
    Private WithEvents ChoiceItem33 As ComboItem
    Private WithEvents ChoiceItem34 As ComboItem
    Private WithEvents ChoiceItem35 As ComboItem
    Private WithEvents ChoiceItem36 As ComboItem
    Private WithEvents ChoiceItem37 As ComboItem
    Private WithEvents ChoiceItem38 As ComboItem
    Private WithEvents ChoiceItem39 As ComboItem
    Private WithEvents ChoiceItem40 As ComboItem
    Private WithEvents ChoiceItem41 As ComboItem

    ' Each delivery mode opens its own fields while it is chosen; the load calls these after choosing the stored mode.
    Private Sub EnableSslCheckChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EnableSslCheck.CheckedChanged
        ' Assigning Checked directly rather than toggling means repeated events still leave all
        ' four controls matching the box, whatever their earlier state.
        GetModeCombo.Enabled = GetEnableSslCheck.Checked
        GetThirdModeCheck.Enabled = GetEnableSslCheck.Checked
        GetSecondModeCheck.Enabled = GetEnableSslCheck.Checked
        GetFirstModeCheck.Enabled = GetEnableSslCheck.Checked
    End Sub

    Private Sub EnableProxyCheckChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EnableProxyCheck.CheckedChanged
        ' Both proxy fields follow the box together; clearing it disables them but leaves their
        ' contents in place.
        GetTargetTextBox.Enabled = GetEnableProxyCheck.Checked
        GetTargetOptionBox.Enabled = GetEnableProxyCheck.Checked
    End Sub

    Private Sub EnableLogCheckChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EnableLogCheck.CheckedChanged
        ' As with any WinForms container, disabling the panel also disables every control placed
        ' inside it.
        GetFolderPickerPanel.Enabled = GetEnableLogCheck.Checked
    End Sub

    Private Sub EnableCacheCheckChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EnableCacheCheck.CheckedChanged
        GetShowHelpCheck.Enabled = GetEnableCacheCheck.Checked
        GetEnableTraceCheck.Enabled = GetEnableCacheCheck.Checked
        GetRelayHostCombo.Enabled = GetEnableCacheCheck.Checked
        GetRelayFirstCheck.Enabled = GetEnableCacheCheck.Checked
        GetRelaySecondCheck.Enabled = GetEnableCacheCheck.Checked
    End Sub

    ' The report fields that follow the profile are open once a profile past the first is chosen.
    Private Sub ProfileComboChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ProfileCombo.SelectedIndexChanged
        ' The array literal lets one comparison drive all four fields. Index 0, or -1 when nothing
        ' is chosen, disables them; index 2 enables them.
        For Each field As Control In {GetServerTextBox, GetUserTextBox, GetPathTextBox, GetPortTextBox}
            field.Enabled = GetProfileCombo.SelectedIndex > 0
        Next
    End Sub

End Class

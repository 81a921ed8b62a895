Partial Class OptionsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents _detailTabs As DevComponents.DotNetBar.TabControl
    Private WithEvents _detailPanelOne As DevComponents.DotNetBar.TabControlPanel
    Private WithEvents _detailPanelTwo As DevComponents.DotNetBar.TabControlPanel
    Private WithEvents _detailTabItem As DevComponents.DotNetBar.TabItem
    Private WithEvents _comboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents _firstLabel As DevComponents.DotNetBar.LabelX
    Private WithEvents _firstIntegerInput As DevComponents.Editors.IntegerInput
    Private WithEvents _outgoingLocalAddressCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _keepAliveInput As DevComponents.Editors.IntegerInput
    Private WithEvents _keepAliveLabel As DevComponents.DotNetBar.LabelX
    Private WithEvents _firstTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents _proxyHostLabel As DevComponents.DotNetBar.LabelX
    Private WithEvents _proxyPortTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents _proxyEnabledCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _proxyUserTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents _fourthCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
End Class

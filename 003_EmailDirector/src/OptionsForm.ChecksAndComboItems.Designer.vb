Partial Class OptionsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents _comboItem58 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem59 As DevComponents.Editors.ComboItem
    Private WithEvents _groupPanelSeven As DevComponents.DotNetBar.Controls.GroupPanel
    Private WithEvents _applyButton As DevComponents.DotNetBar.ButtonX
    Private WithEvents _checkBoxTwentyTwo As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _autoSaveCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _checkBoxTwentyFour As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _checkBoxTwentyFive As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _pathTextBox2 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents _checkBoxTwentySix As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _backupCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _comboBoxFifteen As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents _comboItem60 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem61 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem62 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem63 As DevComponents.Editors.ComboItem
End Class

Partial Class OptionsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents _labelTwentyFour As DevComponents.DotNetBar.LabelX
    Private WithEvents _textBoxEleven As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents _labelTwentyFive As DevComponents.DotNetBar.LabelX
    Private WithEvents _subtitleTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents _checkBoxSixteen As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _categoryComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents _descriptionLabel As DevComponents.DotNetBar.LabelX
    Private WithEvents _browseTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents _hintLabel As DevComponents.DotNetBar.LabelX
    Private WithEvents _pathTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents _labelTwentyEight As DevComponents.DotNetBar.LabelX
    Private WithEvents _checkBoxSeventeen As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _checkBoxEighteen As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _checkBoxNineteen As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _archiveCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _checkBoxTwentyOne As DevComponents.DotNetBar.Controls.CheckBoxX
End Class

Partial Class OptionsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents TitleTextBox As DevComponents.DotNetBar.Controls.TextBoxX

    Private WithEvents TitleLabel2 As DevComponents.DotNetBar.LabelX

    Private WithEvents ForwardServerCombo As DevComponents.DotNetBar.Controls.ComboBoxEx

    Private WithEvents CategoryLabel As DevComponents.DotNetBar.LabelX

    Private WithEvents ForwardPortInput As DevComponents.Editors.IntegerInput

    Private WithEvents ForwardCheck As DevComponents.DotNetBar.Controls.CheckBoxX

    Private WithEvents ChoiceItem1 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem2 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem3 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem4 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem5 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem6 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem7 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem8 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem9 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem102 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem112 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem122 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem132 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem142 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem152 As DevComponents.Editors.ComboItem

    Private WithEvents ChoiceItem162 As DevComponents.Editors.ComboItem

End Class

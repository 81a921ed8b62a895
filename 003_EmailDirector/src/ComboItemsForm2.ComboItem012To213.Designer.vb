Partial Class ComboItemsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents comboItem012 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem022 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem032 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem042 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem052 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem062 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem072 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem082 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem092 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem103 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem113 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem123 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem133 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem142 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem153 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem163 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem173 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem183 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem193 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem203 As DevComponents.Editors.ComboItem
    Private WithEvents comboItem213 As DevComponents.Editors.ComboItem
End Class

Partial Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents ComboItem012 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem022 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem032 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem042 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem052 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem062 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem072 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem082 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem092 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem103 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem113 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem123 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem133 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem143 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem153 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem163 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem173 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem183 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem193 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem203 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem213 As DevComponents.Editors.ComboItem
End Class

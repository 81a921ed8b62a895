Partial Class ComboItemsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents _comboItem1 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem3 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem4 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem5 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem6 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem7 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem8 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem9 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem10 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem11 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem12 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem13 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem14 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem15 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem16 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem17 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem18 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem19 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem20 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem21 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem22 As DevComponents.Editors.ComboItem
End Class

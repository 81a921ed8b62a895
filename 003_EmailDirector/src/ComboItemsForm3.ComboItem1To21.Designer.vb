Partial Class ComboItemsForm3
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem21 As DevComponents.Editors.ComboItem
End Class

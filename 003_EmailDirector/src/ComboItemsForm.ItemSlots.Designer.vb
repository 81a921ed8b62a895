Partial Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents itemSlot01 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot02 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot03 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot04 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot05 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot06 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot07 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot08 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot09 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot10 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot11 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot12 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot13 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot14 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot15 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot16 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot17 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot18 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot19 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot20 As DevComponents.Editors.ComboItem
    Private WithEvents itemSlot21 As DevComponents.Editors.ComboItem
End Class

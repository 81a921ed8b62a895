Partial Class ComboItemsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Local Variable Definitions"
	Private WithEvents ItemSlot01 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot02 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot03 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot04 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot05 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot06 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot07 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot08 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot09 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot10 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot11 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot12 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot13 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot14 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot15 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot16 As DevComponents.Editors.ComboItem
	Private WithEvents ItemSlot17 As DevComponents.Editors.ComboItem
    Private WithEvents ItemSlot18 As DevComponents.Editors.ComboItem
    Private WithEvents ItemSlot19 As DevComponents.Editors.ComboItem
    Private WithEvents ItemSlot20 As DevComponents.Editors.ComboItem
    Private WithEvents ItemSlot21 As DevComponents.Editors.ComboItem
#End Region

End Class

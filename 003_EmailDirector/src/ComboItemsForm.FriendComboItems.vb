' Holds twenty-one DevComponents combo-box entries as fields of a DotNetBar Office2007-styled
' form; this partial piece only declares them and leaves creating and configuring them to other
' parts of the class. Declaring them WithEvents lets Handles clauses anywhere in the class attach
' to their events.
Partial Public Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "    Private Declarations    "

    ''' <summary>
    ''' Each field is Nothing until assigned, so using it before then throws; assigning a new
    ''' instance moves any Handles-bound handlers onto it. Friend scope exposes every entry to code
    ''' across the assembly.
    ''' </summary>
    Friend WithEvents comboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem21 As DevComponents.Editors.ComboItem

#End Region

End Class

' Declares part of a DotNetBar Office2007Form window that keeps twenty-one DevComponents combo box
' items as private fields. Each field starts as Nothing and is declared WithEvents, so the item it
' holds can raise events into this class.
#Region "  IMPORTS  "

Imports DevComponents.DotNetBar

#End Region

Partial Public Class ComboItemsForm2
    Inherits Office2007Form

    ''' <summary>
    ''' WithEvents keeps any Handles clause in this class wired to whichever item the field
    ''' currently holds, and assigning a new item detaches the old item's handlers.
    ''' </summary>
    Private WithEvents _firstComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _secondComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _thirdComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _fourthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _fifthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _sixthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _seventhComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _eighthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _ninthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _tenthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _eleventhComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _twelfthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _thirteenthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _fourteenthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _fifteenthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _sixteenthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _seventeenthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _eighteenthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _nineteenthComboItem As DevComponents.Editors.ComboItem
    Private WithEvents _twentiethComboItem As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' This is the last of twenty-one separate fields rather than an array, so code that walks them
    ''' in order must name each one.
    ''' </summary>
    Private WithEvents _twentyFirstComboItem As DevComponents.Editors.ComboItem

End Class

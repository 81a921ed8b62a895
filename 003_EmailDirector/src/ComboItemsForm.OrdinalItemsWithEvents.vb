' Declares twenty-one combo box item fields, in ordinal order, on a form that inherits the
' DotNetBar Office 2007 window style; each field holds Nothing until something assigns it an item.
Partial Public Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Because each field is declared WithEvents, a handler whose Handles clause names the field is
    ''' attached when an item is assigned to it, and detached from the old item when the field is
    ''' reassigned or set to Nothing.
    ''' </summary>
    Private WithEvents _firstItem As DevComponents.Editors.ComboItem
    Private WithEvents _secondItem As DevComponents.Editors.ComboItem
    Private WithEvents _thirdItem As DevComponents.Editors.ComboItem
    Private WithEvents _fourthItem As DevComponents.Editors.ComboItem
    Private WithEvents _fifthItem As DevComponents.Editors.ComboItem
    Private WithEvents _sixthItem As DevComponents.Editors.ComboItem
    Private WithEvents _seventhItem As DevComponents.Editors.ComboItem
    Private WithEvents _eighthItem As DevComponents.Editors.ComboItem
    Private WithEvents _ninthItem As DevComponents.Editors.ComboItem
    Private WithEvents _tenthItem As DevComponents.Editors.ComboItem
    Private WithEvents _eleventhItem As DevComponents.Editors.ComboItem
    Private WithEvents _twelfthItem As DevComponents.Editors.ComboItem
    Private WithEvents _thirteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents _fourteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents _fifteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents _sixteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents _seventeenthItem As DevComponents.Editors.ComboItem
    Private WithEvents _eighteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents _nineteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents _twentiethItem As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' This ends the ordinal series, so a further item needs its own WithEvents field before a
    ''' Handles clause can refer to it.
    ''' </summary>
    Private WithEvents _twentyFirstItem As DevComponents.Editors.ComboItem

End Class

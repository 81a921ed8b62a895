' Declares twenty-one DotNetBar combo items as WithEvents fields on an Office 2007-styled form, so
' methods of this partial class can bind to their events with Handles clauses.
Partial Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Because each field is WithEvents, assigning a new ComboItem moves any Handles-bound handlers
    ''' from the old item to the new one, and setting it to Nothing leaves no handler attached.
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
    ''' The items are separate fields rather than an array, so each one needs its own Handles
    ''' clause; adding another item means declaring another WithEvents field.
    ''' </summary>
    Private WithEvents _twentyFirstComboItem As DevComponents.Editors.ComboItem
End Class

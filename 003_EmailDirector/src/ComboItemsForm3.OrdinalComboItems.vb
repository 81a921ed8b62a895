Partial Public Class ComboItemsForm3
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Class-level Dim makes these fields Private. WithEvents means any Handles clause naming one
    ''' of them is attached when an item is assigned to the field and detached when the field is
    ''' reassigned or set to Nothing.
    ''' </summary>
    Dim WithEvents _secondComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _thirdComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _fourthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _fifthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _sixthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _seventhComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _eighthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _ninthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _tenthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _eleventhComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _twelfthComboItem As DevComponents.Editors.ComboItem

    ''' <summary>
    ''' Each field holds a single ComboItem, so replacing the object moves event handling from the
    ''' old item to the new one.
    ''' </summary>
    Dim WithEvents _thirteenthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _fourteenthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _fifteenthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _sixteenthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _seventeenthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _eighteenthComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _nineteenthComboItem As DevComponents.Editors.ComboItem

    Dim WithEvents _twentiethComboItem As DevComponents.Editors.ComboItem
    Dim WithEvents _twentyFirstComboItem As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' _option1 is declared exactly like the ordinal fields, so it gets the same WithEvents wiring.
    ''' </summary>
    Dim WithEvents _option1 As DevComponents.Editors.ComboItem

End Class

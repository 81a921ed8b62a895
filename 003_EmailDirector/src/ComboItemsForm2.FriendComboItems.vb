' Declares twenty-one ComboItem fields as one part of the partial ComboItemsForm2 class, which
' inherits the DevComponents Office2007Form.
Imports DevComponents.Editors

Partial Class ComboItemsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each field starts as Nothing until assigned. WithEvents lets a Handles clause elsewhere in
    ''' the class stay attached when a new item is assigned.
    ''' </summary>
    Friend WithEvents _firstComboItem2 As ComboItem
    Friend WithEvents _secondComboItem2 As ComboItem
    Friend WithEvents _thirdComboItem2 As ComboItem
    Friend WithEvents _fourthComboItem2 As ComboItem
    Friend WithEvents _fifthComboItem2 As ComboItem
    Friend WithEvents _sixthComboItem2 As ComboItem
    Friend WithEvents _seventhComboItem2 As ComboItem
    Friend WithEvents _eighthComboItem2 As ComboItem
    Friend WithEvents _ninthComboItem2 As ComboItem
    Friend WithEvents _tenthComboItem2 As ComboItem
    Friend WithEvents _eleventhComboItem2 As ComboItem
    Friend WithEvents _twelfthComboItem2 As ComboItem
    Friend WithEvents _thirteenthComboItem2 As ComboItem
    Friend WithEvents _fourteenthComboItem2 As ComboItem
    Friend WithEvents _fifteenthComboItem2 As ComboItem
    Friend WithEvents _sixteenthComboItem2 As ComboItem
    Friend WithEvents _seventeenthComboItem2 As ComboItem
    Friend WithEvents _eighteenthComboItem2 As ComboItem
    Friend WithEvents _nineteenthComboItem2 As ComboItem
    Friend WithEvents _twentiethComboItem2 As ComboItem
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these items.
    ''' </summary>
    Friend WithEvents _twentyFirstComboItem2 As ComboItem

End Class

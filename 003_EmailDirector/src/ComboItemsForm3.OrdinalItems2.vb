' Part of a form class based on the DotNetBar Office2007Form, declaring twenty-two ComboItem
' fields with WithEvents, so that any method of the class with a Handles clause naming one of them
' receives that item's events; because the class is Partial, this base class applies to the whole
' class.
Partial Public Class ComboItemsForm3
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " DDLs Defined as WithEvents "

    ''' <summary>
    ''' Each WithEvents field stays Nothing until it is assigned, and while it is Nothing, methods
    ''' that handle its events are never called.
    ''' </summary>
    Private WithEvents _comboItem22 As DevComponents.Editors.ComboItem
    Private WithEvents _secondItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _thirdItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _fourthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _fifthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _sixthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _seventhItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _eighthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _ninthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _tenthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _eleventhItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _twelfthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _thirteenthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _fourteenthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _fifteenthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _sixteenthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _seventeenthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _eighteenthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _nineteenthItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _twentiethItem2 As DevComponents.Editors.ComboItem
    Private WithEvents _twentyFirstItem2 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' Assigning a new item to any of these fields detaches the handlers from the previous item and
    ''' attaches them to the new one.
    ''' </summary>
    Private WithEvents _item01 As DevComponents.Editors.ComboItem

#End Region

End Class

' Declares twenty-one DevComponents combo items as fields of a partial Office2007Form, each marked
' WithEvents so that a method with a Handles clause naming it is subscribed to that item's events
' automatically. Nothing here creates the items or sets their text, so each field stays Nothing
' until it is assigned.
Partial Public Class ComboItemsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The two-digit numbering keeps Option01 through Option21 in order when sorted. If a
    ''' WithEvents field is reassigned, its Handles subscriptions move from the old item to the new
    ''' one.
    ''' </summary>
    Private WithEvents Option01 As DevComponents.Editors.ComboItem
    Private WithEvents Option02 As DevComponents.Editors.ComboItem
    Private WithEvents Option03 As DevComponents.Editors.ComboItem
    Private WithEvents Option04 As DevComponents.Editors.ComboItem
    Private WithEvents Option05 As DevComponents.Editors.ComboItem
    Private WithEvents Option06 As DevComponents.Editors.ComboItem
    Private WithEvents Option07 As DevComponents.Editors.ComboItem
    Private WithEvents Option08 As DevComponents.Editors.ComboItem
    Private WithEvents Option09 As DevComponents.Editors.ComboItem
    Private WithEvents Option10 As DevComponents.Editors.ComboItem
    Private WithEvents Option11 As DevComponents.Editors.ComboItem
    Private WithEvents Option12 As DevComponents.Editors.ComboItem
    Private WithEvents Option13 As DevComponents.Editors.ComboItem
    Private WithEvents Option14 As DevComponents.Editors.ComboItem
    Private WithEvents Option15 As DevComponents.Editors.ComboItem
    Private WithEvents Option16 As DevComponents.Editors.ComboItem
    Private WithEvents Option17 As DevComponents.Editors.ComboItem
    Private WithEvents Option18 As DevComponents.Editors.ComboItem
    Private WithEvents Option19 As DevComponents.Editors.ComboItem
    Private WithEvents Option20 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' Option21 is the last item. A new option needs its own WithEvents field here before a Handles
    ''' clause can name it.
    ''' </summary>
    Private WithEvents Option21 As DevComponents.Editors.ComboItem

#End Region

End Class

' Declares twenty-one combo item fields for a form built on the DotNetBar Office2007Form base, as
' one part of a partial class. Because they are declared WithEvents, methods in other parts of the
' class can attach to their events through Handles clauses.
Partial Public Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Assigning a new item to a WithEvents field moves any Handles-bound handlers from the old
    ''' item to the new one. While the field is Nothing, those handlers receive no events.
    ''' </summary>
    Private WithEvents _item013 As DevComponents.Editors.ComboItem
    Private WithEvents _item023 As DevComponents.Editors.ComboItem
    Private WithEvents _item033 As DevComponents.Editors.ComboItem
    Private WithEvents _item043 As DevComponents.Editors.ComboItem
    Private WithEvents _item053 As DevComponents.Editors.ComboItem
    Private WithEvents _item063 As DevComponents.Editors.ComboItem
    Private WithEvents _item073 As DevComponents.Editors.ComboItem
    Private WithEvents _item083 As DevComponents.Editors.ComboItem
    Private WithEvents _item093 As DevComponents.Editors.ComboItem
    Private WithEvents _item103 As DevComponents.Editors.ComboItem
    Private WithEvents _item113 As DevComponents.Editors.ComboItem
    Private WithEvents _item123 As DevComponents.Editors.ComboItem
    Private WithEvents _item133 As DevComponents.Editors.ComboItem
    Private WithEvents _item143 As DevComponents.Editors.ComboItem
    Private WithEvents _item153 As DevComponents.Editors.ComboItem
    Private WithEvents _item163 As DevComponents.Editors.ComboItem
    Private WithEvents _item173 As DevComponents.Editors.ComboItem
    Private WithEvents _item183 As DevComponents.Editors.ComboItem
    Private WithEvents _item193 As DevComponents.Editors.ComboItem
    Private WithEvents _item203 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' The suffixes step by ten from 013, so this is the twenty-first field.
    ''' </summary>
    Private WithEvents _item213 As DevComponents.Editors.ComboItem
End Class

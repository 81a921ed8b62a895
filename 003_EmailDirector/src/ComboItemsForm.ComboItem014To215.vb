' Holds twenty-one ComboItem fields as one part of the partial Office2007Form class
' ComboItemsForm. Each field is declared WithEvents, so any Handles method bound to it attaches
' when the field is assigned and detaches when it is reassigned or set to Nothing.
Partial Public Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Like every field here, this one is Nothing until assigned, and while it is Nothing no item
    ''' events reach the form.
    ''' </summary>
    Private WithEvents _comboItem014 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem024 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem034 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem044 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem054 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' Its name ends in 3 where its neighbours end in 4, so refer to it by this exact name.
    ''' </summary>
    Private WithEvents _comboItem063 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem074 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem084 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem094 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem105 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem115 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem125 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem135 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem145 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem155 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem165 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem175 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem185 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem195 As DevComponents.Editors.ComboItem
    Private WithEvents _comboItem205 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' Reassigning this field moves its WithEvents handlers to the new item instead of adding them
    ''' twice.
    ''' </summary>
    Private WithEvents _comboItem215 As DevComponents.Editors.ComboItem
End Class

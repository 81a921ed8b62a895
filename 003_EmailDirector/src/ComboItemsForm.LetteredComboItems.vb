' Declares twenty-one private combo item fields, lettered D through X, for a form class that
' derives from the DotNetBar Office 2007 styled form. Declaring them WithEvents lets Handles
' clauses in the class bind to the items' events.
Partial Public Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each field stays Nothing until it is assigned, so reading it before then throws a
    ''' NullReferenceException. Assigning a new item to a WithEvents field moves any Handles
    ''' bindings from the old item to the new one.
    ''' </summary>
    Private WithEvents ComboItemD As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemE As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemF As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemG As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemH As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemI As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemJ As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemK As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemL As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemM As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemN As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemO As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemP As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemQ As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemR As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemS As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemT As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemU As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemV As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemW As DevComponents.Editors.ComboItem
    Private WithEvents ComboItemX As DevComponents.Editors.ComboItem
End Class

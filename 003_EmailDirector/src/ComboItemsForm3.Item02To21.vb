' Declares twenty event-capable combo item fields and one further combo item field as part of a
' DotNetBar Office 2007 style form class.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports System.Data.SqlClient

Partial Public Class ComboItemsForm3
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause naming them attaches to whichever
    ''' instance is currently assigned; assigning a new instance moves the handlers, and Nothing
    ''' leaves them unattached.
    ''' </summary>
    Private WithEvents _item02 As ComboItem
    Private WithEvents _item03 As ComboItem
    Private WithEvents _item04 As ComboItem
    Private WithEvents _item05 As ComboItem
    Private WithEvents _item06 As ComboItem
    Private WithEvents _item07 As ComboItem
    Private WithEvents _item08 As ComboItem
    Private WithEvents _item09 As ComboItem
    Private WithEvents _item10 As ComboItem
    Private WithEvents _item11 As ComboItem
    Private WithEvents _item12 As ComboItem
    Private WithEvents _item13 As ComboItem
    Private WithEvents _item14 As ComboItem
    Private WithEvents _item15 As ComboItem
    Private WithEvents _item16 As ComboItem
    Private WithEvents _item17 As ComboItem
    Private WithEvents _item18 As ComboItem
    Private WithEvents _item19 As ComboItem
    Private WithEvents _item20 As ComboItem
    Private WithEvents _item21 As ComboItem
    ''' <summary>
    ''' FirstItem lacks WithEvents, so its events can only be wired with AddHandler.
    ''' </summary>
    Private FirstItem As ComboItem

End Class

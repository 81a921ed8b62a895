' Declares private DevComponents ComboItem references for the form, named by ordinal position from
' second to twenty-first, twenty fields in all. As Private members of a partial class, they can be
' reached from any part of the class but not from outside it.
Imports DevComponents.DotNetBar
Imports System.Net.Mail
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.Editors
Imports DevComponents.AdvTree

Partial Public Class ComboItemsForm3
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each field holds Nothing until it is assigned, so reading a member such as Text through one
    ''' before then throws NullReferenceException.
    ''' </summary>
    Private SecondItem As DevComponents.Editors.ComboItem
    Private ThirdItem As DevComponents.Editors.ComboItem
    Private FourthItem As DevComponents.Editors.ComboItem
    Private FifthItem As DevComponents.Editors.ComboItem
    Private SixthItem As DevComponents.Editors.ComboItem
    Private SeventhItem As DevComponents.Editors.ComboItem
    Private EighthItem As DevComponents.Editors.ComboItem
    Private NinthItem As DevComponents.Editors.ComboItem
    Private TenthItem As DevComponents.Editors.ComboItem
    Private EleventhItem As DevComponents.Editors.ComboItem
    Private TwelfthItem As DevComponents.Editors.ComboItem
    Private ThirteenthItem As DevComponents.Editors.ComboItem
    Private FourteenthItem As DevComponents.Editors.ComboItem

    Private FifteenthItem As DevComponents.Editors.ComboItem
    Private SixteenthItem As DevComponents.Editors.ComboItem
    Private SeventeenthItem As DevComponents.Editors.ComboItem
    Private EighteenthItem As DevComponents.Editors.ComboItem
    Private NineteenthItem As DevComponents.Editors.ComboItem
    Private TwentiethItem As DevComponents.Editors.ComboItem

    Private TwentyFirstItem As DevComponents.Editors.ComboItem


End Class

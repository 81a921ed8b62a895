Imports DevComponents.DotNetBar
Imports System.Net.Mail
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.Editors
Imports DevComponents.AdvTree

Partial Public Class ComboItemsForm3
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents SecondItem As DevComponents.Editors.ComboItem
    Private WithEvents ThirdItem As DevComponents.Editors.ComboItem
    Private WithEvents FourthItem As DevComponents.Editors.ComboItem
    Private WithEvents FifthItem As DevComponents.Editors.ComboItem
    Private WithEvents SixthItem As DevComponents.Editors.ComboItem
    Private WithEvents SeventhItem As DevComponents.Editors.ComboItem
    Private WithEvents EighthItem As DevComponents.Editors.ComboItem
    Private WithEvents NinthItem As DevComponents.Editors.ComboItem
    Private WithEvents TenthItem As DevComponents.Editors.ComboItem
    Private WithEvents EleventhItem As DevComponents.Editors.ComboItem
    Private WithEvents TwelfthItem As DevComponents.Editors.ComboItem
    Private WithEvents ThirteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents FourteenthItem As DevComponents.Editors.ComboItem

    ''' <summary>
    ''' These stay Nothing until another part of this partial class assigns them, so reading a
    ''' member earlier throws NullReferenceException.
    ''' </summary>
    Private WithEvents FifteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents SixteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents SeventeenthItem As DevComponents.Editors.ComboItem
    Private WithEvents EighteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents NineteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents TwentiethItem As DevComponents.Editors.ComboItem

    Private WithEvents TwentyFirstItem As DevComponents.Editors.ComboItem


End Class

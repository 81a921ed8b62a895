Partial Public Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' WithEvents lets methods in any part of this partial class attach with Handles. Each field is
    ''' Nothing and raises nothing until a ComboItem is assigned, and assigning a new item moves
    ''' those handlers to it.
    ''' </summary>
    Private WithEvents FirstItem As DevComponents.Editors.ComboItem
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

    Private WithEvents FifteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents SixteenthItem As DevComponents.Editors.ComboItem

    Private WithEvents SeventeenthItem As DevComponents.Editors.ComboItem
    Private WithEvents EighteenthItem As DevComponents.Editors.ComboItem

    Private WithEvents NineteenthItem As DevComponents.Editors.ComboItem
    Private WithEvents TwentiethItem As DevComponents.Editors.ComboItem

    ''' <summary>
    ''' This is the last of twenty-one fields. Being Private, they are reachable only from this
    ''' class's own parts.
    ''' </summary>
    Private WithEvents TwentyFirstItem As DevComponents.Editors.ComboItem
End Class

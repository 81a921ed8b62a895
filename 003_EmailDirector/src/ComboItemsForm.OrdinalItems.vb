' Holds twenty-one private DotNetBar ComboItem fields, First through TwentyFirst, as state shared
' across this partial declaration of a form derived from Office2007Form; since none of them is
' given an initializer, each one stays Nothing until some code assigns it, so any member that
' reads one of these items has to assign it first or allow for Nothing.
Partial Public Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private FirstItem As DevComponents.Editors.ComboItem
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

Partial Class ComboItemsForm3
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents TwentySecondItem As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemTwo As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemThree As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemFour As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemFive As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemSix As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemSeven As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemEight As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemNine As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemTen As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemEleven As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemTwelve As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemThirteen As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemFourteen As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemFifteen As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemSixteen As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemSeventeen As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemEighteen As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemNineteen As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemTwenty As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemTwentyOne As DevComponents.Editors.ComboItem
    Private WithEvents _comboItemTwentyTwo As DevComponents.Editors.ComboItem
End Class

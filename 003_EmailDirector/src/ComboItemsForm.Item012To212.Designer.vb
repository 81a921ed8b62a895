Partial Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents item012 As DevComponents.Editors.ComboItem
    Private WithEvents item022 As DevComponents.Editors.ComboItem
    Private WithEvents item032 As DevComponents.Editors.ComboItem
    Private WithEvents item042 As DevComponents.Editors.ComboItem
    Private WithEvents item052 As DevComponents.Editors.ComboItem
    Private WithEvents item062 As DevComponents.Editors.ComboItem
    Private WithEvents item072 As DevComponents.Editors.ComboItem
    Private WithEvents item082 As DevComponents.Editors.ComboItem
    Private WithEvents item092 As DevComponents.Editors.ComboItem
    Private WithEvents item102 As DevComponents.Editors.ComboItem
    Private WithEvents item112 As DevComponents.Editors.ComboItem
    Private WithEvents item122 As DevComponents.Editors.ComboItem
    Private WithEvents item132 As DevComponents.Editors.ComboItem
    Private WithEvents item142 As DevComponents.Editors.ComboItem
    Private WithEvents item152 As DevComponents.Editors.ComboItem
    Private WithEvents item162 As DevComponents.Editors.ComboItem
    Private WithEvents item172 As DevComponents.Editors.ComboItem
    Private WithEvents item182 As DevComponents.Editors.ComboItem
    Private WithEvents item192 As DevComponents.Editors.ComboItem
    Private WithEvents item202 As DevComponents.Editors.ComboItem
    Private WithEvents item212 As DevComponents.Editors.ComboItem

End Class

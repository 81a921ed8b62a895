Partial Class ComboItemsForm3
    Inherits DevComponents.DotNetBar.Office2007Form

    Dim WithEvents _item00 As DevComponents.Editors.ComboItem
    Dim WithEvents _item012 As DevComponents.Editors.ComboItem
    Dim WithEvents _item022 As DevComponents.Editors.ComboItem
    Dim WithEvents _item032 As DevComponents.Editors.ComboItem
    Dim WithEvents _item042 As DevComponents.Editors.ComboItem
    Dim WithEvents _item052 As DevComponents.Editors.ComboItem
    Dim WithEvents _item062 As DevComponents.Editors.ComboItem
    Dim WithEvents _item072 As DevComponents.Editors.ComboItem
    Dim WithEvents _item082 As DevComponents.Editors.ComboItem
    Dim WithEvents _item092 As DevComponents.Editors.ComboItem
    Dim WithEvents _item102 As DevComponents.Editors.ComboItem
    Dim WithEvents _item112 As DevComponents.Editors.ComboItem
    Dim WithEvents _item122 As DevComponents.Editors.ComboItem
    Dim WithEvents _item132 As DevComponents.Editors.ComboItem
    Dim WithEvents _item142 As DevComponents.Editors.ComboItem
    Dim WithEvents _item152 As DevComponents.Editors.ComboItem
    Dim WithEvents _item162 As DevComponents.Editors.ComboItem
    Dim WithEvents _item172 As DevComponents.Editors.ComboItem
    Dim WithEvents _item182 As DevComponents.Editors.ComboItem
    Dim WithEvents _item192 As DevComponents.Editors.ComboItem
    Dim WithEvents _item202 As DevComponents.Editors.ComboItem
    Dim WithEvents _item212 As DevComponents.Editors.ComboItem

End Class

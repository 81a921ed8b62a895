Partial Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents comboItem01 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem02 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem03 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem04 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem05 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem06 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem07 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem08 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem09 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem102 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem112 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem122 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem132 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem142 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem152 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem162 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem172 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem182 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem192 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem202 As DevComponents.Editors.ComboItem
    Friend WithEvents comboItem212 As DevComponents.Editors.ComboItem
End Class

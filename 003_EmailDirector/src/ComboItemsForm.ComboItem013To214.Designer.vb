Partial Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents ComboItem013 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem023 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem033 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem043 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem053 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem073 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem083 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem093 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem104 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem114 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem124 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem134 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem144 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem154 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem164 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem174 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem184 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem194 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem204 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem214 As DevComponents.Editors.ComboItem
End Class

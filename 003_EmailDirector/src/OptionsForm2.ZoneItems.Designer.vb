Partial Class OptionsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents ZoneItem17 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem18 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem19 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem20 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem21 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem22 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem23 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem24 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem25 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem26 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem27 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem28 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem29 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem30 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem31 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem32 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem33 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem34 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem35 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem36 As DevComponents.Editors.ComboItem
    Private WithEvents ZoneItem37 As DevComponents.Editors.ComboItem
End Class

Imports DevComponents.Editors

Partial Public Class ComboItemsForm3
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents _option2 As ComboItem
    Friend WithEvents _option3 As ComboItem
    Friend WithEvents _option4 As ComboItem
    Friend WithEvents _option5 As ComboItem
    Friend WithEvents _option6 As ComboItem
    Friend WithEvents _option7 As ComboItem
    Friend WithEvents _option8 As ComboItem
    Friend WithEvents _option9 As ComboItem
    Friend WithEvents _option10 As ComboItem
    Friend WithEvents _option11 As ComboItem
    Friend WithEvents _option12 As ComboItem
    Friend WithEvents _option13 As ComboItem
    Friend WithEvents _option14 As ComboItem
    Friend WithEvents _option15 As ComboItem
    Friend WithEvents _option16 As ComboItem
    Friend WithEvents _option17 As ComboItem
    Friend WithEvents _option18 As ComboItem
    Friend WithEvents _option19 As ComboItem
    Friend WithEvents _option20 As ComboItem
    Friend WithEvents _option21 As ComboItem

End Class

Imports DevComponents.Editors

Partial Public Class ComboItemsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

End Class

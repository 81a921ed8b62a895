Imports DevComponents.Editors

Partial Public Class ComboItemsForm3
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Holds one DevComponents ComboItem, kept as a field for each form instance.
    ''' </summary>
    Private ComboItem22 As ComboItem

End Class

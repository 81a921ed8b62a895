Partial Public Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Private Variables"
#End Region

End Class

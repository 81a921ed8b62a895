Partial Class OptionsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents TitleLabel As DevComponents.DotNetBar.LabelX
    Private WithEvents ProfileCombo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents ServerLabel As DevComponents.DotNetBar.LabelX
    Private WithEvents ServerTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents UserLabel As DevComponents.DotNetBar.LabelX
    Private WithEvents UserTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents PasswordLabel As DevComponents.DotNetBar.LabelX
    Private WithEvents PathLabel As DevComponents.DotNetBar.LabelX
    Private WithEvents PathTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents PortLabel As DevComponents.DotNetBar.LabelX
    Private WithEvents PortTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents EnableCacheCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents EnableLogCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents EnableProxyCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents EnableSslCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents EnableTraceCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents ShowHelpCheck As DevComponents.DotNetBar.Controls.CheckBoxX
End Class

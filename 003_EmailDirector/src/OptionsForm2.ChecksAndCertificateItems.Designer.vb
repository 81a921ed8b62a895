Partial Class OptionsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents _loggingGroup As DevComponents.DotNetBar.Controls.GroupPanel
    Private WithEvents _browseButton As DevComponents.DotNetBar.ButtonX
    Private WithEvents _autoReconnectCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _autoSaveCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _dsnCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _compressCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _domainTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents _confirmCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _ntlmCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents _certComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents CertificateItem1 As DevComponents.Editors.ComboItem
    Private WithEvents CertificateItem2 As DevComponents.Editors.ComboItem
    Private WithEvents CertificateItem3 As DevComponents.Editors.ComboItem
    Private WithEvents CertificateItem4 As DevComponents.Editors.ComboItem
    Private WithEvents CertificateItem5 As DevComponents.Editors.ComboItem
    Private WithEvents CertificateItem6 As DevComponents.Editors.ComboItem
    Private WithEvents CertificateItem7 As DevComponents.Editors.ComboItem
End Class

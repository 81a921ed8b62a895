<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Private _containerPanel As System.Windows.Forms.Panel
    Private ChoiceItem01 As DevComponents.Editors.ComboItem
    Private ChoiceItem02 As DevComponents.Editors.ComboItem
    Private ChoiceItem03 As DevComponents.Editors.ComboItem
    Private ChoiceItem04 As DevComponents.Editors.ComboItem
    Private ChoiceItem05 As DevComponents.Editors.ComboItem
    Private ChoiceItem06 As DevComponents.Editors.ComboItem
    Private ChoiceItem07 As DevComponents.Editors.ComboItem
    Private ChoiceItem08 As DevComponents.Editors.ComboItem
    Private ChoiceItem09 As DevComponents.Editors.ComboItem
    Private ChoiceItem10 As DevComponents.Editors.ComboItem
    Private ChoiceItem11 As DevComponents.Editors.ComboItem
    Private ChoiceItem12 As DevComponents.Editors.ComboItem
    Private ChoiceItem13 As DevComponents.Editors.ComboItem
    Private ChoiceItem14 As DevComponents.Editors.ComboItem
    Private ChoiceItem15 As DevComponents.Editors.ComboItem
    Private ChoiceItem16 As DevComponents.Editors.ComboItem
    Private ChoiceItem17 As DevComponents.Editors.ComboItem
    Private ChoiceItem18 As DevComponents.Editors.ComboItem
    Private ChoiceItem19 As DevComponents.Editors.ComboItem
    Private ChoiceItem20 As DevComponents.Editors.ComboItem
    Private ChoiceItem42 As DevComponents.Editors.ComboItem
    Private ChoiceItem43 As DevComponents.Editors.ComboItem
    Private ChoiceItem44 As DevComponents.Editors.ComboItem
    Private ChoiceItem45 As DevComponents.Editors.ComboItem
    Private _generalTab As DevComponents.DotNetBar.TabItem
    Private OptionItem01 As DevComponents.Editors.ComboItem
    Private OptionItem02 As DevComponents.Editors.ComboItem
    Private OptionItem03 As DevComponents.Editors.ComboItem
    Private OptionItem04 As DevComponents.Editors.ComboItem
    Private OptionItem05 As DevComponents.Editors.ComboItem
    Private OptionItem06 As DevComponents.Editors.ComboItem
    Private OptionItem07 As DevComponents.Editors.ComboItem
    Private OptionItem08 As DevComponents.Editors.ComboItem
    Private OptionItem09 As DevComponents.Editors.ComboItem
    Private OptionItem10 As DevComponents.Editors.ComboItem
    Private OptionItem11 As DevComponents.Editors.ComboItem
    Private OptionItem12 As DevComponents.Editors.ComboItem
    Private _tabPanelHost As System.Windows.Forms.Panel
    Private _settingsTabs As DevComponents.DotNetBar.TabControl
    Private _generalTabPanel As DevComponents.DotNetBar.TabControlPanel
    Private _generalTabItem As DevComponents.DotNetBar.TabItem
    Private _securityTabPanel As DevComponents.DotNetBar.TabControlPanel
    Private _securityTabItem As DevComponents.DotNetBar.TabItem
    Private _advancedTabPanel As DevComponents.DotNetBar.TabControlPanel
    Private _advancedTabItem As DevComponents.DotNetBar.TabItem
    Private _okButton As DevComponents.DotNetBar.ButtonX
    Private _serverGroup As DevComponents.DotNetBar.Controls.GroupPanel
    Private _authGroup As DevComponents.DotNetBar.Controls.GroupPanel
    Private _sendGroup As DevComponents.DotNetBar.Controls.GroupPanel
    Private _proxyGroup As DevComponents.DotNetBar.Controls.GroupPanel
    Private _logGroup As DevComponents.DotNetBar.Controls.GroupPanel
    Private _timeoutGroup As DevComponents.DotNetBar.Controls.GroupPanel
    Private _testButton As DevComponents.DotNetBar.ButtonX
    Private _helpButton As DevComponents.DotNetBar.ButtonX
    Private _hostLabel As DevComponents.DotNetBar.LabelX
    Private _hostComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _userComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _passwordComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _useSslCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _requireAuthCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _rememberPasswordCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _authMethodComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _timeoutLabel As DevComponents.DotNetBar.LabelX
    Private _timeoutInput As DevComponents.Editors.IntegerInput
    Private _retriesLabel As DevComponents.DotNetBar.LabelX
    Private _delayLabel As DevComponents.DotNetBar.LabelX
    Private _delayComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _fromLabel As DevComponents.DotNetBar.LabelX
    Private _fromComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _replyLabel As DevComponents.DotNetBar.LabelX
    Private _replyComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _recipientLabel As DevComponents.DotNetBar.LabelX
    Private _recipientComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _htmlBodyCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _charsetComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _proxyTypeComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _proxyTypeLabel As DevComponents.DotNetBar.LabelX
    Private _proxyPasswordTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _proxyPasswordLabel As DevComponents.DotNetBar.LabelX
    Private _proxyDomainTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _proxyDomainLabel As DevComponents.DotNetBar.LabelX
    Private _proxyBypassCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _bypassComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _bypassLabel As DevComponents.DotNetBar.LabelX
    Private _bypassPortInput As DevComponents.Editors.IntegerInput
    Private _bypassLocalCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _bypassTimeoutInput As DevComponents.Editors.IntegerInput
    Private _bypassTimeoutLabel As DevComponents.DotNetBar.LabelX
    Private _logPathTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _logPathLabel As DevComponents.DotNetBar.LabelX
    Private _logFileTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _logAppendCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _logLevelComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _logLevelLabel As DevComponents.DotNetBar.LabelX
    Private _logMaxSizeTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _logMaxSizeLabel As DevComponents.DotNetBar.LabelX
    Private _logRotateTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _logRotateLabel As DevComponents.DotNetBar.LabelX
    Private _logTimestampCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _logVerboseCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _logDebugCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _logFlushCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _logCompressCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _logModeItemOne As DevComponents.Editors.ComboItem
    Private _logModeItemTwo As DevComponents.Editors.ComboItem
    Private CertificateItem8 As DevComponents.Editors.ComboItem
    Private _certLabel As DevComponents.DotNetBar.LabelX
    Private _certRequiredCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _certValidateCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _cipherComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private CipherItem1 As DevComponents.Editors.ComboItem
    Private CipherItem2 As DevComponents.Editors.ComboItem
    Private CipherItem3 As DevComponents.Editors.ComboItem
    Private CipherItem4 As DevComponents.Editors.ComboItem
    Private CipherItem5 As DevComponents.Editors.ComboItem
    Private CipherItem6 As DevComponents.Editors.ComboItem
    Private CipherItem7 As DevComponents.Editors.ComboItem
    Private CipherItem8 As DevComponents.Editors.ComboItem
    Private _cipherLabel As DevComponents.DotNetBar.LabelX
    Private _cipherEnabledCheck As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _keyTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _keyLabel As DevComponents.DotNetBar.LabelX
    Private CategoryInput As DevComponents.Editors.IntegerInput
    Private ZoneItem38 As DevComponents.Editors.ComboItem
    Private ZoneItem39 As DevComponents.Editors.ComboItem
    Private ZoneItem40 As DevComponents.Editors.ComboItem
    Private _footerPanel As DevComponents.DotNetBar.PanelEx
    Private _footerButton As DevComponents.DotNetBar.ButtonX
    Private _mailOperation As CrumbBar
    Private _profileName As String
    Private _statusText As String
    Private _isLoaded As Boolean = False
    Private _smtpClient As MailBee.SmtpMail.Smtp
    Friend _currentHelpTopic As String

    Public Sub New()
        InitializeComponent()
    End Sub
End Class

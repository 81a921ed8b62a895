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

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me._settingsTabs = New DevComponents.DotNetBar.TabControl()
        Me._generalTabPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me._generalTabItem = New DevComponents.DotNetBar.TabItem()
        Me._securityTabPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me._securityTabItem = New DevComponents.DotNetBar.TabItem()
        Me._advancedTabPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me._advancedTabItem = New DevComponents.DotNetBar.TabItem()
        Me._detailTabs = New DevComponents.DotNetBar.TabControl()
        Me._detailPanelOne = New DevComponents.DotNetBar.TabControlPanel()
        Me._detailTabItem = New DevComponents.DotNetBar.TabItem()
        Me._detailPanelTwo = New DevComponents.DotNetBar.TabControlPanel()
        Me._generalTab = New DevComponents.DotNetBar.TabItem()
        Me._proxyGroup = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me._logGroup = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me._sendGroup = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me._folderPickerPanel = New DevComponents.DotNetBar.PanelEx()
        Me._folderPicker = New CrumbBar(Me._components)
        Me._containerPanel = New System.Windows.Forms.Panel()
        Me._testButton = New DevComponents.DotNetBar.ButtonX()
        Me.TitleTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._domainTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._firstTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._bypassPortInput = New DevComponents.Editors.IntegerInput()
        Me._requireAuthCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._proxyUserTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._proxyPasswordTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._authMethodComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._fourthCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._proxyDomainTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._proxyBypassCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._proxyPortTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._bypassLocalCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._comboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._firstIntegerInput = New DevComponents.Editors.IntegerInput()
        Me._useSslCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._rememberPasswordCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._cipherLabel = New DevComponents.DotNetBar.LabelX()
        Me._incomingSslProtocolCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._logPathTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._keepAliveInput = New DevComponents.Editors.IntegerInput()
        Me._ntlmCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._logFileTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._keyTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._certComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._confirmCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._logMaxSizeTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._htmlBodyCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._logRotateTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._outgoingLocalAddressCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._outgoingLocalAddressCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._timeoutInput = New DevComponents.Editors.IntegerInput()
        Me._proxyEnabledCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._autoReconnectCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._certLabel = New DevComponents.DotNetBar.LabelX()
        Me._userComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.EnableSslCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.EnableProxyCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.EnableLogCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.EnableCacheCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._delayComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._logAppendCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._logTimestampCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._logVerboseCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._targetTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._targetOptionBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ShowHelpCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.EnableTraceCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._relayHostCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._logDebugCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._logFlushCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ForwardCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ForwardServerCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ForwardPortInput = New DevComponents.Editors.IntegerInput()
        Me._logCompressCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._logPathLabel = New DevComponents.DotNetBar.LabelX()
        Me._secondaryTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._timeoutLabel = New DevComponents.DotNetBar.LabelX()
        Me.CategoryInput = New DevComponents.Editors.IntegerInput()
        Me._secondaryNameTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._replyComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._delayLabel = New DevComponents.DotNetBar.LabelX()
        Me._recipientComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._charsetComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._certRequiredCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._certValidateCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._compressCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._cipherEnabledCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._autoSaveCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._dsnCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._proxyTypeComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ProfileCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ServerTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.UserTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PathTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PortTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._okButton = New DevComponents.DotNetBar.ButtonX()
        Me.cboIPAddress = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.SuspendLayout()
        '
        '_settingsTabs: the account's servers, its delivery, its security
        '
        AddTabs(Me._settingsTabs, Me._generalTabItem, Me._generalTabPanel, "Account", Me._securityTabItem, Me._securityTabPanel, "Delivery", Me._advancedTabItem, Me._advancedTabPanel, "Security")
        AddTabs(Me._detailTabs, Me._detailTabItem, Me._detailPanelOne, "Server 1", Me._generalTab, Me._detailPanelTwo, "Server 2")
        Me._generalTabPanel.Controls.Add(Me._detailTabs)
        '
        'The fields
        '
        Me._proxyPasswordTextBox.PasswordChar = "*"c
        Me._keyTextBox.PasswordChar = "*"c
        Me.UserTextBox.PasswordChar = "*"c
        Me._bypassPortInput.Value = 25
        Me._keepAliveInput.Value = 25
        AddFolderPicker(Me._folderPickerPanel, Me._folderPicker)
        AddItems(Me._authMethodComboBox, AuthMethodValues)
        AddItems(Me._certComboBox, AuthMethodValues)
        AddItems(Me._incomingSslProtocolCombo, SslProtocolValues)
        AddItems(Me._userComboBox, SslProtocolValues)
        For Each combo As DevComponents.DotNetBar.Controls.ComboBoxEx In {Me._delayComboBox, Me._replyComboBox, Me._recipientComboBox, Me._proxyTypeComboBox, Me.ProfileCombo}
            AddItems(combo, 0, 1, 2)
        Next
        For Each field As System.Windows.Forms.Control In {Me._targetTextBox, Me._targetOptionBox, Me._folderPickerPanel, Me.ShowHelpCheck, Me.EnableTraceCheck, Me._relayHostCombo, Me._logDebugCheck, Me._logFlushCheck}
            field.Enabled = False
        Next
        AddChoices(Me._proxyGroup, "Mode 1", Me.EnableSslCheck, "Mode 2", Me.EnableProxyCheck, "Mode 3", Me.EnableLogCheck, "Mode 4", Me.EnableCacheCheck)
        AddChoices(Me._logGroup, "Archive", Me._logAppendCheck, "Hidden", Me._logTimestampCheck, "Read-only", Me._logVerboseCheck)
        AddChoices(Me._sendGroup, "Delivery 1", Me.ShowHelpCheck, "Delivery 2", Me.EnableTraceCheck)
        Me._cipherLabel.Text = "SSL protocol"
        Me._certLabel.Text = "SSL protocol"
        Me._logPathLabel.Text = "Filter text"
        Me._timeoutLabel.Text = "Filter limit"
        Me._delayLabel.Text = "Filter target"
        AddRows(Me._detailPanelOne, 8, "Account name", Me.TitleTextBox, "Email address", Me._domainTextBox, "Server", Me._firstTextBox, "Port", Me._bypassPortInput,
                "Authentication", Me._requireAuthCheck, "User", Me._proxyUserTextBox, "Password", Me._proxyPasswordTextBox, "Method", Me._authMethodComboBox)
        AddRows(Me._detailPanelOne, 330, "HELO domain", Me._fourthCheckBox, Me._proxyDomainTextBox, "Account domain", Me._proxyBypassCheck, Me._proxyPortTextBox,
                "Local address", Me._bypassLocalCheck, Me._comboBox, "Local port", Me._firstIntegerInput, "SSL", Me._useSslCheck, "STARTTLS", Me._rememberPasswordCheck, Me._cipherLabel, Me._incomingSslProtocolCombo)
        AddRows(Me._detailPanelTwo, 8, "Server", Me._logPathTextBox, "Port", Me._keepAliveInput, "Authentication", Me._ntlmCheck, "User", Me._logFileTextBox,
                "Password", Me._keyTextBox, "Method", Me._certComboBox)
        AddRows(Me._detailPanelTwo, 330, "HELO domain", Me._confirmCheck, Me._logMaxSizeTextBox, "Account domain", Me._htmlBodyCheck, Me._logRotateTextBox,
                "Local address", Me._outgoingLocalAddressCheck, Me._outgoingLocalAddressCombo, "Local port", Me._timeoutInput, "SSL", Me._proxyEnabledCheck, "STARTTLS", Me._autoReconnectCheck, Me._certLabel, Me._userComboBox)
        AddRows(Me._securityTabPanel, 8, "Mode", Me._proxyGroup, "Mode format", Me._delayComboBox, "Option", Me._logGroup, "Mode 2 text", Me._targetTextBox,
                "Mode 2 detail", Me._targetOptionBox, "Mode 3 folder", Me._folderPickerPanel)
        AddRows(Me._securityTabPanel, 330, "Delivery", Me._sendGroup, "Relay server", Me._relayHostCombo, "Relay login", Me._logDebugCheck, "Relay SSL", Me._logFlushCheck,
                "Forward", Me.ForwardCheck, Me.ForwardServerCombo, "Forward port", Me.ForwardPortInput, "Filter", Me._logCompressCheck, Me._logPathLabel, Me._secondaryTextBox,
                Me._timeoutLabel, Me.CategoryInput, "Filter pattern", Me._secondaryNameTextBox, "Filter action", Me._replyComboBox, Me._delayLabel, Me._recipientComboBox,
                "DNS server", Me.cboIPAddress)
        AddRows(Me._advancedTabPanel, 8, "Protocol", Me._charsetComboBox, "Sign messages", Me._certRequiredCheck, "System", Me._certValidateCheck,
                "Certificate", Me._compressCheck, "Preview", Me._cipherEnabledCheck, "Auto save", Me._autoSaveCheck, "Tooltips", Me._dsnCheck,
                "Security mode", Me._proxyTypeComboBox, "Security level", Me.ProfileCombo)
        AddRows(Me._advancedTabPanel, 330, "Report user", Me.ServerTextBox, "Report password", Me.UserTextBox, "Report sender", Me.PathTextBox, "Report recipient", Me.PortTextBox)
        '
        '_containerPanel: the test of the servers and the close button
        '
        Me._containerPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._containerPanel.Height = 36
        Me._testButton.SetBounds(8, 6, 90, 24)
        Me._testButton.Name = "_testButton"
        Me._testButton.Text = "Test"
        Me._okButton.SetBounds(582, 6, 90, 24)
        Me._okButton.Text = "Close"
        Me._okButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me._containerPanel.Controls.Add(Me._testButton)
        Me._containerPanel.Controls.Add(Me._okButton)
        '
        'OptionsForm2
        '
        Me.ClientSize = New System.Drawing.Size(680, 450)
        Me.Controls.Add(Me._settingsTabs)
        Me.Controls.Add(Me._containerPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsForm2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.ResumeLayout(False)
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
    Private WithEvents _testButton As DevComponents.DotNetBar.ButtonX
    Private _helpButton As DevComponents.DotNetBar.ButtonX
    Private _hostLabel As DevComponents.DotNetBar.LabelX
    Private _outgoingLocalAddressCombo As DevComponents.DotNetBar.Controls.ComboBoxEx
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
    Private _relayHostCombo As DevComponents.DotNetBar.Controls.ComboBoxEx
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
    Private _incomingSslProtocolCombo As DevComponents.DotNetBar.Controls.ComboBoxEx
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
    Private _folderPickerPanel As DevComponents.DotNetBar.PanelEx
    Private _footerButton As DevComponents.DotNetBar.ButtonX
    Private _folderPicker As CrumbBar
    Private _profileName As String
    Private _statusText As String
    Private _isLoaded As Boolean = False
    Private _smtpClient As MailBee.SmtpMail.Smtp
    Friend _currentHelpTopic As String
    Private _targetTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _targetOptionBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _secondaryTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _secondaryNameTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend cboIPAddress As DevComponents.DotNetBar.Controls.ComboBoxEx

    ' The controls under the names the code reads them by.
    Friend Function GetAccountNameTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return TitleTextBox
    End Function
    Friend Function GetEmailAddressTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _domainTextBox
    End Function
    Friend Function GetIncomingServerTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _firstTextBox
    End Function
    Friend Function GetIncomingPortInput() As DevComponents.Editors.IntegerInput
        Return _bypassPortInput
    End Function
    Friend Function GetIncomingAuthCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _requireAuthCheck
    End Function
    Friend Function GetIncomingUserTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _proxyUserTextBox
    End Function
    Friend Function GetIncomingPasswordTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _proxyPasswordTextBox
    End Function
    Friend Function GetIncomingAuthCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _authMethodComboBox
    End Function
    Friend Function GetIncomingHeloDomainCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _fourthCheckBox
    End Function
    Friend Function GetIncomingHeloDomainTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _proxyDomainTextBox
    End Function
    Friend Function GetIncomingAccountDomainCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _proxyBypassCheck
    End Function
    Friend Function GetIncomingAccountDomainTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _proxyPortTextBox
    End Function
    Friend Function GetIncomingLocalAddressCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _bypassLocalCheck
    End Function
    Friend Function GetIncomingLocalAddressCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _comboBox
    End Function
    Friend Function GetIncomingLocalPortInput() As DevComponents.Editors.IntegerInput
        Return _firstIntegerInput
    End Function
    Friend Function GetIncomingStartTlsCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _useSslCheck
    End Function
    Friend Function GetIncomingStartTlsIfSupportedCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _rememberPasswordCheck
    End Function
    Friend Function GetIncomingEncryptionLabel() As DevComponents.DotNetBar.LabelX
        Return _cipherLabel
    End Function
    Friend Function GetIncomingSslProtocolCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _incomingSslProtocolCombo
    End Function
    Friend Function GetOutgoingServerTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _logPathTextBox
    End Function
    Friend Function GetOutgoingPortInput() As DevComponents.Editors.IntegerInput
        Return _keepAliveInput
    End Function
    Friend Function GetOutgoingAuthCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _ntlmCheck
    End Function
    Friend Function GetOutgoingUserTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _logFileTextBox
    End Function
    Friend Function GetOutgoingPasswordTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _keyTextBox
    End Function
    Friend Function GetOutgoingAuthCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _certComboBox
    End Function
    Friend Function GetOutgoingHeloDomainCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _confirmCheck
    End Function
    Friend Function GetOutgoingHeloDomainTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _logMaxSizeTextBox
    End Function
    Friend Function GetOutgoingAccountDomainCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _htmlBodyCheck
    End Function
    Friend Function GetOutgoingAccountDomainTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _logRotateTextBox
    End Function
    Friend Function GetOutgoingLocalAddressCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _outgoingLocalAddressCheck
    End Function
    Friend Function GetOutgoingLocalAddressCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _outgoingLocalAddressCombo
    End Function
    Friend Function GetOutgoingLocalPortInput() As DevComponents.Editors.IntegerInput
        Return _timeoutInput
    End Function
    Friend Function GetOutgoingStartTlsCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _proxyEnabledCheck
    End Function
    Friend Function GetOutgoingStartTlsIfSupportedCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _autoReconnectCheck
    End Function
    Friend Function GetEncryptionLabel() As DevComponents.DotNetBar.LabelX
        Return _certLabel
    End Function
    Friend Function GetOutgoingSecurityCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _userComboBox
    End Function
    Friend Function GetEnableSslCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return EnableSslCheck
    End Function
    Friend Function GetEnableProxyCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return EnableProxyCheck
    End Function
    Friend Function GetEnableLogCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return EnableLogCheck
    End Function
    Friend Function GetEnableCacheCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return EnableCacheCheck
    End Function
    Friend Function GetModeCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _delayComboBox
    End Function
    Friend Function GetThirdModeCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _logAppendCheck
    End Function
    Friend Function GetSecondModeCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _logTimestampCheck
    End Function
    Friend Function GetFirstModeCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _logVerboseCheck
    End Function
    Friend Function GetTargetTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _targetTextBox
    End Function
    Friend Function GetTargetOptionBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _targetOptionBox
    End Function
    Friend Function GetFolderPicker() As CrumbBar
        Return _folderPicker
    End Function
    Friend Function GetFolderPickerPanel() As DevComponents.DotNetBar.PanelEx
        Return _folderPickerPanel
    End Function
    Friend Function GetShowHelpCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return ShowHelpCheck
    End Function
    Friend Function GetEnableTraceCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return EnableTraceCheck
    End Function
    Friend Function GetRelayHostCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _relayHostCombo
    End Function
    Friend Function GetRelayFirstCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _logDebugCheck
    End Function
    Friend Function GetRelaySecondCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _logFlushCheck
    End Function
    Friend Function GetForwardCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return ForwardCheck
    End Function
    Friend Function GetForwardServerCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return ForwardServerCombo
    End Function
    Friend Function GetForwardPortInput() As DevComponents.Editors.IntegerInput
        Return ForwardPortInput
    End Function
    Friend Function GetSecondaryCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _logCompressCheck
    End Function
    Friend Function GetStartLabel() As DevComponents.DotNetBar.LabelX
        Return _logPathLabel
    End Function
    Friend Function GetSecondaryTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _secondaryTextBox
    End Function
    Friend Function GetIntervalLabel() As DevComponents.DotNetBar.LabelX
        Return _timeoutLabel
    End Function
    Friend Function GetSecondaryInput() As DevComponents.Editors.IntegerInput
        Return CategoryInput
    End Function
    Friend Function GetSecondaryNameTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _secondaryNameTextBox
    End Function
    Friend Function GetFirstOptionCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _replyComboBox
    End Function
    Friend Function GetUnitLabel() As DevComponents.DotNetBar.LabelX
        Return _delayLabel
    End Function
    Friend Function GetSecondOptionCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _recipientComboBox
    End Function
    Friend Function GetThirdOptionCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _charsetComboBox
    End Function
    Friend Function GetFifthCheckBox() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _certRequiredCheck
    End Function
    Friend Function GetSixthCheckBox() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _certValidateCheck
    End Function
    Friend Function GetCertificateCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _compressCheck
    End Function
    Friend Function GetShowHintsCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _cipherEnabledCheck
    End Function
    Friend Function GetAutoSaveCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _autoSaveCheck
    End Function
    Friend Function GetReadOnlyCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _dsnCheck
    End Function
    Friend Function GetFourthOptionCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _proxyTypeComboBox
    End Function
    Friend Function GetProfileCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return ProfileCombo
    End Function
    Friend Function GetServerTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return ServerTextBox
    End Function
    Friend Function GetUserTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return UserTextBox
    End Function
    Friend Function GetPathTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return PathTextBox
    End Function
    Friend Function GetPortTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return PortTextBox
    End Function
    Friend Function GetCloseButton() As DevComponents.DotNetBar.ButtonX
        Return _okButton
    End Function
    Friend Function GetMainTabControl() As DevComponents.DotNetBar.TabControl
        Return _settingsTabs
    End Function
    Friend Function GetTabControl() As DevComponents.DotNetBar.TabControl
        Return _detailTabs
    End Function
    Friend Function GetSmtpClient() As MailBee.SmtpMail.Smtp
        Return _smtpClient
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub
End Class

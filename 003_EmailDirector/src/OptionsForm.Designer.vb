Partial Class OptionsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (_components Is Nothing) Then
                    _components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.MainTabControl = New DevComponents.DotNetBar.TabControl()
        Me.TabPanel = New DevComponents.DotNetBar.TabControlPanel()
        Me.SecondTabItem = New DevComponents.DotNetBar.TabItem()
        Me._tabPanelTwo = New DevComponents.DotNetBar.TabControlPanel()
        Me._tabItemTwo = New DevComponents.DotNetBar.TabItem()
        Me._tabPanelThree = New DevComponents.DotNetBar.TabControlPanel()
        Me._tabItemThree = New DevComponents.DotNetBar.TabItem()
        Me._tabControlTwo = New DevComponents.DotNetBar.TabControl()
        Me._tabPanelFour = New DevComponents.DotNetBar.TabControlPanel()
        Me.FirstTabItem = New DevComponents.DotNetBar.TabItem()
        Me._tabPanelFive = New DevComponents.DotNetBar.TabControlPanel()
        Me._tabItemFour = New DevComponents.DotNetBar.TabItem()
        Me._groupPanelOne = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me._groupPanelTwo = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me._groupPanelThree = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me._panelEx = New DevComponents.DotNetBar.PanelEx()
        Me._activeProfile = New CrumbBar(Me._components)
        Me._textBoxOne = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxTwo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxThree = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxFour = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxFive = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxSix = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxSeven = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxEight = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxNine = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxTen = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxEleven = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxSixteen = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._textBoxSeventeen = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._pathTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._browseTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._pathTextBox2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._subtitleTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._forwardServerTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._filterTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._filterPatternTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._reportUserTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._reportPasswordTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._reportSenderTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._reportRecipientTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._checkBoxOne = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxTwo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxThree = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxFour = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxFive = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxSix = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxSeven = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxEight = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxNine = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxTen = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxEleven = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxTwelve = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxThirteen = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxFourteen = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxFifteen = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxSixteen = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxSeventeen = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxEighteen = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxNineteen = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxTwentyOne = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxTwentyTwo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxTwentyFour = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxTwentyFive = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxTwentySix = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxTwentyEight = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxTwentyNine = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxThirty = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._checkBoxThirtyOne = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._archiveCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._autoSaveCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._backupCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me._comboBoxOne = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._comboBoxTwo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._comboBoxThree = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._comboBoxFour = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._comboBoxFive = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._comboBoxSix = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._comboBoxSeven = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._comboBoxEight = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._comboBoxNine = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._categoryComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbx_SmarterMessaging_ToOCR_Server_IP = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._integerInputOne = New DevComponents.Editors.IntegerInput()
        Me._integerInputTwo = New DevComponents.Editors.IntegerInput()
        Me._integerInputThree = New DevComponents.Editors.IntegerInput()
        Me._integerInputFour = New DevComponents.Editors.IntegerInput()
        Me._integerInputFive = New DevComponents.Editors.IntegerInput()
        Me._integerInputSix = New DevComponents.Editors.IntegerInput()
        Me.SuspendLayout()
        '
        'MainTabControl: the account's servers, its delivery, its security
        '
        AddTabs(Me.MainTabControl, Me.SecondTabItem, Me.TabPanel, "Account", Me._tabItemTwo, Me._tabPanelTwo, "Delivery", Me._tabItemThree, Me._tabPanelThree, "Security")
        AddTabs(Me._tabControlTwo, Me.FirstTabItem, Me._tabPanelFour, "Incoming server", Me._tabItemFour, Me._tabPanelFive, "Outgoing server")
        Me.TabPanel.Controls.Add(Me._tabControlTwo)
        '
        'The fields
        '
        Me._textBoxFive.PasswordChar = "*"c
        Me._browseTextBox.PasswordChar = "*"c
        Me._reportPasswordTextBox.PasswordChar = "*"c
        Me._integerInputOne.Value = 25
        Me._integerInputThree.Value = 25
        AddFolderPicker(Me._panelEx, Me._activeProfile)
        AddItems(Me._comboBoxOne, AuthMethodValues)
        AddItems(Me._categoryComboBox, AuthMethodValues)
        AddItems(Me._comboBoxTwo, SslProtocolValues)
        AddItems(Me._comboBoxThree, SslProtocolValues)
        For Each combo As DevComponents.DotNetBar.Controls.ComboBoxEx In {Me._comboBoxFour, Me._comboBoxFive, Me._comboBoxSix, Me._comboBoxEight, Me._comboBoxNine}
            AddItems(combo, 0, 1, 2)
        Next
        AddChoices(Me._groupPanelOne, "Mode 1", Me._checkBoxTwelve, "Mode 2", Me._checkBoxThirteen, "Mode 3", Me._checkBoxFourteen, "Mode 4", Me._checkBoxFifteen)
        AddChoices(Me._groupPanelTwo, "Archive", Me._archiveCheckBox, "Hidden", Me._checkBoxSixteen, "Read-only", Me._checkBoxSeventeen)
        AddChoices(Me._groupPanelThree, "Delivery 1", Me._checkBoxEighteen, "Delivery 2", Me._checkBoxNineteen)
        AddRows(Me._tabPanelFour, 8, "Account name", Me._textBoxOne, "Email address", Me._textBoxTwo, "Server", Me._textBoxThree, "Port", Me._integerInputOne,
                "Authentication", Me._checkBoxOne, "User", Me._textBoxFour, "Password", Me._textBoxFive, "Method", Me._comboBoxOne)
        AddRows(Me._tabPanelFour, 330, "HELO domain", Me._checkBoxTwo, Me._textBoxSix, "Account domain", Me._checkBoxThree, Me._textBoxSeven,
                "Local address", Me._checkBoxFour, Me._textBoxEight, "Local port", Me._integerInputTwo, "SSL", Me._checkBoxFive, "STARTTLS", Me._backupCheck, "SSL protocol", Me._comboBoxTwo)
        AddRows(Me._tabPanelFive, 8, "Server", Me._textBoxNine, "Port", Me._integerInputThree, "Authentication", Me._checkBoxSix, "User", Me._pathTextBox,
                "Password", Me._browseTextBox, "Method", Me._categoryComboBox)
        AddRows(Me._tabPanelFive, 330, "HELO domain", Me._checkBoxSeven, Me._pathTextBox2, "Account domain", Me._checkBoxEight, Me._subtitleTextBox,
                "Local address", Me._checkBoxNine, Me._textBoxTen, "Local port", Me._integerInputFour, "SSL", Me._checkBoxTen, "STARTTLS", Me._checkBoxEleven, "SSL protocol", Me._comboBoxThree)
        AddRows(Me._tabPanelTwo, 8, "Mode", Me._groupPanelOne, "Mode format", Me._comboBoxFour, "Option", Me._groupPanelTwo, "Mode 2 text", Me._textBoxEleven,
                "Mode 2 detail", Me._textBoxSixteen, "Mode 3 folder", Me._panelEx)
        AddRows(Me._tabPanelTwo, 330, "Delivery", Me._groupPanelThree, "Relay server", Me._textBoxSeventeen, "Relay login", Me._checkBoxTwentyOne, "Relay SSL", Me._checkBoxTwentyTwo,
                "Forward", Me._checkBoxTwentyFour, Me._forwardServerTextBox, "Forward port", Me._integerInputFive, "Filter", Me._checkBoxTwentyFive, Me._filterTextBox,
                "Filter limit", Me._integerInputSix, "Filter pattern", Me._filterPatternTextBox, "Filter action", Me._comboBoxFive, "Filter target", Me._comboBoxSix,
                "DNS server", Me.cbx_SmarterMessaging_ToOCR_Server_IP)
        AddRows(Me._tabPanelThree, 8, "Protocol", Me._comboBoxSeven, "Sign messages", Me._checkBoxTwentySix, "System", Me._checkBoxTwentyEight,
                "Certificate", Me._checkBoxTwentyNine, "Preview", Me._checkBoxThirty, "Auto save", Me._autoSaveCheck, "Tooltips", Me._checkBoxThirtyOne,
                "Security mode", Me._comboBoxEight, "Security level", Me._comboBoxNine)
        AddRows(Me._tabPanelThree, 330, "Report user", Me._reportUserTextBox, "Report password", Me._reportPasswordTextBox,
                "Report sender", Me._reportSenderTextBox, "Report recipient", Me._reportRecipientTextBox)
        '
        'OptionsForm
        '
        Me.ClientSize = New System.Drawing.Size(680, 400)
        Me.Controls.Add(Me.MainTabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.ResumeLayout(False)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Private _mainPanel As System.Windows.Forms.Panel
    Private _comboItem01 As DevComponents.Editors.ComboItem
    Private _comboItem02 As DevComponents.Editors.ComboItem
    Private _comboItem03 As DevComponents.Editors.ComboItem
    Private _comboItem04 As DevComponents.Editors.ComboItem
    Private _comboItem05 As DevComponents.Editors.ComboItem
    Private _comboItem06 As DevComponents.Editors.ComboItem
    Private _comboItem07 As DevComponents.Editors.ComboItem
    Private _comboItem08 As DevComponents.Editors.ComboItem
    Private _comboItem09 As DevComponents.Editors.ComboItem
    Private _comboItem10 As DevComponents.Editors.ComboItem
    Private _comboItem11 As DevComponents.Editors.ComboItem
    Private _comboItem12 As DevComponents.Editors.ComboItem
    Private _comboItem13 As DevComponents.Editors.ComboItem
    Private _comboItem14 As DevComponents.Editors.ComboItem
    Private _comboItem15 As DevComponents.Editors.ComboItem
    Private _comboItem16 As DevComponents.Editors.ComboItem
    Private _comboItem17 As DevComponents.Editors.ComboItem
    Private _comboItem18 As DevComponents.Editors.ComboItem
    Private _comboItem19 As DevComponents.Editors.ComboItem
    Private _comboItem20 As DevComponents.Editors.ComboItem
    Private _comboItem21 As DevComponents.Editors.ComboItem
    Private _comboItem22 As DevComponents.Editors.ComboItem
    Private _comboItem23 As DevComponents.Editors.ComboItem
    Private _comboItem24 As DevComponents.Editors.ComboItem
    Private _comboItem25 As DevComponents.Editors.ComboItem
    Private _comboItem26 As DevComponents.Editors.ComboItem
    Private _comboItem27 As DevComponents.Editors.ComboItem
    Private _comboItem28 As DevComponents.Editors.ComboItem
    Private _comboItem29 As DevComponents.Editors.ComboItem
    Private _comboItem30 As DevComponents.Editors.ComboItem
    Private _comboItem31 As DevComponents.Editors.ComboItem
    Private _comboItem32 As DevComponents.Editors.ComboItem
    Private _comboItem33 As DevComponents.Editors.ComboItem
    Private _comboItem34 As DevComponents.Editors.ComboItem
    Private _comboItem35 As DevComponents.Editors.ComboItem
    Private _comboItem36 As DevComponents.Editors.ComboItem
    Private _comboItem37 As DevComponents.Editors.ComboItem
    Private _comboItem38 As DevComponents.Editors.ComboItem
    Private _comboItem39 As DevComponents.Editors.ComboItem
    Private _comboItem40 As DevComponents.Editors.ComboItem
    Private _comboItem41 As DevComponents.Editors.ComboItem
    Private FirstComboItem As DevComponents.Editors.ComboItem
    Private SecondComboItem As DevComponents.Editors.ComboItem
    Private ThirdComboItem As DevComponents.Editors.ComboItem
    Private FourthComboItem As DevComponents.Editors.ComboItem
    Private FirstTabItem As DevComponents.DotNetBar.TabItem
    Private FifthComboItem As DevComponents.Editors.ComboItem
    Private SixthComboItem As DevComponents.Editors.ComboItem
    Private SeventhComboItem As DevComponents.Editors.ComboItem
    Private EighthComboItem As DevComponents.Editors.ComboItem
    Private NinthComboItem As DevComponents.Editors.ComboItem
    Private TenthComboItem As DevComponents.Editors.ComboItem
    Private EleventhComboItem As DevComponents.Editors.ComboItem
    Private TwelfthComboItem As DevComponents.Editors.ComboItem
    Private ThirteenthComboItem As DevComponents.Editors.ComboItem
    Private FourteenthComboItem As DevComponents.Editors.ComboItem
    Private FifteenthComboItem As DevComponents.Editors.ComboItem
    Private SixteenthComboItem As DevComponents.Editors.ComboItem
    Private ContentPanel As System.Windows.Forms.Panel
    Private MainTabControl As DevComponents.DotNetBar.TabControl
    Private TabPanel As DevComponents.DotNetBar.TabControlPanel
    Private SecondTabItem As DevComponents.DotNetBar.TabItem
    Private _tabPanelTwo As DevComponents.DotNetBar.TabControlPanel
    Private _tabItemTwo As DevComponents.DotNetBar.TabItem
    Private _tabPanelThree As DevComponents.DotNetBar.TabControlPanel
    Private _tabItemThree As DevComponents.DotNetBar.TabItem
    Private _buttonOne As DevComponents.DotNetBar.ButtonX
    Private _groupPanelOne As DevComponents.DotNetBar.Controls.GroupPanel
    Private _groupPanelTwo As DevComponents.DotNetBar.Controls.GroupPanel
    Private _groupPanelThree As DevComponents.DotNetBar.Controls.GroupPanel
    Private _groupPanelFour As DevComponents.DotNetBar.Controls.GroupPanel
    Private _groupPanelFive As DevComponents.DotNetBar.Controls.GroupPanel
    Private _groupPanelSix As DevComponents.DotNetBar.Controls.GroupPanel
    Private _buttonTwo As DevComponents.DotNetBar.ButtonX
    Private _buttonThree As DevComponents.DotNetBar.ButtonX
    Private _labelOne As DevComponents.DotNetBar.LabelX
    Private _comboBoxOne As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelTwo As DevComponents.DotNetBar.LabelX
    Private _textBoxOne As DevComponents.DotNetBar.Controls.TextBoxX
    Private _labelThree As DevComponents.DotNetBar.LabelX
    Private _comboBoxTwo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelFour As DevComponents.DotNetBar.LabelX
    Private _comboBoxThree As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _checkBoxOne As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _checkBoxTwo As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _checkBoxThree As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _comboBoxFour As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelFive As DevComponents.DotNetBar.LabelX
    Private _integerInputOne As DevComponents.Editors.IntegerInput
    Private _labelSix As DevComponents.DotNetBar.LabelX
    Private _labelSeven As DevComponents.DotNetBar.LabelX
    Private _comboBoxFive As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelEight As DevComponents.DotNetBar.LabelX
    Private _comboBoxSix As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelNine As DevComponents.DotNetBar.LabelX
    Private _comboBoxSeven As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelTen As DevComponents.DotNetBar.LabelX
    Private _comboBoxEight As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _checkBoxFour As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _comboBoxNine As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelEleven As DevComponents.DotNetBar.LabelX
    Private _comboBoxTen As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelTwelve As DevComponents.DotNetBar.LabelX
    Private _textBoxTwo As DevComponents.DotNetBar.Controls.TextBoxX
    Private _labelThirteen As DevComponents.DotNetBar.LabelX
    Private _textBoxThree As DevComponents.DotNetBar.Controls.TextBoxX
    Private _labelFourteen As DevComponents.DotNetBar.LabelX
    Private _labelFifteen As DevComponents.DotNetBar.LabelX
    Private _textBoxFour As DevComponents.DotNetBar.Controls.TextBoxX
    Private _labelSixteen As DevComponents.DotNetBar.LabelX
    Private _textBoxFive As DevComponents.DotNetBar.Controls.TextBoxX
    Private _checkBoxFive As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _checkBoxSix As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _checkBoxSeven As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _checkBoxEight As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _checkBoxNine As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _checkBoxTen As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _tabControlTwo As DevComponents.DotNetBar.TabControl
    Private _tabPanelFour As DevComponents.DotNetBar.TabControlPanel
    Private _tabPanelFive As DevComponents.DotNetBar.TabControlPanel
    Private _tabItemFour As DevComponents.DotNetBar.TabItem
    Private _comboBoxEleven As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelSeventeen As DevComponents.DotNetBar.LabelX
    Private _integerInputTwo As DevComponents.Editors.IntegerInput
    Private _checkBoxEleven As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _integerInputThree As DevComponents.Editors.IntegerInput
    Private _labelEighteen As DevComponents.DotNetBar.LabelX
    Private _textBoxSix As DevComponents.DotNetBar.Controls.TextBoxX
    Private _labelNineteen As DevComponents.DotNetBar.LabelX
    Private _textBoxSeven As DevComponents.DotNetBar.Controls.TextBoxX
    Private _checkBoxTwelve As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _textBoxEight As DevComponents.DotNetBar.Controls.TextBoxX
    Private _checkBoxThirteen As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _comboBoxTwelve As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelTwenty As DevComponents.DotNetBar.LabelX
    Private _textBoxNine As DevComponents.DotNetBar.Controls.TextBoxX
    Private _labelTwentyOne As DevComponents.DotNetBar.LabelX
    Private _textBoxTen As DevComponents.DotNetBar.Controls.TextBoxX
    Private _labelTwentyTwo As DevComponents.DotNetBar.LabelX
    Private _checkBoxFourteen As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _comboBoxThirteen As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelTwentyThree As DevComponents.DotNetBar.LabelX
    Private _integerInputFour As DevComponents.Editors.IntegerInput
    Private _checkBoxFifteen As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _integerInputFive As DevComponents.Editors.IntegerInput
    Private _comboItem64 As DevComponents.Editors.ComboItem
    Private _comboItem65 As DevComponents.Editors.ComboItem
    Private _comboItem66 As DevComponents.Editors.ComboItem
    Private _comboItem67 As DevComponents.Editors.ComboItem
    Private _labelTwentyNine As DevComponents.DotNetBar.LabelX
    Private _checkBoxTwentyEight As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _checkBoxTwentyNine As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _comboBoxSixteen As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _comboItem68 As DevComponents.Editors.ComboItem
    Private _comboItem69 As DevComponents.Editors.ComboItem
    Private _comboItem70 As DevComponents.Editors.ComboItem
    Private _comboItem71 As DevComponents.Editors.ComboItem
    Private _comboItem72 As DevComponents.Editors.ComboItem
    Private _comboItem73 As DevComponents.Editors.ComboItem
    Private _comboItem74 As DevComponents.Editors.ComboItem
    Private _comboItem75 As DevComponents.Editors.ComboItem
    Private _labelThirty As DevComponents.DotNetBar.LabelX
    Private _checkBoxThirty As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _textBoxSixteen As DevComponents.DotNetBar.Controls.TextBoxX
    Private _labelThirtyOne As DevComponents.DotNetBar.LabelX
    Private _textBoxSeventeen As DevComponents.DotNetBar.Controls.TextBoxX
    Private _labelThirtyTwo As DevComponents.DotNetBar.LabelX
    Private _comboBoxSeventeen As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _labelThirtyThree As DevComponents.DotNetBar.LabelX
    Private _integerInputSix As DevComponents.Editors.IntegerInput
    Private _checkBoxThirtyOne As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _comboItem76 As DevComponents.Editors.ComboItem
    Private _comboItem77 As DevComponents.Editors.ComboItem
    Private _comboItem78 As DevComponents.Editors.ComboItem
    Private _comboItem79 As DevComponents.Editors.ComboItem
    Private _comboItem80 As DevComponents.Editors.ComboItem
    Private _comboItem81 As DevComponents.Editors.ComboItem
    Private _comboItem82 As DevComponents.Editors.ComboItem
    Private _comboItem83 As DevComponents.Editors.ComboItem
    Private _comboItem84 As DevComponents.Editors.ComboItem
    Private _comboItem85 As DevComponents.Editors.ComboItem
    Private _comboItem86 As DevComponents.Editors.ComboItem
    Private _comboItem87 As DevComponents.Editors.ComboItem
    Private _comboItem88 As DevComponents.Editors.ComboItem
    Private _comboItem89 As DevComponents.Editors.ComboItem
    Private _comboItem90 As DevComponents.Editors.ComboItem
    Private _comboItem91 As DevComponents.Editors.ComboItem
    Private _comboItem92 As DevComponents.Editors.ComboItem
    Private _comboItem93 As DevComponents.Editors.ComboItem
    Private _comboItem94 As DevComponents.Editors.ComboItem
    Private _comboItem95 As DevComponents.Editors.ComboItem
    Private _comboItem96 As DevComponents.Editors.ComboItem
    Private _comboItem97 As DevComponents.Editors.ComboItem
    Private _comboItem98 As DevComponents.Editors.ComboItem
    Private _comboItem99 As DevComponents.Editors.ComboItem
    Private _comboItem100 As DevComponents.Editors.ComboItem
    Private _comboItem101 As DevComponents.Editors.ComboItem
    Private _comboItem102 As DevComponents.Editors.ComboItem
    Private _comboItem103 As DevComponents.Editors.ComboItem
    Private _comboItem104 As DevComponents.Editors.ComboItem
    Private _comboItem105 As DevComponents.Editors.ComboItem
    Private _comboItem106 As DevComponents.Editors.ComboItem
    Private _comboItem107 As DevComponents.Editors.ComboItem
    Private _comboItem108 As DevComponents.Editors.ComboItem
    Private _comboItem109 As DevComponents.Editors.ComboItem
    Private _comboItem110 As DevComponents.Editors.ComboItem
    Private _comboItem111 As DevComponents.Editors.ComboItem
    Private _comboItem112 As DevComponents.Editors.ComboItem
    Private _comboItem113 As DevComponents.Editors.ComboItem
    Private _comboItem114 As DevComponents.Editors.ComboItem
    Private _comboItem115 As DevComponents.Editors.ComboItem
    Private _panelEx As DevComponents.DotNetBar.PanelEx
    Private _buttonFive As DevComponents.DotNetBar.ButtonX
    Private _activeProfile As CrumbBar
    Private _smtpClient As MailBee.SmtpMail.Smtp
    Friend _pendingMessage As String
    Private _forwardServerTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _filterTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _filterPatternTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _reportUserTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _reportPasswordTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _reportSenderTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _reportRecipientTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend cbx_SmarterMessaging_ToOCR_Server_IP As DevComponents.DotNetBar.Controls.ComboBoxEx

    ' The controls under the names the code reads them by.
    Friend Function GetAccountNameTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxOne
    End Function
    Friend Function GetEmailAddressTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxTwo
    End Function
    Friend Function GetIncomingServerTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxThree
    End Function
    Friend Function GetIncomingPortInput() As DevComponents.Editors.IntegerInput
        Return _integerInputOne
    End Function
    Friend Function GetIncomingAuthCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxOne
    End Function
    Friend Function GetIncomingUserTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxFour
    End Function
    Friend Function GetIncomingPasswordTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxFive
    End Function
    Friend Function GetIncomingAuthMethodCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _comboBoxOne
    End Function
    Friend Function GetIncomingHeloDomainCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxTwo
    End Function
    Friend Function GetIncomingHeloDomainTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxSix
    End Function
    Friend Function GetIncomingAccountDomainCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxThree
    End Function
    Friend Function GetIncomingAccountDomainTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxSeven
    End Function
    Friend Function GetIncomingLocalAddressCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxFour
    End Function
    Friend Function GetIncomingLocalAddressTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxEight
    End Function
    Friend Function GetIncomingLocalPortInput() As DevComponents.Editors.IntegerInput
        Return _integerInputTwo
    End Function
    Friend Function GetIncomingSslCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxFive
    End Function
    Friend Function GetIncomingStartTlsCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _backupCheck
    End Function
    Friend Function GetIncomingSslProtocolCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _comboBoxTwo
    End Function
    Friend Function GetOutgoingServerTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxNine
    End Function
    Friend Function GetOutgoingPortInput() As DevComponents.Editors.IntegerInput
        Return _integerInputThree
    End Function
    Friend Function GetOutgoingAuthCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxSix
    End Function
    Friend Function GetOutgoingUserTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _pathTextBox
    End Function
    Friend Function GetOutgoingPasswordTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _browseTextBox
    End Function
    Friend Function GetOutgoingAuthMethodCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _categoryComboBox
    End Function
    Friend Function GetOutgoingHeloDomainCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxSeven
    End Function
    Friend Function GetOutgoingHeloDomainTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _pathTextBox2
    End Function
    Friend Function GetOutgoingAccountDomainCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxEight
    End Function
    Friend Function GetOutgoingAccountDomainTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _subtitleTextBox
    End Function
    Friend Function GetOutgoingLocalAddressCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxNine
    End Function
    Friend Function GetOutgoingLocalAddressTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxTen
    End Function
    Friend Function GetOutgoingLocalPortInput() As DevComponents.Editors.IntegerInput
        Return _integerInputFour
    End Function
    Friend Function GetOutgoingSslCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxTen
    End Function
    Friend Function GetOutgoingStartTlsCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxEleven
    End Function
    Friend Function GetOutgoingSslProtocolCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _comboBoxThree
    End Function
    Friend Function GetFirstModeOption() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxTwelve
    End Function
    Friend Function GetSecondModeOption() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxThirteen
    End Function
    Friend Function GetThirdModeOption() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxFourteen
    End Function
    Friend Function GetFourthModeOption() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxFifteen
    End Function
    Friend Function GetModeFormatCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _comboBoxFour
    End Function
    Friend Function GetArchiveCheckBox() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _archiveCheckBox
    End Function
    Friend Function GetHiddenCheckBox() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxSixteen
    End Function
    Friend Function GetReadOnlyCheckBox() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxSeventeen
    End Function
    Friend Function GetSecondModeTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxEleven
    End Function
    Friend Function GetSecondModeDetailTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxSixteen
    End Function
    Friend Function GetThirdModeSelector() As CrumbBar
        Return _activeProfile
    End Function
    Friend Function GetThirdModeControl() As DevComponents.DotNetBar.PanelEx
        Return _panelEx
    End Function
    Friend Function GetFirstDeliveryOption() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxEighteen
    End Function
    Friend Function GetSecondDeliveryOption() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxNineteen
    End Function
    Friend Function GetRelayServerTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _textBoxSeventeen
    End Function
    Friend Function GetRelayAuthCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxTwentyOne
    End Function
    Friend Function GetRelaySslCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxTwentyTwo
    End Function
    Friend Function GetForwardCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxTwentyFour
    End Function
    Friend Function GetForwardServerTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _forwardServerTextBox
    End Function
    Friend Function GetForwardPortInput() As DevComponents.Editors.IntegerInput
        Return _integerInputFive
    End Function
    Friend Function GetFilterCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxTwentyFive
    End Function
    Friend Function GetFilterTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _filterTextBox
    End Function
    Friend Function GetFilterLimitInput() As DevComponents.Editors.IntegerInput
        Return _integerInputSix
    End Function
    Friend Function GetFilterPatternTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _filterPatternTextBox
    End Function
    Friend Function GetFilterActionCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _comboBoxFive
    End Function
    Friend Function GetFilterTargetCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _comboBoxSix
    End Function
    Friend Function GetSecurityProtocolCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _comboBoxSeven
    End Function
    Friend Function GetSignMessagesCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxTwentySix
    End Function
    Friend Function GetSystemCheckBox() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxTwentyEight
    End Function
    Friend Function GetCertificateCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxTwentyNine
    End Function
    Friend Function GetPreviewCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxThirty
    End Function
    Friend Function GetAutoSaveCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _autoSaveCheck
    End Function
    Friend Function GetShowTooltipsCheck() As DevComponents.DotNetBar.Controls.CheckBoxX
        Return _checkBoxThirtyOne
    End Function
    Friend Function GetSecurityModeCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _comboBoxEight
    End Function
    Friend Function GetSecurityLevelCombo() As DevComponents.DotNetBar.Controls.ComboBoxEx
        Return _comboBoxNine
    End Function
    Friend Function GetReportUserTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _reportUserTextBox
    End Function
    Friend Function GetReportPasswordTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _reportPasswordTextBox
    End Function
    Friend Function GetReportSenderTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _reportSenderTextBox
    End Function
    Friend Function GetReportRecipientTextBox() As DevComponents.DotNetBar.Controls.TextBoxX
        Return _reportRecipientTextBox
    End Function
    Friend Function GetMainTabControl() As DevComponents.DotNetBar.TabControl
        Return MainTabControl
    End Function
    Friend Function GetServerTabControl() As DevComponents.DotNetBar.TabControl
        Return _tabControlTwo
    End Function
End Class

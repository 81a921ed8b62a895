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
End Class

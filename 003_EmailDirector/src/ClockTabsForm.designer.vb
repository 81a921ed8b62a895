Partial Class ClockTabsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents _radialMenu2 As DevComponents.DotNetBar.RadialMenuItem
    Private WithEvents _panelSeven As DevComponents.DotNetBar.PanelEx
    Private WithEvents _progressSteps As DevComponents.DotNetBar.ProgressSteps
    Private WithEvents _stepItemOne As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepItemTwo As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepItemThree As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepFour As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepFive As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepItemSix As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepItemSeven As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepEight As DevComponents.DotNetBar.StepItem
    Private WithEvents _printDocument As System.Drawing.Printing.PrintDocument

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._mainTabControl = New DevComponents.DotNetBar.TabControl()
        Me._tabPanelSix = New DevComponents.DotNetBar.TabControlPanel()
        Me._inputBox = New System.Windows.Forms.TextBox()
        Me._tabItemSix = New DevComponents.DotNetBar.TabItem()
        Me._tabPanelOne = New DevComponents.DotNetBar.TabControlPanel()
        Me._labelOne = New DevComponents.DotNetBar.LabelX()
        Me._panelTwo = New DevComponents.DotNetBar.PanelEx()
        Me._labelTwo = New DevComponents.DotNetBar.LabelX()
        Me._panelThree = New DevComponents.DotNetBar.PanelEx()
        Me._labelThree = New DevComponents.DotNetBar.LabelX()
        Me._panelFour = New DevComponents.DotNetBar.PanelEx()
        Me._labelFour = New DevComponents.DotNetBar.LabelX()
        Me._tabItemOne = New DevComponents.DotNetBar.TabItem()
        Me._tabPanelEight = New DevComponents.DotNetBar.TabControlPanel()
        Me._labelFive = New DevComponents.DotNetBar.LabelX()
        Me._labelSix = New DevComponents.DotNetBar.LabelX()
        Me._textBoxTwo = New System.Windows.Forms.TextBox()
        Me._tabItemEight = New DevComponents.DotNetBar.TabItem()
        Me._panelSeven = New DevComponents.DotNetBar.PanelEx()
        Me._progressSteps = New DevComponents.DotNetBar.ProgressSteps()
        Me._radialMenu = New DevComponents.DotNetBar.RadialMenu()
        Me._radialMenuItemOne = New DevComponents.DotNetBar.RadialMenuItem()
        Me._radialMenuItemTwo = New DevComponents.DotNetBar.RadialMenuItem()
        Me._radialMenuItemThree = New DevComponents.DotNetBar.RadialMenuItem()
        Me._mainTabControl.SuspendLayout()
        Me._tabPanelSix.SuspendLayout()
        Me._tabPanelOne.SuspendLayout()
        Me._tabPanelEight.SuspendLayout()
        Me._panelSeven.SuspendLayout()
        Me.SuspendLayout()
        '
        '_mainTabControl
        '
        Me._mainTabControl.Controls.Add(Me._tabPanelSix)
        Me._mainTabControl.Controls.Add(Me._tabPanelOne)
        Me._mainTabControl.Controls.Add(Me._tabPanelEight)
        Me._mainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me._mainTabControl.Location = New System.Drawing.Point(0, 0)
        Me._mainTabControl.Name = "_mainTabControl"
        Me._mainTabControl.SelectedTabIndex = 0
        Me._mainTabControl.Size = New System.Drawing.Size(560, 330)
        Me._mainTabControl.TabIndex = 0
        Me._mainTabControl.Tabs.Add(Me._tabItemSix)
        Me._mainTabControl.Tabs.Add(Me._tabItemOne)
        Me._mainTabControl.Tabs.Add(Me._tabItemEight)
        '
        '_tabPanelSix
        '
        Me._tabPanelSix.Controls.Add(Me._inputBox)
        Me._tabPanelSix.Name = "_tabPanelSix"
        Me._tabPanelSix.Padding = New System.Windows.Forms.Padding(1)
        Me._tabPanelSix.TabItem = Me._tabItemSix
        '
        '_inputBox
        '
        Me._inputBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me._inputBox.Multiline = True
        Me._inputBox.Name = "_inputBox"
        Me._inputBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me._inputBox.TabIndex = 0
        '
        '_tabItemSix
        '
        Me._tabItemSix.AttachedControl = Me._tabPanelSix
        Me._tabItemSix.Name = "_tabItemSix"
        Me._tabItemSix.Text = "Report"
        '
        '_tabPanelOne
        '
        Me._tabPanelOne.Controls.Add(Me._labelOne)
        Me._tabPanelOne.Controls.Add(Me._panelTwo)
        Me._tabPanelOne.Controls.Add(Me._labelTwo)
        Me._tabPanelOne.Controls.Add(Me._panelThree)
        Me._tabPanelOne.Controls.Add(Me._labelThree)
        Me._tabPanelOne.Controls.Add(Me._panelFour)
        Me._tabPanelOne.Controls.Add(Me._labelFour)
        Me._tabPanelOne.Name = "_tabPanelOne"
        Me._tabPanelOne.TabItem = Me._tabItemOne
        '
        '_labelOne
        '
        Me._labelOne.Location = New System.Drawing.Point(40, 16)
        Me._labelOne.Name = "_labelOne"
        Me._labelOne.Size = New System.Drawing.Size(480, 23)
        '
        '_panelTwo
        '
        Me._panelTwo.Location = New System.Drawing.Point(16, 20)
        Me._panelTwo.Name = "_panelTwo"
        Me._panelTwo.Size = New System.Drawing.Size(16, 16)
        Me._panelTwo.Visible = False
        '
        '_labelTwo
        '
        Me._labelTwo.Location = New System.Drawing.Point(40, 48)
        Me._labelTwo.Name = "_labelTwo"
        Me._labelTwo.Size = New System.Drawing.Size(480, 23)
        '
        '_panelThree
        '
        Me._panelThree.Location = New System.Drawing.Point(16, 52)
        Me._panelThree.Name = "_panelThree"
        Me._panelThree.Size = New System.Drawing.Size(16, 16)
        Me._panelThree.Visible = False
        '
        '_labelThree
        '
        Me._labelThree.Location = New System.Drawing.Point(40, 80)
        Me._labelThree.Name = "_labelThree"
        Me._labelThree.Size = New System.Drawing.Size(480, 23)
        '
        '_panelFour
        '
        Me._panelFour.Location = New System.Drawing.Point(16, 84)
        Me._panelFour.Name = "_panelFour"
        Me._panelFour.Size = New System.Drawing.Size(16, 16)
        Me._panelFour.Visible = False
        '
        '_labelFour
        '
        Me._labelFour.Location = New System.Drawing.Point(40, 112)
        Me._labelFour.Name = "_labelFour"
        Me._labelFour.Size = New System.Drawing.Size(480, 23)
        '
        '_tabItemOne
        '
        Me._tabItemOne.AttachedControl = Me._tabPanelOne
        Me._tabItemOne.Name = "_tabItemOne"
        Me._tabItemOne.Text = "General"
        '
        '_tabPanelEight
        '
        Me._tabPanelEight.Controls.Add(Me._labelFive)
        Me._tabPanelEight.Controls.Add(Me._labelSix)
        Me._tabPanelEight.Controls.Add(Me._textBoxTwo)
        Me._tabPanelEight.Name = "_tabPanelEight"
        Me._tabPanelEight.TabItem = Me._tabItemEight
        '
        '_labelFive
        '
        Me._labelFive.Location = New System.Drawing.Point(16, 16)
        Me._labelFive.Name = "_labelFive"
        Me._labelFive.Size = New System.Drawing.Size(504, 23)
        '
        '_labelSix
        '
        Me._labelSix.Location = New System.Drawing.Point(16, 48)
        Me._labelSix.Name = "_labelSix"
        Me._labelSix.Size = New System.Drawing.Size(504, 23)
        '
        '_textBoxTwo
        '
        Me._textBoxTwo.Location = New System.Drawing.Point(16, 80)
        Me._textBoxTwo.Multiline = True
        Me._textBoxTwo.Name = "_textBoxTwo"
        Me._textBoxTwo.ReadOnly = True
        Me._textBoxTwo.Size = New System.Drawing.Size(504, 180)
        Me._textBoxTwo.TabIndex = 0
        '
        '_tabItemEight
        '
        Me._tabItemEight.AttachedControl = Me._tabPanelEight
        Me._tabItemEight.Name = "_tabItemEight"
        Me._tabItemEight.Text = "Info"
        '
        '_panelSeven
        '
        Me._panelSeven.Controls.Add(Me._progressSteps)
        Me._panelSeven.Controls.Add(Me._radialMenu)
        Me._panelSeven.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._panelSeven.Location = New System.Drawing.Point(0, 330)
        Me._panelSeven.Name = "_panelSeven"
        Me._panelSeven.Size = New System.Drawing.Size(560, 34)
        Me._panelSeven.TabIndex = 1
        '
        '_progressSteps
        '
        Me._progressSteps.Location = New System.Drawing.Point(8, 5)
        Me._progressSteps.Name = "_progressSteps"
        Me._progressSteps.Size = New System.Drawing.Size(480, 24)
        '
        '_radialMenu
        '
        Me._radialMenu.BackColor = System.Drawing.Color.Transparent
        Me._radialMenu.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me._radialMenuItemOne, Me._radialMenuItemTwo, Me._radialMenuItemThree})
        Me._radialMenu.Location = New System.Drawing.Point(524, 3)
        Me._radialMenu.MenuType = DevComponents.DotNetBar.eRadialMenuType.Circular
        Me._radialMenu.Name = "_radialMenu"
        Me._radialMenu.Size = New System.Drawing.Size(28, 28)
        '
        '_radialMenuItemOne
        '
        Me._radialMenuItemOne.Name = "_radialMenuItemOne"
        Me._radialMenuItemOne.Text = "Copy"
        '
        '_radialMenuItemTwo
        '
        Me._radialMenuItemTwo.Name = "_radialMenuItemTwo"
        Me._radialMenuItemTwo.Text = "Save"
        '
        '_radialMenuItemThree
        '
        Me._radialMenuItemThree.Name = "_radialMenuItemThree"
        Me._radialMenuItemThree.Text = "Print"
        '
        'ClockTabsForm
        '
        Me.ClientSize = New System.Drawing.Size(560, 364)
        Me.Controls.Add(Me._mainTabControl)
        Me.Controls.Add(Me._panelSeven)
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ClockTabsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report"
        Me._mainTabControl.ResumeLayout(False)
        Me._tabPanelSix.ResumeLayout(False)
        Me._tabPanelSix.PerformLayout()
        Me._tabPanelOne.ResumeLayout(False)
        Me._tabPanelEight.ResumeLayout(False)
        Me._tabPanelEight.PerformLayout()
        Me._panelSeven.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

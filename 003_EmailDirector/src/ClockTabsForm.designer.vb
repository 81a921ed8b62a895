Partial Class ClockTabsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents _radialMenu2 As DevComponents.DotNetBar.RadialMenuItem
    Private WithEvents _stepPanel As DevComponents.DotNetBar.PanelEx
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
        Me._markerOne = New DevComponents.DotNetBar.PanelEx()
        Me._labelTwo = New DevComponents.DotNetBar.LabelX()
        Me._markerTwo = New DevComponents.DotNetBar.PanelEx()
        Me._labelThree = New DevComponents.DotNetBar.LabelX()
        Me._markerThree = New DevComponents.DotNetBar.PanelEx()
        Me._labelFour = New DevComponents.DotNetBar.LabelX()
        Me._tabItemOne = New DevComponents.DotNetBar.TabItem()
        Me._tabPanelEight = New DevComponents.DotNetBar.TabControlPanel()
        Me._infoLabelOne = New DevComponents.DotNetBar.LabelX()
        Me._infoLabelTwo = New DevComponents.DotNetBar.LabelX()
        Me._infoTextBox = New System.Windows.Forms.TextBox()
        Me._tabItemEight = New DevComponents.DotNetBar.TabItem()
        Me._stepPanel = New DevComponents.DotNetBar.PanelEx()
        Me._progressSteps = New DevComponents.DotNetBar.ProgressSteps()
        Me._radialMenu = New DevComponents.DotNetBar.RadialMenu()
        Me._copyItem = New DevComponents.DotNetBar.RadialMenuItem()
        Me._saveItem = New DevComponents.DotNetBar.RadialMenuItem()
        Me._printItem = New DevComponents.DotNetBar.RadialMenuItem()
        Me._mainTabControl.SuspendLayout()
        Me._tabPanelSix.SuspendLayout()
        Me._tabPanelOne.SuspendLayout()
        Me._tabPanelEight.SuspendLayout()
        Me._stepPanel.SuspendLayout()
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
        Me._tabPanelOne.Controls.Add(Me._markerOne)
        Me._tabPanelOne.Controls.Add(Me._labelTwo)
        Me._tabPanelOne.Controls.Add(Me._markerTwo)
        Me._tabPanelOne.Controls.Add(Me._labelThree)
        Me._tabPanelOne.Controls.Add(Me._markerThree)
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
        '_markerOne
        '
        Me._markerOne.Location = New System.Drawing.Point(16, 20)
        Me._markerOne.Name = "_markerOne"
        Me._markerOne.Size = New System.Drawing.Size(16, 16)
        Me._markerOne.Visible = False
        '
        '_labelTwo
        '
        Me._labelTwo.Location = New System.Drawing.Point(40, 48)
        Me._labelTwo.Name = "_labelTwo"
        Me._labelTwo.Size = New System.Drawing.Size(480, 23)
        '
        '_markerTwo
        '
        Me._markerTwo.Location = New System.Drawing.Point(16, 52)
        Me._markerTwo.Name = "_markerTwo"
        Me._markerTwo.Size = New System.Drawing.Size(16, 16)
        Me._markerTwo.Visible = False
        '
        '_labelThree
        '
        Me._labelThree.Location = New System.Drawing.Point(40, 80)
        Me._labelThree.Name = "_labelThree"
        Me._labelThree.Size = New System.Drawing.Size(480, 23)
        '
        '_markerThree
        '
        Me._markerThree.Location = New System.Drawing.Point(16, 84)
        Me._markerThree.Name = "_markerThree"
        Me._markerThree.Size = New System.Drawing.Size(16, 16)
        Me._markerThree.Visible = False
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
        Me._tabPanelEight.Controls.Add(Me._infoLabelOne)
        Me._tabPanelEight.Controls.Add(Me._infoLabelTwo)
        Me._tabPanelEight.Controls.Add(Me._infoTextBox)
        Me._tabPanelEight.Name = "_tabPanelEight"
        Me._tabPanelEight.TabItem = Me._tabItemEight
        '
        '_infoLabelOne
        '
        Me._infoLabelOne.Location = New System.Drawing.Point(16, 16)
        Me._infoLabelOne.Name = "_infoLabelOne"
        Me._infoLabelOne.Size = New System.Drawing.Size(504, 23)
        '
        '_infoLabelTwo
        '
        Me._infoLabelTwo.Location = New System.Drawing.Point(16, 48)
        Me._infoLabelTwo.Name = "_infoLabelTwo"
        Me._infoLabelTwo.Size = New System.Drawing.Size(504, 23)
        '
        '_infoTextBox
        '
        Me._infoTextBox.Location = New System.Drawing.Point(16, 80)
        Me._infoTextBox.Multiline = True
        Me._infoTextBox.Name = "_infoTextBox"
        Me._infoTextBox.ReadOnly = True
        Me._infoTextBox.Size = New System.Drawing.Size(504, 180)
        Me._infoTextBox.TabIndex = 0
        '
        '_tabItemEight
        '
        Me._tabItemEight.AttachedControl = Me._tabPanelEight
        Me._tabItemEight.Name = "_tabItemEight"
        Me._tabItemEight.Text = "Info"
        '
        '_stepPanel
        '
        Me._stepPanel.Controls.Add(Me._progressSteps)
        Me._stepPanel.Controls.Add(Me._radialMenu)
        Me._stepPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._stepPanel.Location = New System.Drawing.Point(0, 330)
        Me._stepPanel.Name = "_stepPanel"
        Me._stepPanel.Size = New System.Drawing.Size(560, 34)
        Me._stepPanel.TabIndex = 1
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
        Me._radialMenu.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me._copyItem, Me._saveItem, Me._printItem})
        Me._radialMenu.Location = New System.Drawing.Point(524, 3)
        Me._radialMenu.MenuType = DevComponents.DotNetBar.eRadialMenuType.Circular
        Me._radialMenu.Name = "_radialMenu"
        Me._radialMenu.Size = New System.Drawing.Size(28, 28)
        '
        '_copyItem
        '
        Me._copyItem.Name = "_copyItem"
        Me._copyItem.Text = "Copy"
        '
        '_saveItem
        '
        Me._saveItem.Name = "_saveItem"
        Me._saveItem.Text = "Save"
        '
        '_printItem
        '
        Me._printItem.Name = "_printItem"
        Me._printItem.Text = "Print"
        '
        'ClockTabsForm
        '
        Me.ClientSize = New System.Drawing.Size(560, 364)
        Me.Controls.Add(Me._mainTabControl)
        Me.Controls.Add(Me._stepPanel)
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
        Me._stepPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportForm
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportForm))
        Me.mnuBtnImportReport = New DevComponents.DotNetBar.ButtonX()
        Me.ProgressPanel = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.FieldMappingPanel = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.ComboBoxEx23 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx24 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx25 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx26 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx27 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx28 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx29 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx30 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx31 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx32 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx33 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx34 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx35 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx41 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX41 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx42 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX42 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx43 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX43 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx44 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX44 = New DevComponents.DotNetBar.LabelX()
        Me.ComboBoxEx45 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX45 = New DevComponents.DotNetBar.LabelX()
        Me.CheckBoxX4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX6 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmionoFieldComparisonQualifier = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem24 = New DevComponents.Editors.ComboItem()
        Me.ComboItem25 = New DevComponents.Editors.ComboItem()
        Me.ComboItem26 = New DevComponents.Editors.ComboItem()
        Me.ComboItem27 = New DevComponents.Editors.ComboItem()
        Me.ComboItem28 = New DevComponents.Editors.ComboItem()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.outputPanel = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cmioInterfaceSelect = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.DescriptionPanel = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.btnStatus = New DevComponents.DotNetBar.ButtonX()
        Me.txtStatus = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnCancelForm = New DevComponents.DotNetBar.ButtonX()
        Me.btnRunScan = New DevComponents.DotNetBar.ButtonX()
        Me.ProgressPanel.SuspendLayout()
        Me.FieldMappingPanel.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.outputPanel.SuspendLayout()
        Me.DescriptionPanel.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuBtnImportReport
        '
        Me.mnuBtnImportReport.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.mnuBtnImportReport.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.mnuBtnImportReport.Enabled = False
        Me.mnuBtnImportReport.FocusCuesEnabled = False
        Me.mnuBtnImportReport.Location = New System.Drawing.Point(190, 642)
        Me.mnuBtnImportReport.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mnuBtnImportReport.Name = "mnuBtnImportReport"
        Me.mnuBtnImportReport.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.mnuBtnImportReport.Size = New System.Drawing.Size(135, 38)
        Me.mnuBtnImportReport.TabIndex = 1
        Me.mnuBtnImportReport.Text = "OK"
        '
        'ProgressPanel
        '
        Me.ProgressPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ProgressPanel.Controls.Add(Me.ProgressBarX1)
        Me.ProgressPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.ProgressPanel.DrawTitleBox = False
        Me.ProgressPanel.Location = New System.Drawing.Point(10, 554)
        Me.ProgressPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ProgressPanel.Name = "ProgressPanel"
        Me.ProgressPanel.Size = New System.Drawing.Size(495, 78)
        '
        '
        '
        Me.ProgressPanel.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ProgressPanel.Style.BackColorGradientAngle = 90
        Me.ProgressPanel.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ProgressPanel.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ProgressPanel.Style.BorderBottomWidth = 1
        Me.ProgressPanel.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ProgressPanel.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ProgressPanel.Style.BorderLeftWidth = 1
        Me.ProgressPanel.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ProgressPanel.Style.BorderRightWidth = 1
        Me.ProgressPanel.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ProgressPanel.Style.BorderTopWidth = 1
        Me.ProgressPanel.Style.CornerDiameter = 4
        Me.ProgressPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressPanel.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ProgressPanel.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ProgressPanel.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.ProgressPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.ProgressPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressPanel.TabIndex = 53
        Me.ProgressPanel.Text = ""
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.ProgressBarX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarX1.FocusCuesEnabled = False
        Me.ProgressBarX1.Location = New System.Drawing.Point(13, 11)
        Me.ProgressBarX1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(466, 32)
        Me.ProgressBarX1.TabIndex = 54
        Me.ProgressBarX1.TabStop = False
        Me.ProgressBarX1.TextVisible = True
        '
        'FieldMappingPanel
        '
        Me.FieldMappingPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.FieldMappingPanel.Controls.Add(Me.PanelEx6)
        Me.FieldMappingPanel.Controls.Add(Me.CheckBoxX4)
        Me.FieldMappingPanel.Controls.Add(Me.CheckBoxX5)
        Me.FieldMappingPanel.Controls.Add(Me.CheckBoxX6)
        Me.FieldMappingPanel.Controls.Add(Me.cmionoFieldComparisonQualifier)
        Me.FieldMappingPanel.Controls.Add(Me.LabelX36)
        Me.FieldMappingPanel.Controls.Add(Me.btnCancel)
        Me.FieldMappingPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.FieldMappingPanel.DrawTitleBox = False
        Me.FieldMappingPanel.Location = New System.Drawing.Point(10, 186)
        Me.FieldMappingPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FieldMappingPanel.Name = "FieldMappingPanel"
        Me.FieldMappingPanel.Size = New System.Drawing.Size(495, 358)
        '
        '
        '
        Me.FieldMappingPanel.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.FieldMappingPanel.Style.BackColorGradientAngle = 90
        Me.FieldMappingPanel.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.FieldMappingPanel.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.FieldMappingPanel.Style.BorderBottomWidth = 1
        Me.FieldMappingPanel.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.FieldMappingPanel.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.FieldMappingPanel.Style.BorderLeftWidth = 1
        Me.FieldMappingPanel.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.FieldMappingPanel.Style.BorderRightWidth = 1
        Me.FieldMappingPanel.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.FieldMappingPanel.Style.BorderTopWidth = 1
        Me.FieldMappingPanel.Style.CornerDiameter = 4
        Me.FieldMappingPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FieldMappingPanel.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.FieldMappingPanel.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.FieldMappingPanel.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.FieldMappingPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.FieldMappingPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FieldMappingPanel.TabIndex = 9
        Me.FieldMappingPanel.Text = ""
        '
        'PanelEx6
        '
        Me.PanelEx6.AutoScroll = True
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx23)
        Me.PanelEx6.Controls.Add(Me.LabelX23)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx24)
        Me.PanelEx6.Controls.Add(Me.LabelX24)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx25)
        Me.PanelEx6.Controls.Add(Me.LabelX25)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx26)
        Me.PanelEx6.Controls.Add(Me.LabelX26)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx27)
        Me.PanelEx6.Controls.Add(Me.LabelX27)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx28)
        Me.PanelEx6.Controls.Add(Me.LabelX28)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx29)
        Me.PanelEx6.Controls.Add(Me.LabelX29)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx30)
        Me.PanelEx6.Controls.Add(Me.LabelX30)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx31)
        Me.PanelEx6.Controls.Add(Me.LabelX31)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx32)
        Me.PanelEx6.Controls.Add(Me.LabelX32)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx33)
        Me.PanelEx6.Controls.Add(Me.LabelX33)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx34)
        Me.PanelEx6.Controls.Add(Me.LabelX34)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx35)
        Me.PanelEx6.Controls.Add(Me.LabelX35)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx41)
        Me.PanelEx6.Controls.Add(Me.LabelX41)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx42)
        Me.PanelEx6.Controls.Add(Me.LabelX42)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx43)
        Me.PanelEx6.Controls.Add(Me.LabelX43)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx44)
        Me.PanelEx6.Controls.Add(Me.LabelX44)
        Me.PanelEx6.Controls.Add(Me.ComboBoxEx45)
        Me.PanelEx6.Controls.Add(Me.LabelX45)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Location = New System.Drawing.Point(13, 126)
        Me.PanelEx6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(466, 117)
        '
        '
        '
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 13
        '
        'ComboBoxEx23
        '
        Me.ComboBoxEx23.DisplayMember = "Text"
        Me.ComboBoxEx23.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx23.FocusCuesEnabled = False
        Me.ComboBoxEx23.Location = New System.Drawing.Point(138, 634)
        Me.ComboBoxEx23.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx23.Name = "ComboBoxEx23"
        Me.ComboBoxEx23.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx23.TabIndex = 49
        '
        'LabelX23
        '
        Me.LabelX23.AutoSize = True
        '
        '
        '
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Location = New System.Drawing.Point(10, 638)
        Me.LabelX23.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(112, 21)
        Me.LabelX23.TabIndex = 48
        Me.LabelX23.Text = "Order of Delivery:"
        '
        'ComboBoxEx24
        '
        Me.ComboBoxEx24.DisplayMember = "Text"
        Me.ComboBoxEx24.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx24.FocusCuesEnabled = False
        Me.ComboBoxEx24.Location = New System.Drawing.Point(138, 597)
        Me.ComboBoxEx24.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx24.Name = "ComboBoxEx24"
        Me.ComboBoxEx24.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx24.TabIndex = 47
        '
        'LabelX24
        '
        Me.LabelX24.AutoSize = True
        '
        '
        '
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Location = New System.Drawing.Point(10, 602)
        Me.LabelX24.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(87, 21)
        Me.LabelX24.TabIndex = 46
        Me.LabelX24.Text = "Cycle Interval:"
        '
        'ComboBoxEx25
        '
        Me.ComboBoxEx25.DisplayMember = "Text"
        Me.ComboBoxEx25.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx25.FocusCuesEnabled = False
        Me.ComboBoxEx25.Location = New System.Drawing.Point(138, 560)
        Me.ComboBoxEx25.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx25.Name = "ComboBoxEx25"
        Me.ComboBoxEx25.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx25.TabIndex = 45
        '
        'LabelX25
        '
        Me.LabelX25.AutoSize = True
        '
        '
        '
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Location = New System.Drawing.Point(10, 565)
        Me.LabelX25.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(81, 21)
        Me.LabelX25.TabIndex = 44
        Me.LabelX25.Text = "Cycle Period:"
        '
        'ComboBoxEx26
        '
        Me.ComboBoxEx26.DisplayMember = "Text"
        Me.ComboBoxEx26.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx26.FocusCuesEnabled = False
        Me.ComboBoxEx26.Location = New System.Drawing.Point(138, 523)
        Me.ComboBoxEx26.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx26.Name = "ComboBoxEx26"
        Me.ComboBoxEx26.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx26.TabIndex = 43
        '
        'LabelX26
        '
        Me.LabelX26.AutoSize = True
        '
        '
        '
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(10, 528)
        Me.LabelX26.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(67, 21)
        Me.LabelX26.TabIndex = 42
        Me.LabelX26.Text = "Send Day:"
        '
        'ComboBoxEx27
        '
        Me.ComboBoxEx27.DisplayMember = "Text"
        Me.ComboBoxEx27.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx27.FocusCuesEnabled = False
        Me.ComboBoxEx27.Location = New System.Drawing.Point(138, 486)
        Me.ComboBoxEx27.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx27.Name = "ComboBoxEx27"
        Me.ComboBoxEx27.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx27.TabIndex = 41
        '
        'LabelX27
        '
        Me.LabelX27.AutoSize = True
        '
        '
        '
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.Location = New System.Drawing.Point(10, 491)
        Me.LabelX27.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(63, 21)
        Me.LabelX27.TabIndex = 40
        Me.LabelX27.Text = "At Time:"
        '
        'ComboBoxEx28
        '
        Me.ComboBoxEx28.DisplayMember = "Text"
        Me.ComboBoxEx28.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx28.FocusCuesEnabled = False
        Me.ComboBoxEx28.Location = New System.Drawing.Point(138, 449)
        Me.ComboBoxEx28.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx28.Name = "ComboBoxEx28"
        Me.ComboBoxEx28.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx28.TabIndex = 39
        '
        'LabelX28
        '
        Me.LabelX28.AutoSize = True
        '
        '
        '
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Location = New System.Drawing.Point(10, 454)
        Me.LabelX28.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(71, 21)
        Me.LabelX28.TabIndex = 38
        Me.LabelX28.Text = "Hour Gates"
        '
        'ComboBoxEx29
        '
        Me.ComboBoxEx29.DisplayMember = "Text"
        Me.ComboBoxEx29.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx29.FocusCuesEnabled = False
        Me.ComboBoxEx29.Location = New System.Drawing.Point(138, 412)
        Me.ComboBoxEx29.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx29.Name = "ComboBoxEx29"
        Me.ComboBoxEx29.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx29.TabIndex = 37
        '
        'LabelX29
        '
        Me.LabelX29.AutoSize = True
        '
        '
        '
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Location = New System.Drawing.Point(10, 417)
        Me.LabelX29.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(29, 21)
        Me.LabelX29.TabIndex = 36
        Me.LabelX29.Text = "Day:"
        '
        'ComboBoxEx30
        '
        Me.ComboBoxEx30.DisplayMember = "Text"
        Me.ComboBoxEx30.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx30.FocusCuesEnabled = False
        Me.ComboBoxEx30.Location = New System.Drawing.Point(138, 375)
        Me.ComboBoxEx30.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx30.Name = "ComboBoxEx30"
        Me.ComboBoxEx30.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx30.TabIndex = 35
        '
        'LabelX30
        '
        Me.LabelX30.AutoSize = True
        '
        '
        '
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.Location = New System.Drawing.Point(10, 380)
        Me.LabelX30.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(49, 21)
        Me.LabelX30.TabIndex = 34
        Me.LabelX30.Text = "Month:"
        '
        'ComboBoxEx31
        '
        Me.ComboBoxEx31.DisplayMember = "Text"
        Me.ComboBoxEx31.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx31.FocusCuesEnabled = False
        Me.ComboBoxEx31.Location = New System.Drawing.Point(138, 338)
        Me.ComboBoxEx31.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx31.Name = "ComboBoxEx31"
        Me.ComboBoxEx31.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx31.TabIndex = 33
        '
        'LabelX31
        '
        Me.LabelX31.AutoSize = True
        '
        '
        '
        Me.LabelX31.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX31.Location = New System.Drawing.Point(10, 343)
        Me.LabelX31.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(70, 21)
        Me.LabelX31.TabIndex = 32
        Me.LabelX31.Text = "Select Year"
        '
        'ComboBoxEx32
        '
        Me.ComboBoxEx32.DisplayMember = "Text"
        Me.ComboBoxEx32.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx32.FocusCuesEnabled = False
        Me.ComboBoxEx32.Location = New System.Drawing.Point(138, 302)
        Me.ComboBoxEx32.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx32.Name = "ComboBoxEx32"
        Me.ComboBoxEx32.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx32.TabIndex = 31
        '
        'LabelX32
        '
        Me.LabelX32.AutoSize = True
        '
        '
        '
        Me.LabelX32.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX32.Location = New System.Drawing.Point(10, 306)
        Me.LabelX32.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(74, 21)
        Me.LabelX32.TabIndex = 30
        Me.LabelX32.Text = "Select Hour"
        '
        'ComboBoxEx33
        '
        Me.ComboBoxEx33.DisplayMember = "Text"
        Me.ComboBoxEx33.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx33.FocusCuesEnabled = False
        Me.ComboBoxEx33.Location = New System.Drawing.Point(138, 265)
        Me.ComboBoxEx33.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx33.Name = "ComboBoxEx33"
        Me.ComboBoxEx33.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx33.TabIndex = 29
        '
        'LabelX33
        '
        Me.LabelX33.AutoSize = True
        '
        '
        '
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.Location = New System.Drawing.Point(10, 269)
        Me.LabelX33.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(74, 21)
        Me.LabelX33.TabIndex = 28
        Me.LabelX33.Text = "Select Day"
        '
        'ComboBoxEx34
        '
        Me.ComboBoxEx34.DisplayMember = "Text"
        Me.ComboBoxEx34.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx34.FocusCuesEnabled = False
        Me.ComboBoxEx34.Location = New System.Drawing.Point(138, 228)
        Me.ComboBoxEx34.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx34.Name = "ComboBoxEx34"
        Me.ComboBoxEx34.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx34.TabIndex = 27
        '
        'LabelX34
        '
        Me.LabelX34.AutoSize = True
        '
        '
        '
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.Location = New System.Drawing.Point(10, 232)
        Me.LabelX34.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(30, 21)
        Me.LabelX34.TabIndex = 26
        Me.LabelX34.Text = "End:"
        '
        'ComboBoxEx35
        '
        Me.ComboBoxEx35.DisplayMember = "Text"
        Me.ComboBoxEx35.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx35.FocusCuesEnabled = False
        Me.ComboBoxEx35.Location = New System.Drawing.Point(138, 191)
        Me.ComboBoxEx35.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx35.Name = "ComboBoxEx35"
        Me.ComboBoxEx35.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx35.TabIndex = 25
        '
        'LabelX35
        '
        Me.LabelX35.AutoSize = True
        '
        '
        '
        Me.LabelX35.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX35.Location = New System.Drawing.Point(10, 195)
        Me.LabelX35.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX35.Name = "LabelX35"
        Me.LabelX35.Size = New System.Drawing.Size(40, 21)
        Me.LabelX35.TabIndex = 24
        Me.LabelX35.Text = "Start:"
        '
        'ComboBoxEx41
        '
        Me.ComboBoxEx41.DisplayMember = "Text"
        Me.ComboBoxEx41.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx41.FocusCuesEnabled = False
        Me.ComboBoxEx41.Location = New System.Drawing.Point(138, 154)
        Me.ComboBoxEx41.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx41.Name = "ComboBoxEx41"
        Me.ComboBoxEx41.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx41.TabIndex = 23
        '
        'LabelX41
        '
        Me.LabelX41.AutoSize = True
        '
        '
        '
        Me.LabelX41.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX41.Location = New System.Drawing.Point(10, 158)
        Me.LabelX41.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX41.Name = "LabelX41"
        Me.LabelX41.Size = New System.Drawing.Size(59, 21)
        Me.LabelX41.TabIndex = 22
        Me.LabelX41.Text = ""
        '
        'ComboBoxEx42
        '
        Me.ComboBoxEx42.DisplayMember = "Text"
        Me.ComboBoxEx42.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx42.FocusCuesEnabled = False
        Me.ComboBoxEx42.Location = New System.Drawing.Point(138, 117)
        Me.ComboBoxEx42.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx42.Name = "ComboBoxEx42"
        Me.ComboBoxEx42.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx42.TabIndex = 21
        '
        'LabelX42
        '
        Me.LabelX42.AutoSize = True
        '
        '
        '
        Me.LabelX42.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX42.Location = New System.Drawing.Point(10, 122)
        Me.LabelX42.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX42.Name = "LabelX42"
        Me.LabelX42.Size = New System.Drawing.Size(80, 21)
        Me.LabelX42.TabIndex = 20
        Me.LabelX42.Text = ""
        '
        'ComboBoxEx43
        '
        Me.ComboBoxEx43.DisplayMember = "Text"
        Me.ComboBoxEx43.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx43.FocusCuesEnabled = False
        Me.ComboBoxEx43.Location = New System.Drawing.Point(138, 80)
        Me.ComboBoxEx43.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx43.Name = "ComboBoxEx43"
        Me.ComboBoxEx43.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx43.TabIndex = 19
        '
        'LabelX43
        '
        Me.LabelX43.AutoSize = True
        '
        '
        '
        Me.LabelX43.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX43.Location = New System.Drawing.Point(10, 85)
        Me.LabelX43.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX43.Name = "LabelX43"
        Me.LabelX43.Size = New System.Drawing.Size(81, 21)
        Me.LabelX43.TabIndex = 18
        Me.LabelX43.Text = ""
        '
        'ComboBoxEx44
        '
        Me.ComboBoxEx44.DisplayMember = "Text"
        Me.ComboBoxEx44.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx44.FocusCuesEnabled = False
        Me.ComboBoxEx44.Location = New System.Drawing.Point(138, 43)
        Me.ComboBoxEx44.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx44.Name = "ComboBoxEx44"
        Me.ComboBoxEx44.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx44.TabIndex = 17
        '
        'LabelX44
        '
        Me.LabelX44.AutoSize = True
        '
        '
        '
        Me.LabelX44.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX44.Location = New System.Drawing.Point(10, 48)
        Me.LabelX44.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX44.Name = "LabelX44"
        Me.LabelX44.Size = New System.Drawing.Size(33, 21)
        Me.LabelX44.TabIndex = 16
        Me.LabelX44.Text = ""
        '
        'ComboBoxEx45
        '
        Me.ComboBoxEx45.DisplayMember = "Text"
        Me.ComboBoxEx45.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEx45.FocusCuesEnabled = False
        Me.ComboBoxEx45.Location = New System.Drawing.Point(138, 6)
        Me.ComboBoxEx45.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEx45.Name = "ComboBoxEx45"
        Me.ComboBoxEx45.Size = New System.Drawing.Size(295, 20)
        Me.ComboBoxEx45.TabIndex = 15
        '
        'LabelX45
        '
        Me.LabelX45.AutoSize = True
        '
        '
        '
        Me.LabelX45.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX45.Location = New System.Drawing.Point(10, 11)
        Me.LabelX45.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX45.Name = "LabelX45"
        Me.LabelX45.Size = New System.Drawing.Size(43, 21)
        Me.LabelX45.TabIndex = 14
        Me.LabelX45.Text = ""
        '
        'CheckBoxX4
        '
        Me.CheckBoxX4.AutoSize = True
        Me.CheckBoxX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CheckBoxX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX4.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxX4.FocusCuesEnabled = False
        Me.CheckBoxX4.Location = New System.Drawing.Point(13, 43)
        Me.CheckBoxX4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBoxX4.Name = "CheckBoxX4"
        Me.CheckBoxX4.Size = New System.Drawing.Size(165, 22)
        Me.CheckBoxX4.TabIndex = 11
        Me.CheckBoxX4.Text = "Show Merge Prompt:"
        '
        'CheckBoxX5
        '
        Me.CheckBoxX5.AutoSize = True
        Me.CheckBoxX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CheckBoxX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX5.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxX5.Checked = True
        Me.CheckBoxX5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX5.CheckValue = ""
        Me.CheckBoxX5.FocusCuesEnabled = False
        Me.CheckBoxX5.Location = New System.Drawing.Point(13, 8)
        Me.CheckBoxX5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBoxX5.Name = "CheckBoxX5"
        Me.CheckBoxX5.Size = New System.Drawing.Size(151, 22)
        Me.CheckBoxX5.TabIndex = 10
        Me.CheckBoxX5.Text = "Activate Field Merge:"
        '
        'CheckBoxX6
        '
        Me.CheckBoxX6.AutoSize = True
        Me.CheckBoxX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CheckBoxX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX6.FocusCuesEnabled = False
        Me.CheckBoxX6.Location = New System.Drawing.Point(13, 295)
        Me.CheckBoxX6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBoxX6.Name = "CheckBoxX6"
        Me.CheckBoxX6.Size = New System.Drawing.Size(392, 22)
        Me.CheckBoxX6.TabIndex = 52
        Me.CheckBoxX6.Text = "Prevent Unsubscribed Contacts from Receiving Email Reports and Schedules:"
        '
        'cmionoFieldComparisonQualifier
        '
        Me.cmionoFieldComparisonQualifier.DisplayMember = "Text"
        Me.cmionoFieldComparisonQualifier.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmionoFieldComparisonQualifier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmionoFieldComparisonQualifier.FocusCuesEnabled = False
        Me.cmionoFieldComparisonQualifier.Items.AddRange(New Object() {Me.ComboItem24, Me.ComboItem25, Me.ComboItem26, Me.ComboItem27, Me.ComboItem28})
        Me.cmionoFieldComparisonQualifier.Location = New System.Drawing.Point(151, 254)
        Me.cmionoFieldComparisonQualifier.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmionoFieldComparisonQualifier.Name = "cmionoFieldComparisonQualifier"
        Me.cmionoFieldComparisonQualifier.Size = New System.Drawing.Size(295, 27)
        Me.cmionoFieldComparisonQualifier.TabIndex = 51
        '
        'ComboItem24
        '
        Me.ComboItem24.Text = "----"
        '
        'ComboItem25
        '
        Me.ComboItem25.Text = "="
        '
        'ComboItem26
        '
        Me.ComboItem26.Text = "<>"
        '
        'ComboItem27
        '
        Me.ComboItem27.Text = "Contains"
        '
        'ComboItem28
        '
        Me.ComboItem28.Text = "Does Not Contain"
        '
        'LabelX36
        '
        Me.LabelX36.AutoSize = True
        Me.LabelX36.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX36.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX36.Location = New System.Drawing.Point(13, 260)
        Me.LabelX36.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelX36.Name = "LabelX36"
        Me.LabelX36.Size = New System.Drawing.Size(105, 21)
        Me.LabelX36.TabIndex = 50
        Me.LabelX36.Text = "Field Comparison:"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnCancel.FocusCuesEnabled = False
        Me.btnCancel.Location = New System.Drawing.Point(13, 78)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnCancel.Size = New System.Drawing.Size(466, 38)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel Mass Personalization"
        '
        'outputPanel
        '
        Me.outputPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.outputPanel.Controls.Add(Me.cmioInterfaceSelect)
        Me.outputPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.outputPanel.DrawTitleBox = False
        Me.outputPanel.Location = New System.Drawing.Point(10, 98)
        Me.outputPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.outputPanel.Name = "outputPanel"
        Me.outputPanel.Size = New System.Drawing.Size(495, 78)
        '
        '
        '
        Me.outputPanel.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.outputPanel.Style.BackColorGradientAngle = 90
        Me.outputPanel.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.outputPanel.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.outputPanel.Style.BorderBottomWidth = 1
        Me.outputPanel.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.outputPanel.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.outputPanel.Style.BorderLeftWidth = 1
        Me.outputPanel.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.outputPanel.Style.BorderRightWidth = 1
        Me.outputPanel.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.outputPanel.Style.BorderTopWidth = 1
        Me.outputPanel.Style.CornerDiameter = 4
        Me.outputPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.outputPanel.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.outputPanel.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.outputPanel.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.outputPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.outputPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.outputPanel.TabIndex = 7
        Me.outputPanel.Text = ""
        '
        'cmioInterfaceSelect
        '
        Me.cmioInterfaceSelect.DisplayMember = "Text"
        Me.cmioInterfaceSelect.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmioInterfaceSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmioInterfaceSelect.FocusCuesEnabled = False
        Me.cmioInterfaceSelect.Location = New System.Drawing.Point(13, 11)
        Me.cmioInterfaceSelect.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmioInterfaceSelect.Name = "cmioInterfaceSelect"
        Me.cmioInterfaceSelect.Size = New System.Drawing.Size(464, 27)
        Me.cmioInterfaceSelect.TabIndex = 8
        '
        'DescriptionPanel
        '
        Me.DescriptionPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.DescriptionPanel.Controls.Add(Me.PanelEx5)
        Me.DescriptionPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.DescriptionPanel.DrawTitleBox = False
        Me.DescriptionPanel.Location = New System.Drawing.Point(10, 11)
        Me.DescriptionPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DescriptionPanel.Name = "DescriptionPanel"
        Me.DescriptionPanel.Size = New System.Drawing.Size(495, 78)
        '
        '
        '
        Me.DescriptionPanel.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DescriptionPanel.Style.BackColorGradientAngle = 90
        Me.DescriptionPanel.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DescriptionPanel.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DescriptionPanel.Style.BorderBottomWidth = 1
        Me.DescriptionPanel.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.DescriptionPanel.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DescriptionPanel.Style.BorderLeftWidth = 1
        Me.DescriptionPanel.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DescriptionPanel.Style.BorderRightWidth = 1
        Me.DescriptionPanel.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DescriptionPanel.Style.BorderTopWidth = 1
        Me.DescriptionPanel.Style.CornerDiameter = 4
        Me.DescriptionPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DescriptionPanel.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.DescriptionPanel.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.DescriptionPanel.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.DescriptionPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.DescriptionPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DescriptionPanel.TabIndex = 3
        Me.DescriptionPanel.Text = ""
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.btnStatus)
        Me.PanelEx5.Controls.Add(Me.txtStatus)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Location = New System.Drawing.Point(13, 11)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(466, 31)
        '
        '
        '
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 4
        '
        'txtStatus
        '
        '
        '
        '
        Me.txtStatus.Border.BorderRightWidth = -1
        Me.txtStatus.Border.Class = ""
        Me.txtStatus.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtStatus.Location = New System.Drawing.Point(0, 0)
        Me.txtStatus.MinimumSize = New System.Drawing.Size(0, 31)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(439, 31)
        Me.txtStatus.TabIndex = 5
        '
        'btnStatus
        '
        Me.btnStatus.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnStatus.BackColor = System.Drawing.Color.Transparent
        Me.btnStatus.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnStatus.FocusCuesEnabled = False
        Me.btnStatus.Location = New System.Drawing.Point(441, 3)
        Me.btnStatus.Name = "btnStatus"
        Me.btnStatus.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnStatus.Size = New System.Drawing.Size(23, 25)
        Me.btnStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnStatus.Symbol = ""
        Me.btnStatus.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnStatus.SymbolSize = 10.0!
        Me.btnStatus.TabIndex = 6
        '
        'btnCancelForm
        '
        Me.btnCancelForm.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancelForm.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnCancelForm.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelForm.FocusCuesEnabled = False
        Me.btnCancelForm.Location = New System.Drawing.Point(334, 642)
        Me.btnCancelForm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCancelForm.Name = "btnCancelForm"
        Me.btnCancelForm.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnCancelForm.Size = New System.Drawing.Size(135, 38)
        Me.btnCancelForm.TabIndex = 2
        Me.btnCancelForm.Text = "Cancel"
        '
        'btnRunScan
        '
        Me.btnRunScan.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRunScan.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnRunScan.FocusCuesEnabled = False
        Me.btnRunScan.Location = New System.Drawing.Point(46, 642)
        Me.btnRunScan.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRunScan.Name = "btnRunScan"
        Me.btnRunScan.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnRunScan.Size = New System.Drawing.Size(135, 38)
        Me.btnRunScan.TabIndex = 0
        Me.btnRunScan.Text = "Save Personalizations"
        '
        'ImportForm
        '
        Me.AcceptButton = Me.btnRunScan
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelForm
        Me.ClientSize = New System.Drawing.Size(516, 689)
        Me.Controls.Add(Me.mnuBtnImportReport)
        Me.Controls.Add(Me.ProgressPanel)
        Me.Controls.Add(Me.FieldMappingPanel)
        Me.Controls.Add(Me.outputPanel)
        Me.Controls.Add(Me.DescriptionPanel)
        Me.Controls.Add(Me.btnCancelForm)
        Me.Controls.Add(Me.btnRunScan)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(""), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.ProgressPanel.ResumeLayout(False)
        Me.FieldMappingPanel.ResumeLayout(False)
        Me.FieldMappingPanel.PerformLayout()
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.outputPanel.ResumeLayout(False)
        Me.DescriptionPanel.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents mnuBtnImportReport As DevComponents.DotNetBar.ButtonX
    Private WithEvents ProgressPanel As DevComponents.DotNetBar.Controls.GroupPanel
    Private WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Private WithEvents FieldMappingPanel As DevComponents.DotNetBar.Controls.GroupPanel
    Private WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Private WithEvents ComboBoxEx23 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx24 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx25 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx26 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx27 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx28 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx29 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx30 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx31 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx32 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx33 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx34 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX34 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx35 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX35 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx41 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX41 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx42 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX42 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx43 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX43 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx44 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX44 As DevComponents.DotNetBar.LabelX
    Private WithEvents ComboBoxEx45 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents LabelX45 As DevComponents.DotNetBar.LabelX
    Private WithEvents CheckBoxX4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents CheckBoxX5 As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents CheckBoxX6 As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents cmionoFieldComparisonQualifier As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents ComboItem24 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem25 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem26 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem27 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem28 As DevComponents.Editors.ComboItem
    Private WithEvents LabelX36 As DevComponents.DotNetBar.LabelX
    Private WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Private WithEvents outputPanel As DevComponents.DotNetBar.Controls.GroupPanel
    Private WithEvents cmioInterfaceSelect As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents DescriptionPanel As DevComponents.DotNetBar.Controls.GroupPanel
    Private WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Private WithEvents btnStatus As DevComponents.DotNetBar.ButtonX
    Private WithEvents txtStatus As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents btnCancelForm As DevComponents.DotNetBar.ButtonX
    Private WithEvents btnRunScan As DevComponents.DotNetBar.ButtonX
End Class

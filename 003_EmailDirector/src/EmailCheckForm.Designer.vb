<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailCheckForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmailCheckForm))
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ProgressSteps1 = New DevComponents.DotNetBar.ProgressSteps()
        Me.StepItem1 = New DevComponents.DotNetBar.StepItem()
        Me.StepItem2 = New DevComponents.DotNetBar.StepItem()
        Me.StepItem3 = New DevComponents.DotNetBar.StepItem()
        Me.StepItem4 = New DevComponents.DotNetBar.StepItem()
        Me.RadialTool = New DevComponents.DotNetBar.RadialMenu()
        Me.ColorMenuItem = New DevComponents.DotNetBar.RadialMenuItem()
        Me.SaveMenuItem = New DevComponents.DotNetBar.RadialMenuItem()
        Me.PrintMenuItem = New DevComponents.DotNetBar.RadialMenuItem()
        Me.CopyMenuItem = New DevComponents.DotNetBar.RadialMenuItem()
        Me.OutputBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuspendLayout()
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Location = New System.Drawing.Point(287, 215)
        Me.ButtonX1.Name = ""
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(135, 38)
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.Text = ""
        '
        'ProgressSteps1
        '
        Me.ProgressSteps1.BackgroundStyle.Class = ""
        Me.ProgressSteps1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressSteps1.ContainerControlProcessDialogKey = True
        Me.ProgressSteps1.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressSteps1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.StepItem1, Me.StepItem2, Me.StepItem3, Me.StepItem4})
        Me.ProgressSteps1.LicenseKey = ""
        Me.ProgressSteps1.Location = New System.Drawing.Point(18, 18)
        Me.ProgressSteps1.Name = ""
        Me.ProgressSteps1.Size = New System.Drawing.Size(681, 32)
        Me.ProgressSteps1.TabIndex = 1
        '
        'StepItem1
        '
        Me.StepItem1.HotTracking = False
        Me.StepItem1.MinimumSize = New System.Drawing.Size(122, 0)
        Me.StepItem1.Name = ""
        Me.StepItem1.SymbolSize = 13.0!
        Me.StepItem1.Text = ""
        Me.StepItem1.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'StepItem2
        '
        Me.StepItem2.HotTracking = False
        Me.StepItem2.MinimumSize = New System.Drawing.Size(122, 0)
        Me.StepItem2.Name = ""
        Me.StepItem2.SymbolSize = 13.0!
        Me.StepItem2.Text = ""
        Me.StepItem2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'StepItem3
        '
        Me.StepItem3.HotTracking = False
        Me.StepItem3.MinimumSize = New System.Drawing.Size(122, 0)
        Me.StepItem3.Name = ""
        Me.StepItem3.SymbolSize = 13.0!
        Me.StepItem3.Text = ""
        Me.StepItem3.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'StepItem4
        '
        Me.StepItem4.HotTracking = False
        Me.StepItem4.MinimumSize = New System.Drawing.Size(121, 0)
        Me.StepItem4.Name = ""
        Me.StepItem4.SymbolSize = 13.0!
        Me.StepItem4.Text = ""
        Me.StepItem4.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'RadialTool
        '
        Me.RadialTool.BackColor = System.Drawing.Color.Transparent
        Me.RadialTool.Colors.RadialMenuItemDisabledForeground = System.Drawing.Color.Empty
        Me.RadialTool.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ColorMenuItem, Me.SaveMenuItem, Me.PrintMenuItem, Me.CopyMenuItem})
        Me.RadialTool.Location = New System.Drawing.Point(642, 176)
        Me.RadialTool.MenuType = DevComponents.DotNetBar.eRadialMenuType.Circular
        Me.RadialTool.Name = ""
        Me.RadialTool.Size = New System.Drawing.Size(28, 28)
        Me.RadialTool.Symbol = ""
        Me.RadialTool.SymbolSize = 11.0!
        Me.RadialTool.TabIndex = 3
        Me.RadialTool.Visible = False
        '
        'ColorMenuItem
        '
        Me.ColorMenuItem.CircularBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ColorMenuItem.CircularBorderColor = System.Drawing.Color.Navy
        Me.ColorMenuItem.Name = ""
        Me.ColorMenuItem.Symbol = ""
        Me.ColorMenuItem.Text = ""
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.CircularBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveMenuItem.CircularBorderColor = System.Drawing.Color.Green
        Me.SaveMenuItem.Name = ""
        Me.SaveMenuItem.Symbol = ""
        Me.SaveMenuItem.Text = ""
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.CircularBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintMenuItem.CircularBorderColor = System.Drawing.Color.Maroon
        Me.PrintMenuItem.Name = ""
        Me.PrintMenuItem.Symbol = ""
        Me.PrintMenuItem.Text = ""
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.CircularBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CopyMenuItem.CircularBorderColor = System.Drawing.Color.Green
        Me.CopyMenuItem.Name = ""
        Me.CopyMenuItem.Symbol = ""
        Me.CopyMenuItem.Text = ""
        '
        'OutputBox
        '
        Me.OutputBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        '
        '
        '
        Me.OutputBox.Border.Class = ""
        Me.OutputBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OutputBox.Font = New System.Drawing.Font("", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputBox.ForeColor = System.Drawing.Color.White
        Me.OutputBox.Location = New System.Drawing.Point(18, 60)
        Me.OutputBox.Multiline = True
        Me.OutputBox.Name = ""
        Me.OutputBox.ReadOnly = True
        Me.OutputBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OutputBox.Size = New System.Drawing.Size(681, 144)
        Me.OutputBox.TabIndex = 2
        Me.OutputBox.Tag = ""
        '
        'EmailCheckForm
        '
        Me.AcceptButton = Me.ButtonX1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonX1
        Me.ClientSize = New System.Drawing.Size(717, 263)
        Me.Controls.Add(Me.RadialTool)
        Me.Controls.Add(Me.OutputBox)
        Me.Controls.Add(Me.ProgressSteps1)
        Me.Controls.Add(Me.ButtonX1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(""), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Private WithEvents RadialTool As DevComponents.DotNetBar.RadialMenu
    Private WithEvents ColorMenuItem As DevComponents.DotNetBar.RadialMenuItem
    Private WithEvents SaveMenuItem As DevComponents.DotNetBar.RadialMenuItem
    Private WithEvents PrintMenuItem As DevComponents.DotNetBar.RadialMenuItem
    Private WithEvents CopyMenuItem As DevComponents.DotNetBar.RadialMenuItem
    Private WithEvents ProgressSteps1 As DevComponents.DotNetBar.ProgressSteps
    Private WithEvents StepItem1 As DevComponents.DotNetBar.StepItem
    Private WithEvents StepItem2 As DevComponents.DotNetBar.StepItem
    Private WithEvents StepItem3 As DevComponents.DotNetBar.StepItem
    Private WithEvents StepItem4 As DevComponents.DotNetBar.StepItem
    Private WithEvents OutputBox As DevComponents.DotNetBar.Controls.TextBoxX
End Class

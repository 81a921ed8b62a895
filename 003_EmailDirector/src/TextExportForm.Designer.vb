Imports DevComponents.DotNetBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextExportForm
    Inherits Office2007Form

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
    Private components As ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TextExportForm))
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.RadialMenu = New DevComponents.DotNetBar.RadialMenu()
        Me.ToggleColors = New DevComponents.DotNetBar.RadialMenuItem()
        Me.Save = New DevComponents.DotNetBar.RadialMenuItem()
        Me.Print = New DevComponents.DotNetBar.RadialMenuItem()
        Me.Copy = New DevComponents.DotNetBar.RadialMenuItem()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX4.FocusCuesEnabled = False
        Me.ButtonX4.Location = New System.Drawing.Point(-5, -5)
        Me.ButtonX4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonX4.Name = ""
        Me.ButtonX4.Size = New System.Drawing.Size(1, 1)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.TabIndex = 0
        '
        'TextBoxX1
        '
        Me.TextBoxX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        '
        '
        '
        Me.TextBoxX1.Border.Class = ""
        Me.TextBoxX1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX1.Font = New System.Drawing.Font("", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX1.ForeColor = System.Drawing.Color.White
        Me.TextBoxX1.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxX1.Multiline = True
        Me.TextBoxX1.Name = ""
        Me.TextBoxX1.PreventEnterBeep = True
        Me.TextBoxX1.ReadOnly = True
        Me.TextBoxX1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxX1.Size = New System.Drawing.Size(774, 385)
        Me.TextBoxX1.TabIndex = 1
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.RadialMenu)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx1.Location = New System.Drawing.Point(0, 385)
        Me.PanelEx1.Name = ""
        Me.PanelEx1.Size = New System.Drawing.Size(774, 33)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 2
        '
        'RadialMenu
        '
        Me.RadialMenu.BackColor = System.Drawing.Color.Transparent
        Me.RadialMenu.Colors.RadialMenuItemDisabledForeground = System.Drawing.Color.Empty
        Me.RadialMenu.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ToggleColors, Me.Save, Me.Print, Me.Copy})
        Me.RadialMenu.Location = New System.Drawing.Point(373, 3)
        Me.RadialMenu.MenuType = DevComponents.DotNetBar.eRadialMenuType.Circular
        Me.RadialMenu.Name = ""
        Me.RadialMenu.Size = New System.Drawing.Size(28, 28)
        Me.RadialMenu.Symbol = ""
        Me.RadialMenu.SymbolSize = 11.0!
        Me.RadialMenu.TabIndex = 2
        '
        'ToggleColors
        '
        Me.ToggleColors.CircularBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToggleColors.CircularBorderColor = System.Drawing.Color.Navy
        Me.ToggleColors.Name = ""
        Me.ToggleColors.Symbol = ""
        Me.ToggleColors.Text = ""
        '
        'Save
        '
        Me.Save.CircularBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Save.CircularBorderColor = System.Drawing.Color.Green
        Me.Save.Name = ""
        Me.Save.Symbol = ""
        Me.Save.Text = ""
        '
        'Print
        '
        Me.Print.CircularBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Print.CircularBorderColor = System.Drawing.Color.Maroon
        Me.Print.Name = ""
        Me.Print.Symbol = ""
        Me.Print.Text = ""
        '
        'Copy
        '
        Me.Copy.CircularBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Copy.CircularBorderColor = System.Drawing.Color.Green
        Me.Copy.Name = ""
        Me.Copy.Symbol = ""
        Me.Copy.Text = ""
        '
        'TextExportForm
        '
        Me.AcceptButton = Me.ButtonX4
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.ButtonX4
        Me.ClientSize = New System.Drawing.Size(774, 418)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.TextBoxX1)
        Me.Controls.Add(Me.ButtonX4)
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
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Private WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Private WithEvents RadialMenu As DevComponents.DotNetBar.RadialMenu
    Private WithEvents ToggleColors As DevComponents.DotNetBar.RadialMenuItem
    Private WithEvents Save As DevComponents.DotNetBar.RadialMenuItem
    Private WithEvents Print As DevComponents.DotNetBar.RadialMenuItem
    Private WithEvents Copy As DevComponents.DotNetBar.RadialMenuItem
End Class

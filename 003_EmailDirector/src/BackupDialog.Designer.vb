<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackupDialog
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BackupDialog))
        Me.grpDestination = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.pnlDestination = New DevComponents.DotNetBar.PanelEx()
        Me.btnBrowse = New DevComponents.DotNetBar.ButtonX()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.btnOK = New DevComponents.DotNetBar.ButtonX()
        Me.crumbDestination = New CrumbBar(Me.components)
        Me.grpDestination.SuspendLayout()
        Me.pnlDestination.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpDestination
        '
        Me.grpDestination.BackColor = System.Drawing.Color.Transparent
        Me.grpDestination.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDestination.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpDestination.Controls.Add(Me.pnlDestination)
        Me.grpDestination.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpDestination.DrawTitleBox = False
        Me.grpDestination.Location = New System.Drawing.Point(12, 4)
        Me.grpDestination.Name = ""
        Me.grpDestination.Size = New System.Drawing.Size(634, 93)
        '
        '
        '
        Me.grpDestination.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpDestination.Style.BackColorGradientAngle = 90
        Me.grpDestination.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpDestination.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDestination.Style.BorderBottomWidth = 1
        Me.grpDestination.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpDestination.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDestination.Style.BorderLeftWidth = 1
        Me.grpDestination.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDestination.Style.BorderRightWidth = 1
        Me.grpDestination.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDestination.Style.BorderTopWidth = 1
        Me.grpDestination.Style.CornerDiameter = 4
        Me.grpDestination.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDestination.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpDestination.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpDestination.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpDestination.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpDestination.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDestination.TabIndex = 2
        Me.grpDestination.Text = ""
        '
        'pnlDestination
        '
        Me.pnlDestination.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlDestination.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlDestination.Controls.Add(Me.btnBrowse)
        Me.pnlDestination.Controls.Add(Me.crumbDestination)
        Me.pnlDestination.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlDestination.Location = New System.Drawing.Point(19, 12)
        Me.pnlDestination.Name = ""
        Me.pnlDestination.Size = New System.Drawing.Size(592, 31)
        Me.pnlDestination.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlDestination.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlDestination.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlDestination.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlDestination.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlDestination.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlDestination.Style.GradientAngle = 90
        Me.pnlDestination.TabIndex = 3
        '
        'btnBrowse
        '
        Me.btnBrowse.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBrowse.BackColor = System.Drawing.Color.Transparent
        Me.btnBrowse.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBrowse.FocusCuesEnabled = False
        Me.btnBrowse.Location = New System.Drawing.Point(562, 0)
        Me.btnBrowse.Name = ""
        Me.btnBrowse.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnBrowse.Size = New System.Drawing.Size(30, 31)
        Me.btnBrowse.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBrowse.Symbol = ""
        Me.btnBrowse.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnBrowse.SymbolSize = 10.0!
        Me.btnBrowse.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FocusCuesEnabled = False
        Me.btnClose.Location = New System.Drawing.Point(334, 104)
        Me.btnClose.Name = ""
        Me.btnClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnClose.Size = New System.Drawing.Size(135, 38)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = ""
        '
        'btnOK
        '
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOK.FocusCuesEnabled = False
        Me.btnOK.Location = New System.Drawing.Point(190, 104)
        Me.btnOK.Name = ""
        Me.btnOK.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOK.Size = New System.Drawing.Size(135, 38)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = ""
        '
        'crumbDestination
        '
        '
        '
        '
        Me.crumbDestination.BackgroundStyle.Class = ""
        Me.crumbDestination.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.crumbDestination.ContainerControlProcessDialogKey = True
        Me.crumbDestination.SelectedPath = ""
        Me.crumbDestination.LicenseKey = ""
        Me.crumbDestination.Location = New System.Drawing.Point(0, 0)
        Me.crumbDestination.Name = ""
        Me.crumbDestination.PathSeparator = ""
        Me.crumbDestination.Size = New System.Drawing.Size(564, 31)
        Me.crumbDestination.Style = DevComponents.DotNetBar.eCrumbBarStyle.Office2007
        Me.crumbDestination.TabIndex = 4
        Me.crumbDestination.Tag = ""
        '
        'BackupDialog
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BottomLeftCornerSize = 0
        Me.BottomRightCornerSize = 0
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(658, 150)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpDestination)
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
        Me.grpDestination.ResumeLayout(False)
        Me.pnlDestination.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents grpDestination As DevComponents.DotNetBar.Controls.GroupPanel
    Private WithEvents pnlDestination As DevComponents.DotNetBar.PanelEx
    Private WithEvents btnBrowse As DevComponents.DotNetBar.ButtonX
    Private WithEvents crumbDestination As CrumbBar
    Private WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Private WithEvents btnOK As DevComponents.DotNetBar.ButtonX
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TreeSettingsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TreeSettingsForm))
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave2 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExport = New DevComponents.DotNetBar.ButtonX()
        Me.cmdImport = New DevComponents.DotNetBar.ButtonX()
        Me.atData = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.cmdAdd = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        CType(Me.atData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FocusCuesEnabled = False
        Me.cmdCancel.Location = New System.Drawing.Point(207, 340)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdCancel.Size = New System.Drawing.Size(155, 25)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "Save and close"
        '
        'cmdSave2
        '
        Me.cmdSave2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave2.FocusCuesEnabled = False
        Me.cmdSave2.Image = CType(resources.GetObject("cmdSave2.Image"), System.Drawing.Image)
        Me.cmdSave2.Location = New System.Drawing.Point(368, 304)
        Me.cmdSave2.Name = "cmdSave2"
        Me.cmdSave2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdSave2.Size = New System.Drawing.Size(155, 30)
        Me.cmdSave2.TabIndex = 5
        Me.cmdSave2.Text = "Save"
        '
        'cmdExport
        '
        Me.cmdExport.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExport.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExport.FocusCuesEnabled = False
        Me.cmdExport.Image = CType(resources.GetObject("cmdExport.Image"), System.Drawing.Image)
        Me.cmdExport.Location = New System.Drawing.Point(207, 304)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExport.Size = New System.Drawing.Size(155, 30)
        Me.cmdExport.TabIndex = 4
        Me.cmdExport.Text = "Export"
        '
        'cmdImport
        '
        Me.cmdImport.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdImport.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdImport.FocusCuesEnabled = False
        Me.cmdImport.Image = CType(resources.GetObject("cmdImport.Image"), System.Drawing.Image)
        Me.cmdImport.Location = New System.Drawing.Point(46, 304)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdImport.Size = New System.Drawing.Size(155, 30)
        Me.cmdImport.TabIndex = 3
        Me.cmdImport.Text = "Import"
        '
        'atData
        '
        Me.atData.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.atData.AllowUserToResizeColumns = False
        Me.atData.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.atData.BackgroundStyle.Class = ""
        Me.atData.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.atData.DragDropEnabled = False
        Me.atData.DragDropNodeCopyEnabled = False
        Me.atData.ExpandButtonType = DevComponents.AdvTree.eExpandButtonType.Triangle
        Me.atData.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAAAA98ED2D5"
        Me.atData.Location = New System.Drawing.Point(12, 12)
        Me.atData.Name = "atData"
        Me.atData.NodesConnector = Me.NodeConnector1
        Me.atData.NodeStyle = Me.ElementStyle1
        Me.atData.PathSeparator = ";"
        Me.atData.Size = New System.Drawing.Size(545, 286)
        Me.atData.Styles.Add(Me.ElementStyle1)
        Me.atData.TabIndex = 1
        Me.atData.TileSize = New System.Drawing.Size(250, 30)
        Me.atData.View = DevComponents.AdvTree.eView.Tile
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'cmdAdd
        '
        Me.cmdAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAdd.DisabledImage = CType(resources.GetObject("cmdAdd.DisabledImage"), System.Drawing.Image)
        Me.cmdAdd.FocusCuesEnabled = False
        Me.cmdAdd.Image = CType(resources.GetObject("cmdAdd.Image"), System.Drawing.Image)
        Me.cmdAdd.Location = New System.Drawing.Point(12, 304)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdAdd.Size = New System.Drawing.Size(30, 30)
        Me.cmdAdd.TabIndex = 2
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDelete.DisabledImage = CType(resources.GetObject("cmdDelete.DisabledImage"), System.Drawing.Image)
        Me.cmdDelete.FocusCuesEnabled = False
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(527, 304)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdDelete.Size = New System.Drawing.Size(30, 30)
        Me.cmdDelete.TabIndex = 6
        '
        'TreeSettingsForm
        '
        Me.AcceptButton = Me.cmdCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(569, 371)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.atData)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave2)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.cmdImport)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TreeSettingsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Address Book"
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        CType(Me.atData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Private WithEvents cmdSave2 As DevComponents.DotNetBar.ButtonX
    Private WithEvents cmdExport As DevComponents.DotNetBar.ButtonX
    Private WithEvents cmdImport As DevComponents.DotNetBar.ButtonX
    Private WithEvents atData As DevComponents.AdvTree.AdvTree
    Private WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Private WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Private WithEvents cmdAdd As DevComponents.DotNetBar.ButtonX
    Private WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
End Class

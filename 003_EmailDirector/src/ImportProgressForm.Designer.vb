<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportProgressForm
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportProgressForm))
        Me.btn_Cancel = New DevComponents.DotNetBar.ButtonX()
        Me.pb_WaitForUpdate = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.SuspendLayout()
        '
        'btn_Cancel
        '
        Me.btn_Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.FocusCuesEnabled = False
        Me.btn_Cancel.Location = New System.Drawing.Point(228, 58)
        Me.btn_Cancel.Name = ""
        Me.btn_Cancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_Cancel.Size = New System.Drawing.Size(135, 38)
        Me.btn_Cancel.TabIndex = 0
        Me.btn_Cancel.Text = ""
        '
        'pb_WaitForUpdate
        '
        Me.pb_WaitForUpdate.BackColor = System.Drawing.Color.Transparent
        Me.pb_WaitForUpdate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.pb_WaitForUpdate.FocusCuesEnabled = False
        Me.pb_WaitForUpdate.Location = New System.Drawing.Point(18, 18)
        Me.pb_WaitForUpdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pb_WaitForUpdate.Name = ""
        Me.pb_WaitForUpdate.Size = New System.Drawing.Size(555, 30)
        Me.pb_WaitForUpdate.TabIndex = 1
        Me.pb_WaitForUpdate.TabStop = False
        Me.pb_WaitForUpdate.TextVisible = True
        '
        'ImportProgressForm
        '
        Me.AcceptButton = Me.btn_Cancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(591, 106)
        Me.Controls.Add(Me.pb_WaitForUpdate)
        Me.Controls.Add(Me.btn_Cancel)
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
    Private WithEvents btn_Cancel As DevComponents.DotNetBar.ButtonX

    Private WithEvents pb_WaitForUpdate As DevComponents.DotNetBar.Controls.ProgressBarX

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ConfirmationDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfirmationDialog))
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.btnHelp = New DevComponents.DotNetBar.ButtonX()
        Me.lblNumber = New System.Windows.Forms.Label()
        Me.lblProducer = New System.Windows.Forms.Label()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblSupport = New System.Windows.Forms.Label()
        Me.lblWeb = New System.Windows.Forms.Label()
        Me.lblLICTo2 = New System.Windows.Forms.Label()
        Me.lblLICTo1 = New System.Windows.Forms.Label()
        Me.lblProducerText = New System.Windows.Forms.Label()
        Me.pbxIcon = New System.Windows.Forms.PictureBox()
        CType(Me.pbxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOk.FocusCuesEnabled = False
        Me.btnOk.Location = New System.Drawing.Point(15, 412)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOk.Name = ""
        Me.btnOk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOk.Size = New System.Drawing.Size(604, 38)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = ""
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnClose.Enabled = False
        Me.btnClose.FocusCuesEnabled = False
        Me.btnClose.Location = New System.Drawing.Point(15, 365)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClose.Name = ""
        Me.btnClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnClose.Size = New System.Drawing.Size(604, 38)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = ""
        '
        'btnHelp
        '
        Me.btnHelp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHelp.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnHelp.FocusCuesEnabled = False
        Me.btnHelp.Location = New System.Drawing.Point(15, 317)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHelp.Name = ""
        Me.btnHelp.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnHelp.Size = New System.Drawing.Size(604, 38)
        Me.btnHelp.TabIndex = 0
        Me.btnHelp.Text = ""
        '
        'lblNumber
        '
        Me.lblNumber.AutoSize = True
        Me.lblNumber.Location = New System.Drawing.Point(174, 269)
        Me.lblNumber.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNumber.Name = ""
        Me.lblNumber.Size = New System.Drawing.Size(153, 20)
        Me.lblNumber.TabIndex = 11
        Me.lblNumber.Text = ""
        '
        'lblProducer
        '
        Me.lblProducer.AutoSize = True
        Me.lblProducer.Location = New System.Drawing.Point(174, 238)
        Me.lblProducer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProducer.Name = ""
        Me.lblProducer.Size = New System.Drawing.Size(181, 20)
        Me.lblProducer.TabIndex = 10
        Me.lblProducer.Text = ""
        '
        'lblProduct
        '
        Me.lblProduct.AutoSize = True
        Me.lblProduct.Location = New System.Drawing.Point(174, 208)
        Me.lblProduct.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProduct.Name = ""
        Me.lblProduct.Size = New System.Drawing.Size(204, 20)
        Me.lblProduct.TabIndex = 9
        Me.lblProduct.Text = ""
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(174, 177)
        Me.lblEmail.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEmail.Name = ""
        Me.lblEmail.Size = New System.Drawing.Size(220, 20)
        Me.lblEmail.TabIndex = 8
        Me.lblEmail.Text = ""
        '
        'lblSupport
        '
        Me.lblSupport.AutoSize = True
        Me.lblSupport.Location = New System.Drawing.Point(174, 146)
        Me.lblSupport.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSupport.Name = ""
        Me.lblSupport.Size = New System.Drawing.Size(244, 20)
        Me.lblSupport.TabIndex = 7
        Me.lblSupport.Text = ""
        '
        'lblWeb
        '
        Me.lblWeb.AutoSize = True
        Me.lblWeb.Location = New System.Drawing.Point(174, 115)
        Me.lblWeb.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWeb.Name = ""
        Me.lblWeb.Size = New System.Drawing.Size(265, 20)
        Me.lblWeb.TabIndex = 6
        Me.lblWeb.Text = ""
        '
        'lblLICTo2
        '
        Me.lblLICTo2.AutoSize = True
        Me.lblLICTo2.Location = New System.Drawing.Point(174, 85)
        Me.lblLICTo2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLICTo2.Name = ""
        Me.lblLICTo2.Size = New System.Drawing.Size(309, 20)
        Me.lblLICTo2.TabIndex = 5
        Me.lblLICTo2.Text = ""
        '
        'lblLICTo1
        '
        Me.lblLICTo1.AutoSize = True
        Me.lblLICTo1.Location = New System.Drawing.Point(174, 54)
        Me.lblLICTo1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLICTo1.Name = ""
        Me.lblLICTo1.Size = New System.Drawing.Size(373, 20)
        Me.lblLICTo1.TabIndex = 4
        Me.lblLICTo1.Text = ""
        '
        'lblProducerText
        '
        Me.lblProducerText.AutoSize = True
        Me.lblProducerText.ForeColor = System.Drawing.Color.Navy
        Me.lblProducerText.Location = New System.Drawing.Point(174, 15)
        Me.lblProducerText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProducerText.Name = ""
        Me.lblProducerText.Size = New System.Drawing.Size(451, 20)
        Me.lblProducerText.TabIndex = 3
        Me.lblProducerText.Text = ""
        '
        'pbxIcon
        '
        Me.pbxIcon.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.pbxIcon.Location = New System.Drawing.Point(15, 15)
        Me.pbxIcon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbxIcon.Name = ""
        Me.pbxIcon.Size = New System.Drawing.Size(100, 190)
        Me.pbxIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbxIcon.TabIndex = 13
        Me.pbxIcon.TabStop = False
        '
        'ConfirmationDialog
        '
        Me.AcceptButton = Me.btnHelp
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnOk
        Me.ClientSize = New System.Drawing.Size(636, 468)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.lblNumber)
        Me.Controls.Add(Me.lblProducer)
        Me.Controls.Add(Me.lblProduct)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.lblSupport)
        Me.Controls.Add(Me.lblWeb)
        Me.Controls.Add(Me.lblLICTo2)
        Me.Controls.Add(Me.lblLICTo1)
        Me.Controls.Add(Me.lblProducerText)
        Me.Controls.Add(Me.pbxIcon)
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
        CType(Me.pbxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lblProducerText As System.Windows.Forms.Label
    Private WithEvents lblLICTo1 As System.Windows.Forms.Label
    Private WithEvents lblLICTo2 As System.Windows.Forms.Label
    Private WithEvents lblWeb As System.Windows.Forms.Label
    Private WithEvents lblSupport As System.Windows.Forms.Label
    Private WithEvents lblEmail As System.Windows.Forms.Label
    Private WithEvents lblProduct As System.Windows.Forms.Label
    Private WithEvents lblProducer As System.Windows.Forms.Label
    Private WithEvents lblNumber As System.Windows.Forms.Label
    Private WithEvents pbxIcon As System.Windows.Forms.PictureBox
    Private WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Private WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Private WithEvents btnHelp As DevComponents.DotNetBar.ButtonX
End Class

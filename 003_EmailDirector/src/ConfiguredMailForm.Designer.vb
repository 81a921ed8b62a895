<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfiguredMailForm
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
        Me.ContentPanel = New DevComponents.DotNetBar.PanelEx()
        Me.lblHeading = New DevComponents.DotNetBar.LabelX()
        Me.grpSender = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblSenderName = New DevComponents.DotNetBar.LabelX()
        Me.txtSenderName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.aj = New DevComponents.DotNetBar.LabelX()
        Me.txtSenderAddress = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.grpAlert = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblAlert = New DevComponents.DotNetBar.LabelX()
        Me.txtAlert = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblReference = New DevComponents.DotNetBar.LabelX()
        Me.txtReference = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.grpMessage = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblMessage = New DevComponents.DotNetBar.LabelX()
        Me.txtMessage = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblCC = New DevComponents.DotNetBar.LabelX()
        Me.txtCC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkSendCopy = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblAttach = New DevComponents.DotNetBar.LabelX()
        Me.txtAttach = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.grpOptions = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.chkIncludeFooter = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkIncludeSystemInfo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pbAttach = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.lblStatus = New DevComponents.DotNetBar.LabelX()
        Me.ButtonThree = New DevComponents.DotNetBar.ButtonX()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.ContentPanel.SuspendLayout()
        Me.grpSender.SuspendLayout()
        Me.grpAlert.SuspendLayout()
        Me.grpMessage.SuspendLayout()
        Me.grpOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.lblHeading)
        Me.ContentPanel.Controls.Add(Me.grpSender)
        Me.ContentPanel.Controls.Add(Me.grpAlert)
        Me.ContentPanel.Controls.Add(Me.grpMessage)
        Me.ContentPanel.Controls.Add(Me.grpOptions)
        Me.ContentPanel.Controls.Add(Me.pbAttach)
        Me.ContentPanel.Controls.Add(Me.lblStatus)
        Me.ContentPanel.Controls.Add(Me.ButtonThree)
        Me.ContentPanel.Controls.Add(Me.btnClose)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Name = "ContentPanel"
        '
        'lblHeading
        '
        Me.lblHeading.Location = New System.Drawing.Point(12, 8)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(590, 22)
        Me.lblHeading.Text = ""
        '
        'grpSender
        '
        Me.grpSender.Controls.Add(Me.lblSenderName)
        Me.grpSender.Controls.Add(Me.txtSenderName)
        Me.grpSender.Controls.Add(Me.aj)
        Me.grpSender.Controls.Add(Me.txtSenderAddress)
        Me.grpSender.Location = New System.Drawing.Point(12, 35)
        Me.grpSender.Name = "grpSender"
        Me.grpSender.Size = New System.Drawing.Size(590, 62)
        Me.grpSender.Text = "Sender"
        '
        'lblSenderName
        '
        Me.lblSenderName.Location = New System.Drawing.Point(10, 26)
        Me.lblSenderName.Name = "lblSenderName"
        Me.lblSenderName.Size = New System.Drawing.Size(60, 22)
        Me.lblSenderName.Text = "Name"
        '
        'txtSenderName
        '
        Me.txtSenderName.Location = New System.Drawing.Point(75, 26)
        Me.txtSenderName.Name = "txtSenderName"
        Me.txtSenderName.Size = New System.Drawing.Size(210, 22)
        Me.txtSenderName.TabIndex = 0
        '
        'aj
        '
        Me.aj.Location = New System.Drawing.Point(295, 26)
        Me.aj.Name = "aj"
        Me.aj.Size = New System.Drawing.Size(70, 22)
        Me.aj.Text = "Address"
        '
        'txtSenderAddress
        '
        Me.txtSenderAddress.Location = New System.Drawing.Point(370, 26)
        Me.txtSenderAddress.Name = "txtSenderAddress"
        Me.txtSenderAddress.Size = New System.Drawing.Size(205, 22)
        Me.txtSenderAddress.TabIndex = 1
        '
        'grpAlert
        '
        Me.grpAlert.Controls.Add(Me.lblAlert)
        Me.grpAlert.Controls.Add(Me.txtAlert)
        Me.grpAlert.Controls.Add(Me.lblReference)
        Me.grpAlert.Controls.Add(Me.txtReference)
        Me.grpAlert.Location = New System.Drawing.Point(12, 102)
        Me.grpAlert.Name = "grpAlert"
        Me.grpAlert.Size = New System.Drawing.Size(590, 62)
        Me.grpAlert.Text = "Alert"
        '
        'lblAlert
        '
        Me.lblAlert.Location = New System.Drawing.Point(10, 26)
        Me.lblAlert.Name = "lblAlert"
        Me.lblAlert.Size = New System.Drawing.Size(60, 22)
        Me.lblAlert.Text = "Alert"
        '
        'txtAlert
        '
        Me.txtAlert.Location = New System.Drawing.Point(75, 26)
        Me.txtAlert.Name = "txtAlert"
        Me.txtAlert.Size = New System.Drawing.Size(210, 22)
        Me.txtAlert.TabIndex = 2
        '
        'lblReference
        '
        Me.lblReference.Location = New System.Drawing.Point(295, 26)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(70, 22)
        Me.lblReference.Text = "Reference"
        '
        'txtReference
        '
        Me.txtReference.Location = New System.Drawing.Point(370, 26)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(205, 22)
        Me.txtReference.TabIndex = 3
        '
        'grpMessage
        '
        Me.grpMessage.Controls.Add(Me.lblMessage)
        Me.grpMessage.Controls.Add(Me.txtMessage)
        Me.grpMessage.Controls.Add(Me.lblCC)
        Me.grpMessage.Controls.Add(Me.txtCC)
        Me.grpMessage.Controls.Add(Me.chkSendCopy)
        Me.grpMessage.Controls.Add(Me.lblAttach)
        Me.grpMessage.Controls.Add(Me.txtAttach)
        Me.grpMessage.Location = New System.Drawing.Point(12, 169)
        Me.grpMessage.Name = "grpMessage"
        Me.grpMessage.Size = New System.Drawing.Size(590, 240)
        Me.grpMessage.Text = "Message"
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(10, 26)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(72, 22)
        Me.lblMessage.Text = "Text"
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(85, 26)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(490, 140)
        Me.txtMessage.TabIndex = 4
        '
        'lblCC
        '
        Me.lblCC.Location = New System.Drawing.Point(10, 176)
        Me.lblCC.Name = "lblCC"
        Me.lblCC.Size = New System.Drawing.Size(72, 22)
        Me.lblCC.Text = "Cc"
        '
        'txtCC
        '
        Me.txtCC.Location = New System.Drawing.Point(85, 176)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Size = New System.Drawing.Size(360, 22)
        Me.txtCC.TabIndex = 5
        '
        'chkSendCopy
        '
        Me.chkSendCopy.Location = New System.Drawing.Point(455, 176)
        Me.chkSendCopy.Name = "chkSendCopy"
        Me.chkSendCopy.Size = New System.Drawing.Size(120, 22)
        Me.chkSendCopy.TabIndex = 6
        Me.chkSendCopy.Text = "Send a copy"
        '
        'lblAttach
        '
        Me.lblAttach.Location = New System.Drawing.Point(10, 206)
        Me.lblAttach.Name = "lblAttach"
        Me.lblAttach.Size = New System.Drawing.Size(72, 22)
        Me.lblAttach.Text = "Attachment"
        '
        'txtAttach
        '
        Me.txtAttach.Location = New System.Drawing.Point(85, 206)
        Me.txtAttach.Name = "txtAttach"
        Me.txtAttach.Size = New System.Drawing.Size(490, 22)
        Me.txtAttach.TabIndex = 7
        '
        'grpOptions
        '
        Me.grpOptions.Controls.Add(Me.chkIncludeFooter)
        Me.grpOptions.Controls.Add(Me.chkIncludeSystemInfo)
        Me.grpOptions.Location = New System.Drawing.Point(12, 414)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Size = New System.Drawing.Size(590, 58)
        Me.grpOptions.Text = "Options"
        '
        'chkIncludeFooter
        '
        Me.chkIncludeFooter.Location = New System.Drawing.Point(10, 26)
        Me.chkIncludeFooter.Name = "chkIncludeFooter"
        Me.chkIncludeFooter.Size = New System.Drawing.Size(250, 22)
        Me.chkIncludeFooter.TabIndex = 8
        Me.chkIncludeFooter.Text = "Include the footer"
        '
        'chkIncludeSystemInfo
        '
        Me.chkIncludeSystemInfo.Location = New System.Drawing.Point(300, 26)
        Me.chkIncludeSystemInfo.Name = "chkIncludeSystemInfo"
        Me.chkIncludeSystemInfo.Size = New System.Drawing.Size(280, 22)
        Me.chkIncludeSystemInfo.TabIndex = 9
        Me.chkIncludeSystemInfo.Text = "Include system information"
        '
        'pbAttach
        '
        Me.pbAttach.Location = New System.Drawing.Point(12, 480)
        Me.pbAttach.Name = "pbAttach"
        Me.pbAttach.Size = New System.Drawing.Size(590, 20)
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(12, 508)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(350, 22)
        Me.lblStatus.Text = ""
        '
        'ButtonThree
        '
        Me.ButtonThree.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonThree.Location = New System.Drawing.Point(372, 545)
        Me.ButtonThree.Name = "ButtonThree"
        Me.ButtonThree.Size = New System.Drawing.Size(110, 32)
        Me.ButtonThree.TabIndex = 10
        Me.ButtonThree.Text = "Send"
        '
        'btnClose
        '
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(492, 545)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 32)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "Close"
        '
        'ConfiguredMailForm
        '
        Me.AcceptButton = Me.ButtonThree
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(615, 590)
        Me.Controls.Add(Me.ContentPanel)
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConfiguredMailForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configured Mail"
        Me.grpOptions.ResumeLayout(False)
        Me.grpMessage.ResumeLayout(False)
        Me.grpAlert.ResumeLayout(False)
        Me.grpSender.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHeading As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpSender As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblSenderName As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSenderName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents aj As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSenderAddress As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpAlert As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblAlert As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAlert As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblReference As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtReference As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpMessage As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblMessage As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtMessage As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCC As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkSendCopy As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblAttach As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAttach As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpOptions As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents chkIncludeFooter As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkIncludeSystemInfo As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pbAttach As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents lblStatus As DevComponents.DotNetBar.LabelX
End Class

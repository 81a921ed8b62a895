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
        Me.ControlAo = New DevComponents.DotNetBar.LabelX()
        Me.at = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ai = New DevComponents.DotNetBar.LabelX()
        Me.ControlAs = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.aj = New DevComponents.DotNetBar.LabelX()
        Me.ControlAq = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ar = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ak = New DevComponents.DotNetBar.LabelX()
        Me.ControlAm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.al = New DevComponents.DotNetBar.LabelX()
        Me.ControlAu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ax = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.aw = New DevComponents.DotNetBar.LabelX()
        Me.txtMessage = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ap = New DevComponents.DotNetBar.LabelX()
        Me.txtCC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkSendCopy = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.an = New DevComponents.DotNetBar.LabelX()
        Me.txtAttach = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ay = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.chkIncludeFooter = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkIncludeSystemInfo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pbAttach = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.av = New DevComponents.DotNetBar.LabelX()
        Me.ButtonThree = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonFour = New DevComponents.DotNetBar.ButtonX()
        Me.ContentPanel.SuspendLayout()
        Me.at.SuspendLayout()
        Me.ar.SuspendLayout()
        Me.ax.SuspendLayout()
        Me.ay.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.ControlAo)
        Me.ContentPanel.Controls.Add(Me.at)
        Me.ContentPanel.Controls.Add(Me.ar)
        Me.ContentPanel.Controls.Add(Me.ax)
        Me.ContentPanel.Controls.Add(Me.ay)
        Me.ContentPanel.Controls.Add(Me.pbAttach)
        Me.ContentPanel.Controls.Add(Me.av)
        Me.ContentPanel.Controls.Add(Me.ButtonThree)
        Me.ContentPanel.Controls.Add(Me.ButtonFour)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Name = "ContentPanel"
        '
        'ControlAo
        '
        Me.ControlAo.Location = New System.Drawing.Point(12, 8)
        Me.ControlAo.Name = "ControlAo"
        Me.ControlAo.Size = New System.Drawing.Size(590, 22)
        Me.ControlAo.Text = ""
        '
        'at
        '
        Me.at.Controls.Add(Me.ai)
        Me.at.Controls.Add(Me.ControlAs)
        Me.at.Controls.Add(Me.aj)
        Me.at.Controls.Add(Me.ControlAq)
        Me.at.Location = New System.Drawing.Point(12, 35)
        Me.at.Name = "at"
        Me.at.Size = New System.Drawing.Size(590, 62)
        Me.at.Text = "Sender"
        '
        'ai
        '
        Me.ai.Location = New System.Drawing.Point(10, 26)
        Me.ai.Name = "ai"
        Me.ai.Size = New System.Drawing.Size(60, 22)
        Me.ai.Text = "Name"
        '
        'ControlAs
        '
        Me.ControlAs.Location = New System.Drawing.Point(75, 26)
        Me.ControlAs.Name = "ControlAs"
        Me.ControlAs.Size = New System.Drawing.Size(210, 22)
        Me.ControlAs.TabIndex = 0
        '
        'aj
        '
        Me.aj.Location = New System.Drawing.Point(295, 26)
        Me.aj.Name = "aj"
        Me.aj.Size = New System.Drawing.Size(70, 22)
        Me.aj.Text = "Address"
        '
        'ControlAq
        '
        Me.ControlAq.Location = New System.Drawing.Point(370, 26)
        Me.ControlAq.Name = "ControlAq"
        Me.ControlAq.Size = New System.Drawing.Size(205, 22)
        Me.ControlAq.TabIndex = 1
        '
        'ar
        '
        Me.ar.Controls.Add(Me.ak)
        Me.ar.Controls.Add(Me.ControlAm)
        Me.ar.Controls.Add(Me.al)
        Me.ar.Controls.Add(Me.ControlAu)
        Me.ar.Location = New System.Drawing.Point(12, 102)
        Me.ar.Name = "ar"
        Me.ar.Size = New System.Drawing.Size(590, 62)
        Me.ar.Text = "Alert"
        '
        'ak
        '
        Me.ak.Location = New System.Drawing.Point(10, 26)
        Me.ak.Name = "ak"
        Me.ak.Size = New System.Drawing.Size(60, 22)
        Me.ak.Text = "Alert"
        '
        'ControlAm
        '
        Me.ControlAm.Location = New System.Drawing.Point(75, 26)
        Me.ControlAm.Name = "ControlAm"
        Me.ControlAm.Size = New System.Drawing.Size(210, 22)
        Me.ControlAm.TabIndex = 2
        '
        'al
        '
        Me.al.Location = New System.Drawing.Point(295, 26)
        Me.al.Name = "al"
        Me.al.Size = New System.Drawing.Size(70, 22)
        Me.al.Text = "Reference"
        '
        'ControlAu
        '
        Me.ControlAu.Location = New System.Drawing.Point(370, 26)
        Me.ControlAu.Name = "ControlAu"
        Me.ControlAu.Size = New System.Drawing.Size(205, 22)
        Me.ControlAu.TabIndex = 3
        '
        'ax
        '
        Me.ax.Controls.Add(Me.aw)
        Me.ax.Controls.Add(Me.txtMessage)
        Me.ax.Controls.Add(Me.ap)
        Me.ax.Controls.Add(Me.txtCC)
        Me.ax.Controls.Add(Me.chkSendCopy)
        Me.ax.Controls.Add(Me.an)
        Me.ax.Controls.Add(Me.txtAttach)
        Me.ax.Location = New System.Drawing.Point(12, 169)
        Me.ax.Name = "ax"
        Me.ax.Size = New System.Drawing.Size(590, 240)
        Me.ax.Text = "Message"
        '
        'aw
        '
        Me.aw.Location = New System.Drawing.Point(10, 26)
        Me.aw.Name = "aw"
        Me.aw.Size = New System.Drawing.Size(72, 22)
        Me.aw.Text = "Text"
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
        'ap
        '
        Me.ap.Location = New System.Drawing.Point(10, 176)
        Me.ap.Name = "ap"
        Me.ap.Size = New System.Drawing.Size(72, 22)
        Me.ap.Text = "Cc"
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
        'an
        '
        Me.an.Location = New System.Drawing.Point(10, 206)
        Me.an.Name = "an"
        Me.an.Size = New System.Drawing.Size(72, 22)
        Me.an.Text = "Attachment"
        '
        'txtAttach
        '
        Me.txtAttach.Location = New System.Drawing.Point(85, 206)
        Me.txtAttach.Name = "txtAttach"
        Me.txtAttach.Size = New System.Drawing.Size(490, 22)
        Me.txtAttach.TabIndex = 7
        '
        'ay
        '
        Me.ay.Controls.Add(Me.chkIncludeFooter)
        Me.ay.Controls.Add(Me.chkIncludeSystemInfo)
        Me.ay.Location = New System.Drawing.Point(12, 414)
        Me.ay.Name = "ay"
        Me.ay.Size = New System.Drawing.Size(590, 58)
        Me.ay.Text = "Options"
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
        'av
        '
        Me.av.Location = New System.Drawing.Point(12, 508)
        Me.av.Name = "av"
        Me.av.Size = New System.Drawing.Size(350, 22)
        Me.av.Text = ""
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
        'ButtonFour
        '
        Me.ButtonFour.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonFour.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonFour.Location = New System.Drawing.Point(492, 545)
        Me.ButtonFour.Name = "ButtonFour"
        Me.ButtonFour.Size = New System.Drawing.Size(110, 32)
        Me.ButtonFour.TabIndex = 11
        Me.ButtonFour.Text = "Close"
        '
        'ConfiguredMailForm
        '
        Me.AcceptButton = Me.ButtonThree
        Me.CancelButton = Me.ButtonFour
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
        Me.ay.ResumeLayout(False)
        Me.ax.ResumeLayout(False)
        Me.ar.ResumeLayout(False)
        Me.at.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ControlAo As DevComponents.DotNetBar.LabelX
    Friend WithEvents at As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ai As DevComponents.DotNetBar.LabelX
    Friend WithEvents ControlAs As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents aj As DevComponents.DotNetBar.LabelX
    Friend WithEvents ControlAq As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ar As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ak As DevComponents.DotNetBar.LabelX
    Friend WithEvents ControlAm As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents al As DevComponents.DotNetBar.LabelX
    Friend WithEvents ControlAu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ax As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents aw As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtMessage As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ap As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkSendCopy As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents an As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAttach As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ay As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents chkIncludeFooter As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkIncludeSystemInfo As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pbAttach As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents av As DevComponents.DotNetBar.LabelX
End Class

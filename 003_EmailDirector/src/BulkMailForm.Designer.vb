<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BulkMailForm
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
        Me.lblMessageProgress = New DevComponents.DotNetBar.LabelX()
        Me.MessageProgressBar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.lblRecipientProgress = New DevComponents.DotNetBar.LabelX()
        Me.RecipientProgressBar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.lblRecipients = New DevComponents.DotNetBar.LabelX()
        Me.lblStatistics = New DevComponents.DotNetBar.LabelX()
        Me.txtLog = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkContinueOnError = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkShutDown = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkCloseApp = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnSend = New DevComponents.DotNetBar.ButtonX()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'lblMessageProgress
        '
        Me.lblMessageProgress.Location = New System.Drawing.Point(15, 15)
        Me.lblMessageProgress.Name = "lblMessageProgress"
        Me.lblMessageProgress.Size = New System.Drawing.Size(100, 20)
        Me.lblMessageProgress.Text = "Message"
        '
        'MessageProgressBar
        '
        Me.MessageProgressBar.Location = New System.Drawing.Point(120, 15)
        Me.MessageProgressBar.Name = "MessageProgressBar"
        Me.MessageProgressBar.Size = New System.Drawing.Size(420, 20)
        '
        'lblRecipientProgress
        '
        Me.lblRecipientProgress.Location = New System.Drawing.Point(15, 45)
        Me.lblRecipientProgress.Name = "lblRecipientProgress"
        Me.lblRecipientProgress.Size = New System.Drawing.Size(100, 20)
        Me.lblRecipientProgress.Text = "Recipients"
        '
        'RecipientProgressBar
        '
        Me.RecipientProgressBar.Location = New System.Drawing.Point(120, 45)
        Me.RecipientProgressBar.Name = "RecipientProgressBar"
        Me.RecipientProgressBar.Size = New System.Drawing.Size(420, 20)
        '
        'lblRecipients
        '
        Me.lblRecipients.Location = New System.Drawing.Point(15, 75)
        Me.lblRecipients.Name = "lblRecipients"
        Me.lblRecipients.Size = New System.Drawing.Size(260, 20)
        '
        'lblStatistics
        '
        Me.lblStatistics.Location = New System.Drawing.Point(280, 75)
        Me.lblStatistics.Name = "lblStatistics"
        Me.lblStatistics.Size = New System.Drawing.Size(260, 20)
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(15, 105)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ReadOnly = True
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.Size = New System.Drawing.Size(525, 220)
        Me.txtLog.TabIndex = 0
        '
        'chkContinueOnError
        '
        Me.chkContinueOnError.Location = New System.Drawing.Point(15, 335)
        Me.chkContinueOnError.Name = "chkContinueOnError"
        Me.chkContinueOnError.Size = New System.Drawing.Size(400, 22)
        Me.chkContinueOnError.TabIndex = 1
        Me.chkContinueOnError.Text = "Continue on error"
        '
        'chkShutDown
        '
        Me.chkShutDown.Location = New System.Drawing.Point(15, 360)
        Me.chkShutDown.Name = "chkShutDown"
        Me.chkShutDown.Size = New System.Drawing.Size(400, 22)
        Me.chkShutDown.TabIndex = 2
        Me.chkShutDown.Text = "Shut down the computer when done"
        '
        'chkCloseApp
        '
        Me.chkCloseApp.Location = New System.Drawing.Point(15, 385)
        Me.chkCloseApp.Name = "chkCloseApp"
        Me.chkCloseApp.Size = New System.Drawing.Size(400, 22)
        Me.chkCloseApp.TabIndex = 3
        Me.chkCloseApp.Text = "Close the program when done"
        '
        'btnSend
        '
        Me.btnSend.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSend.Location = New System.Drawing.Point(310, 420)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(110, 30)
        Me.btnSend.TabIndex = 4
        Me.btnSend.Text = "Send"
        '
        'btnClose
        '
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(430, 420)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 30)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        '
        'BulkMailForm
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(555, 465)
        Me.Controls.Add(Me.lblMessageProgress)
        Me.Controls.Add(Me.MessageProgressBar)
        Me.Controls.Add(Me.lblRecipientProgress)
        Me.Controls.Add(Me.RecipientProgressBar)
        Me.Controls.Add(Me.lblRecipients)
        Me.Controls.Add(Me.lblStatistics)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.chkContinueOnError)
        Me.Controls.Add(Me.chkShutDown)
        Me.Controls.Add(Me.chkCloseApp)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnClose)
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "BulkMailForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bulk Mail"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lblMessageProgress As DevComponents.DotNetBar.LabelX
    Private WithEvents MessageProgressBar As DevComponents.DotNetBar.Controls.ProgressBarX
    Private WithEvents lblRecipientProgress As DevComponents.DotNetBar.LabelX
    Private WithEvents RecipientProgressBar As DevComponents.DotNetBar.Controls.ProgressBarX
    Private WithEvents lblRecipients As DevComponents.DotNetBar.LabelX
    Private WithEvents lblStatistics As DevComponents.DotNetBar.LabelX
    Private WithEvents txtLog As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents chkContinueOnError As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents chkShutDown As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents chkCloseApp As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents btnSend As DevComponents.DotNetBar.ButtonX
    Private WithEvents btnClose As DevComponents.DotNetBar.ButtonX
End Class

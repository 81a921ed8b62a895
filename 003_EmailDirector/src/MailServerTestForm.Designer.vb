<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MailServerTestForm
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
        Me.lblProtocol = New DevComponents.DotNetBar.LabelX()
        Me.cboProtocol = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblServer = New DevComponents.DotNetBar.LabelX()
        Me.txtServer = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPort = New DevComponents.DotNetBar.LabelX()
        Me.intPort = New DevComponents.Editors.IntegerInput()
        Me.chkStartTls = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblCertificateFormat = New DevComponents.DotNetBar.LabelX()
        Me.cboCertificateFormat = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblCertificateFolder = New DevComponents.DotNetBar.LabelX()
        Me.txtCertificateFolder = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPassword = New DevComponents.DotNetBar.LabelX()
        Me.txtPassword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOutput = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnTest = New DevComponents.DotNetBar.ButtonX()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'lblProtocol
        '
        Me.lblProtocol.Location = New System.Drawing.Point(15, 15)
        Me.lblProtocol.Name = "lblProtocol"
        Me.lblProtocol.Size = New System.Drawing.Size(130, 23)
        Me.lblProtocol.Text = "Protocol"
        '
        'cboProtocol
        '
        Me.cboProtocol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProtocol.Items.AddRange(New Object() {"", "", ""})
        Me.cboProtocol.Location = New System.Drawing.Point(150, 15)
        Me.cboProtocol.Name = "cboProtocol"
        Me.cboProtocol.Size = New System.Drawing.Size(150, 23)
        Me.cboProtocol.TabIndex = 0
        '
        'lblServer
        '
        Me.lblServer.Location = New System.Drawing.Point(15, 45)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.Size = New System.Drawing.Size(130, 23)
        Me.lblServer.Text = "Server"
        '
        'txtServer
        '
        Me.txtServer.Location = New System.Drawing.Point(150, 45)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(250, 23)
        Me.txtServer.TabIndex = 1
        '
        'lblPort
        '
        Me.lblPort.Location = New System.Drawing.Point(410, 45)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(40, 23)
        Me.lblPort.Text = "Port"
        '
        'intPort
        '
        Me.intPort.Location = New System.Drawing.Point(455, 45)
        Me.intPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.intPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.intPort.Name = "intPort"
        Me.intPort.Size = New System.Drawing.Size(85, 23)
        Me.intPort.TabIndex = 2
        Me.intPort.Value = 25
        '
        'chkStartTls
        '
        Me.chkStartTls.Location = New System.Drawing.Point(150, 75)
        Me.chkStartTls.Name = "chkStartTls"
        Me.chkStartTls.Size = New System.Drawing.Size(250, 23)
        Me.chkStartTls.TabIndex = 3
        Me.chkStartTls.Text = "STARTTLS"
        '
        'lblCertificateFormat
        '
        Me.lblCertificateFormat.Location = New System.Drawing.Point(15, 105)
        Me.lblCertificateFormat.Name = "lblCertificateFormat"
        Me.lblCertificateFormat.Size = New System.Drawing.Size(130, 23)
        Me.lblCertificateFormat.Text = "Certificate format"
        '
        'cboCertificateFormat
        '
        Me.cboCertificateFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCertificateFormat.Items.AddRange(New Object() {"", "", "", ""})
        Me.cboCertificateFormat.Location = New System.Drawing.Point(150, 105)
        Me.cboCertificateFormat.Name = "cboCertificateFormat"
        Me.cboCertificateFormat.Size = New System.Drawing.Size(150, 23)
        Me.cboCertificateFormat.TabIndex = 4
        '
        'lblCertificateFolder
        '
        Me.lblCertificateFolder.Location = New System.Drawing.Point(15, 135)
        Me.lblCertificateFolder.Name = "lblCertificateFolder"
        Me.lblCertificateFolder.Size = New System.Drawing.Size(130, 23)
        Me.lblCertificateFolder.Text = "Certificate folder"
        '
        'txtCertificateFolder
        '
        Me.txtCertificateFolder.Location = New System.Drawing.Point(150, 135)
        Me.txtCertificateFolder.Name = "txtCertificateFolder"
        Me.txtCertificateFolder.Size = New System.Drawing.Size(390, 23)
        Me.txtCertificateFolder.TabIndex = 5
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(15, 165)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(130, 23)
        Me.lblPassword.Text = "PFX password"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(150, 165)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(250, 23)
        Me.txtPassword.TabIndex = 6
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtOutput
        '
        Me.txtOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtOutput.ForeColor = System.Drawing.Color.White
        Me.txtOutput.Location = New System.Drawing.Point(15, 200)
        Me.txtOutput.Multiline = True
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.ReadOnly = True
        Me.txtOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOutput.Size = New System.Drawing.Size(525, 210)
        Me.txtOutput.TabIndex = 7
        '
        'btnTest
        '
        Me.btnTest.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnTest.Location = New System.Drawing.Point(310, 425)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(110, 30)
        Me.btnTest.TabIndex = 8
        Me.btnTest.Text = "Test"
        '
        'btnClose
        '
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(430, 425)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 30)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        '
        'MailServerTestForm
        '
        Me.AcceptButton = Me.btnTest
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(555, 470)
        Me.Controls.Add(Me.lblProtocol)
        Me.Controls.Add(Me.cboProtocol)
        Me.Controls.Add(Me.lblServer)
        Me.Controls.Add(Me.txtServer)
        Me.Controls.Add(Me.lblPort)
        Me.Controls.Add(Me.intPort)
        Me.Controls.Add(Me.chkStartTls)
        Me.Controls.Add(Me.lblCertificateFormat)
        Me.Controls.Add(Me.cboCertificateFormat)
        Me.Controls.Add(Me.lblCertificateFolder)
        Me.Controls.Add(Me.txtCertificateFolder)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtOutput)
        Me.Controls.Add(Me.btnTest)
        Me.Controls.Add(Me.btnClose)
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MailServerTestForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mail Server Test"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lblProtocol As DevComponents.DotNetBar.LabelX
    Private WithEvents cboProtocol As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents lblServer As DevComponents.DotNetBar.LabelX
    Private WithEvents txtServer As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents lblPort As DevComponents.DotNetBar.LabelX
    Private WithEvents intPort As DevComponents.Editors.IntegerInput
    Private WithEvents chkStartTls As DevComponents.DotNetBar.Controls.CheckBoxX
    Private WithEvents lblCertificateFormat As DevComponents.DotNetBar.LabelX
    Private WithEvents cboCertificateFormat As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents lblCertificateFolder As DevComponents.DotNetBar.LabelX
    Private WithEvents txtCertificateFolder As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents lblPassword As DevComponents.DotNetBar.LabelX
    Private WithEvents txtPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txtOutput As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents btnTest As DevComponents.DotNetBar.ButtonX
    Private WithEvents btnClose As DevComponents.DotNetBar.ButtonX
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RecordsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        InitializeComponent()
        AddHandler DeleteButton.Click, AddressOf DeleteButton_Click
    End Sub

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
        Me.AttachmentListSelector = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.DeleteButton = New DevComponents.DotNetBar.ButtonX()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.AttachmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AttachmentPath = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AttachmentListSelector
        '
        Me.AttachmentListSelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AttachmentListSelector.Location = New System.Drawing.Point(12, 12)
        Me.AttachmentListSelector.Name = "AttachmentListSelector"
        Me.AttachmentListSelector.Size = New System.Drawing.Size(470, 24)
        Me.AttachmentListSelector.TabIndex = 0
        '
        'DeleteButton
        '
        Me.DeleteButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DeleteButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.DeleteButton.Location = New System.Drawing.Point(492, 10)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.DeleteButton.Size = New System.Drawing.Size(100, 28)
        Me.DeleteButton.TabIndex = 1
        Me.DeleteButton.Text = "Delete"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AttachmentName, Me.AttachmentPath})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 48)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(580, 300)
        Me.DataGridView1.TabIndex = 2
        '
        'AttachmentName
        '
        Me.AttachmentName.HeaderText = "Attachment"
        Me.AttachmentName.Name = "AttachmentName"
        '
        'AttachmentPath
        '
        Me.AttachmentPath.HeaderText = "Path"
        Me.AttachmentPath.Name = "AttachmentPath"
        '
        'RecordsForm
        '
        Me.ClientSize = New System.Drawing.Size(604, 360)
        Me.Controls.Add(Me.AttachmentListSelector)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.DataGridView1)
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RecordsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Attachments"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents AttachmentListSelector As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents DeleteButton As DevComponents.DotNetBar.ButtonX
    Private WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Private WithEvents AttachmentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents AttachmentPath As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

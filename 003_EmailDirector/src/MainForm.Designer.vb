<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        InitializeComponent()
        AddHandler Office2007BlackStyle.Click, AddressOf ApplyLightBlueTheme
        AddHandler Office2007BlueStyle.Click, AddressOf ApplyDeepBlueTheme
        AddHandler Office2007SilverStyle.Click, AddressOf ApplyBlackTheme
        AddHandler Office2010BlackStyle.Click, AddressOf ApplySilverTheme
        AddHandler Office2010BlueStyle.Click, AddressOf ApplyDefaultTheme
        AddHandler _homeButton.Click, AddressOf OpenAttachment
        AddHandler _programFolderButton.Click, AddressOf OpenAppFolder
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._homeRibbonBar = New DevComponents.DotNetBar.RibbonBar()
        Me.mnuBulkMailForm = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuConfiguredMailForm = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuEmailCheckForm = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuMailServerTestForm = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuRecordsForm = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuImportForm = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuImportProgressForm = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuTreeSettingsForm = New DevComponents.DotNetBar.ButtonItem()
        Me._toolBar = New DevComponents.DotNetBar.Bar()
        Me.mnuOptionsForm = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuOptionsForm2 = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuComboItemsForm = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuComboItemsForm2 = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuComboItemsForm3 = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuBackupDialog = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuRestore = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuClockTabsForm = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuConfirmationDialog = New DevComponents.DotNetBar.ButtonItem()
        Me._viewRibbonBar = New DevComponents.DotNetBar.RibbonBar()
        Me.Office2007BlackStyle = New DevComponents.DotNetBar.ButtonItem()
        Me.Office2007BlueStyle = New DevComponents.DotNetBar.ButtonItem()
        Me.Office2007SilverStyle = New DevComponents.DotNetBar.ButtonItem()
        Me.Office2010BlackStyle = New DevComponents.DotNetBar.ButtonItem()
        Me.Office2010BlueStyle = New DevComponents.DotNetBar.ButtonItem()
        Me.TabGroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txtFilePath = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.AttachmentSelector = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me._homeButton = New DevComponents.DotNetBar.ButtonX()
        Me._programFolderButton = New DevComponents.DotNetBar.ButtonX()
        Me.btnSaveAttachments = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.TabGroupPanel1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        '_homeRibbonBar
        '
        Me._homeRibbonBar.Dock = System.Windows.Forms.DockStyle.Top
        Me._homeRibbonBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuBulkMailForm, Me.mnuConfiguredMailForm, Me.mnuEmailCheckForm, Me.mnuMailServerTestForm, Me.mnuRecordsForm, Me.mnuImportForm, Me.mnuImportProgressForm, Me.mnuTreeSettingsForm})
        Me._homeRibbonBar.Location = New System.Drawing.Point(0, 0)
        Me._homeRibbonBar.Name = "_homeRibbonBar"
        Me._homeRibbonBar.Size = New System.Drawing.Size(904, 30)
        Me._homeRibbonBar.TabIndex = 0
        '
        'mnuBulkMailForm
        '
        Me.mnuBulkMailForm.Name = "mnuBulkMailForm"
        Me.mnuBulkMailForm.Text = "Bulk Mail"
        '
        'mnuConfiguredMailForm
        '
        Me.mnuConfiguredMailForm.Name = "mnuConfiguredMailForm"
        Me.mnuConfiguredMailForm.Text = "Configured Mail"
        '
        'mnuEmailCheckForm
        '
        Me.mnuEmailCheckForm.Name = "mnuEmailCheckForm"
        Me.mnuEmailCheckForm.Text = "Email Check"
        '
        'mnuMailServerTestForm
        '
        Me.mnuMailServerTestForm.Name = "mnuMailServerTestForm"
        Me.mnuMailServerTestForm.Text = "Server Test"
        '
        'mnuRecordsForm
        '
        Me.mnuRecordsForm.Name = "mnuRecordsForm"
        Me.mnuRecordsForm.Text = "Attachments"
        '
        'mnuImportForm
        '
        Me.mnuImportForm.Name = "mnuImportForm"
        Me.mnuImportForm.Text = "Personalization"
        '
        'mnuImportProgressForm
        '
        Me.mnuImportProgressForm.Name = "mnuImportProgressForm"
        Me.mnuImportProgressForm.Text = "Import Progress"
        '
        'mnuTreeSettingsForm
        '
        Me.mnuTreeSettingsForm.Name = "mnuTreeSettingsForm"
        Me.mnuTreeSettingsForm.Text = "Address Book"
        '
        '_toolBar
        '
        Me._toolBar.Dock = System.Windows.Forms.DockStyle.Top
        Me._toolBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuOptionsForm, Me.mnuOptionsForm2, Me.mnuComboItemsForm, Me.mnuComboItemsForm2, Me.mnuComboItemsForm3, Me.mnuBackupDialog, Me.mnuRestore, Me.mnuClockTabsForm, Me.mnuConfirmationDialog})
        Me._toolBar.Location = New System.Drawing.Point(0, 30)
        Me._toolBar.Name = "_toolBar"
        Me._toolBar.Size = New System.Drawing.Size(904, 30)
        Me._toolBar.TabIndex = 1
        '
        'mnuOptionsForm
        '
        Me.mnuOptionsForm.Name = "mnuOptionsForm"
        Me.mnuOptionsForm.Text = "Account"
        '
        'mnuOptionsForm2
        '
        Me.mnuOptionsForm2.Name = "mnuOptionsForm2"
        Me.mnuOptionsForm2.Text = "Account Settings"
        '
        'mnuComboItemsForm
        '
        Me.mnuComboItemsForm.Name = "mnuComboItemsForm"
        Me.mnuComboItemsForm.Text = "Combo Items"
        '
        'mnuComboItemsForm2
        '
        Me.mnuComboItemsForm2.Name = "mnuComboItemsForm2"
        Me.mnuComboItemsForm2.Text = "Combo Items 2"
        '
        'mnuComboItemsForm3
        '
        Me.mnuComboItemsForm3.Name = "mnuComboItemsForm3"
        Me.mnuComboItemsForm3.Text = "Combo Items 3"
        '
        'mnuBackupDialog
        '
        Me.mnuBackupDialog.Name = "mnuBackupDialog"
        Me.mnuBackupDialog.Text = "Backup"
        '
        'mnuRestore
        '
        Me.mnuRestore.Name = "mnuRestore"
        Me.mnuRestore.Text = "Restore"
        '
        'mnuClockTabsForm
        '
        Me.mnuClockTabsForm.Name = "mnuClockTabsForm"
        Me.mnuClockTabsForm.Text = "Clock"
        '
        'mnuConfirmationDialog
        '
        Me.mnuConfirmationDialog.Name = "mnuConfirmationDialog"
        Me.mnuConfirmationDialog.Text = "About"
        '
        '_viewRibbonBar
        '
        Me._viewRibbonBar.Dock = System.Windows.Forms.DockStyle.Top
        Me._viewRibbonBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Office2007BlackStyle, Me.Office2007BlueStyle, Me.Office2007SilverStyle, Me.Office2010BlackStyle, Me.Office2010BlueStyle})
        Me._viewRibbonBar.Location = New System.Drawing.Point(0, 60)
        Me._viewRibbonBar.Name = "_viewRibbonBar"
        Me._viewRibbonBar.Size = New System.Drawing.Size(904, 30)
        Me._viewRibbonBar.TabIndex = 2
        '
        'Office2007BlackStyle
        '
        Me.Office2007BlackStyle.Name = "Office2007BlackStyle"
        Me.Office2007BlackStyle.Text = "Light Blue"
        '
        'Office2007BlueStyle
        '
        Me.Office2007BlueStyle.Name = "Office2007BlueStyle"
        Me.Office2007BlueStyle.Text = "Deep Blue"
        '
        'Office2007SilverStyle
        '
        Me.Office2007SilverStyle.Name = "Office2007SilverStyle"
        Me.Office2007SilverStyle.Text = "Black"
        '
        'Office2010BlackStyle
        '
        Me.Office2010BlackStyle.Name = "Office2010BlackStyle"
        Me.Office2010BlackStyle.Text = "Silver"
        '
        'Office2010BlueStyle
        '
        Me.Office2010BlueStyle.Checked = True
        Me.Office2010BlueStyle.Name = "Office2010BlueStyle"
        Me.Office2010BlueStyle.Text = "Default"
        '
        'TabGroupPanel1
        '
        Me.TabGroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.TabGroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.TabGroupPanel1.Controls.Add(Me.PanelEx1)
        Me.TabGroupPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabGroupPanel1.Location = New System.Drawing.Point(0, 90)
        Me.TabGroupPanel1.Name = "TabGroupPanel1"
        Me.TabGroupPanel1.Padding = New System.Windows.Forms.Padding(6, 22, 6, 6)
        Me.TabGroupPanel1.Size = New System.Drawing.Size(904, 126)
        Me.TabGroupPanel1.TabIndex = 3
        Me.TabGroupPanel1.Text = "Message file and attachment"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.txtFilePath)
        Me.PanelEx1.Controls.Add(Me.AttachmentSelector)
        Me.PanelEx1.Controls.Add(Me._homeButton)
        Me.PanelEx1.Controls.Add(Me._programFolderButton)
        Me.PanelEx1.Controls.Add(Me.btnSaveAttachments)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(6, 22)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(892, 98)
        Me.PanelEx1.TabIndex = 0
        '
        'txtFilePath
        '
        Me.txtFilePath.Border.Class = "TextBoxBorder"
        Me.txtFilePath.Location = New System.Drawing.Point(12, 14)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(430, 22)
        Me.txtFilePath.TabIndex = 0
        '
        'AttachmentSelector
        '
        Me.AttachmentSelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AttachmentSelector.Location = New System.Drawing.Point(452, 14)
        Me.AttachmentSelector.Name = "AttachmentSelector"
        Me.AttachmentSelector.Size = New System.Drawing.Size(220, 22)
        Me.AttachmentSelector.TabIndex = 1
        '
        '_homeButton
        '
        Me._homeButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me._homeButton.Location = New System.Drawing.Point(682, 12)
        Me._homeButton.Name = "_homeButton"
        Me._homeButton.Size = New System.Drawing.Size(90, 26)
        Me._homeButton.TabIndex = 2
        Me._homeButton.Text = "Open"
        '
        '_programFolderButton
        '
        Me._programFolderButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me._programFolderButton.Location = New System.Drawing.Point(782, 12)
        Me._programFolderButton.Name = "_programFolderButton"
        Me._programFolderButton.Size = New System.Drawing.Size(104, 26)
        Me._programFolderButton.TabIndex = 3
        Me._programFolderButton.Text = "Program Folder"
        '
        'btnSaveAttachments
        '
        Me.btnSaveAttachments.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSaveAttachments.Location = New System.Drawing.Point(682, 46)
        Me.btnSaveAttachments.Name = "btnSaveAttachments"
        Me.btnSaveAttachments.Size = New System.Drawing.Size(204, 26)
        Me.btnSaveAttachments.TabIndex = 4
        Me.btnSaveAttachments.Text = "Save Attachments"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx2.Location = New System.Drawing.Point(0, 216)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(904, 24)
        Me.PanelEx2.TabIndex = 4
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(904, 240)
        Me.Controls.Add(Me.TabGroupPanel1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me._viewRibbonBar)
        Me.Controls.Add(Me._toolBar)
        Me.Controls.Add(Me._homeRibbonBar)
        Me.EnableGlass = False
        Me.MinimumSize = New System.Drawing.Size(920, 279)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email Director"
        Me.TabGroupPanel1.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Private _homeExpandPanel As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Private _homeRibbonBar As DevComponents.DotNetBar.RibbonBar
    Private _homeButton As DevComponents.DotNetBar.ButtonX
    Private _programFolderButton As DevComponents.DotNetBar.ButtonX
    Private _insertRibbonBar As DevComponents.DotNetBar.RibbonBar
    Private _layoutRibbonBar As DevComponents.DotNetBar.RibbonBar
    Private _viewRibbonBar As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Private _footerOkButton As DevComponents.DotNetBar.ButtonX
    Private _footerCancelButton As DevComponents.DotNetBar.ButtonX
    Private _footerApplyButton As DevComponents.DotNetBar.ButtonX
    Private _fileMenuContainer As DevComponents.DotNetBar.ItemContainer
    Private _editMenuContainer As DevComponents.DotNetBar.ItemContainer
    Private _newItem As DevComponents.DotNetBar.ButtonItem
    Private _openItem As DevComponents.DotNetBar.ButtonItem
    Private _saveItem As DevComponents.DotNetBar.ButtonItem
    Private _saveAsItem As DevComponents.DotNetBar.ButtonItem
    Private _printItem As DevComponents.DotNetBar.ButtonItem
    Private _exitItem As DevComponents.DotNetBar.ButtonItem
    Private _undoItem As DevComponents.DotNetBar.ButtonItem
    Private _redoItem As DevComponents.DotNetBar.ButtonItem
    Private _toolsContainer As DevComponents.DotNetBar.ItemContainer
    Private _zoomInItem As DevComponents.DotNetBar.ButtonItem
    Private _zoomOutItem As DevComponents.DotNetBar.ButtonItem
    Private _fitItem As DevComponents.DotNetBar.ButtonItem
    Private _gridItem As DevComponents.DotNetBar.ButtonItem
    Private _rulerItem As DevComponents.DotNetBar.ButtonItem
    Private _guideItem As DevComponents.DotNetBar.ButtonItem
    Private _snapItem As DevComponents.DotNetBar.ButtonItem
    Private _previewItem As DevComponents.DotNetBar.ButtonItem
    Private _helpItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuConfirmationDialog As DevComponents.DotNetBar.ButtonItem
    Private _searchTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _searchLabel As DevComponents.DotNetBar.LabelX
    Private _fontLabel As DevComponents.DotNetBar.LabelX
    Private _sizeLabel As DevComponents.DotNetBar.LabelX
    Private _fontComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _colorLabel As DevComponents.DotNetBar.LabelX
    Private _nameTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Private _colorComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _styleLabel As DevComponents.DotNetBar.LabelX
    Private _styleComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _styleNormalItem As DevComponents.Editors.ComboItem
    Private _styleBoldItem As DevComponents.Editors.ComboItem
    Private _styleItalicItem As DevComponents.Editors.ComboItem
    Private _unitLabel As DevComponents.DotNetBar.LabelX
    Private _unitComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _unitMmItem As DevComponents.Editors.ComboItem
    Private _unitInchItem As DevComponents.Editors.ComboItem
    Private _autoSaveCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
    Private _languageComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private _recentItem As DevComponents.DotNetBar.ButtonItem
    Private _pinItem As DevComponents.DotNetBar.ButtonItem
    Private _toolBar As DevComponents.DotNetBar.Bar
    Private _cutItem As DevComponents.DotNetBar.ButtonItem
    Private _copyItem As DevComponents.DotNetBar.ButtonItem
    Private _pasteItem As DevComponents.DotNetBar.ButtonItem
    Private _deleteItem As DevComponents.DotNetBar.ButtonItem
    Private _selectAllItem As DevComponents.DotNetBar.ButtonItem
    Private _findItem As DevComponents.DotNetBar.ButtonItem
    Private _replaceItem As DevComponents.DotNetBar.ButtonItem
    Private _refreshItem As DevComponents.DotNetBar.ButtonItem
    Private _hoverTooltip As DevComponents.DotNetBar.SuperTooltip
    Private _contextMenuItem As DevComponents.DotNetBar.ButtonItem
    Private _backgroundRibbonBar As DevComponents.DotNetBar.RibbonBar
    Private _alignLeftItem As DevComponents.DotNetBar.ButtonItem
    Private _alignCenterItem As DevComponents.DotNetBar.ButtonItem
    Private _alignRightItem As DevComponents.DotNetBar.ButtonItem
    Private _alignJustifyItem As DevComponents.DotNetBar.ButtonItem
    Private _fontsExpandPanel As DevComponents.DotNetBar.ExpandablePanel
    Private _fontsItemPanel As DevComponents.DotNetBar.ItemPanel
    Private _colorsExpandPanel As DevComponents.DotNetBar.ExpandablePanel
    Private _colorsItemPanel As DevComponents.DotNetBar.ItemPanel
    Private _sizesExpandPanel As DevComponents.DotNetBar.ExpandablePanel
    Private _sizesItemPanel As DevComponents.DotNetBar.ItemPanel
    Private _stylesExpandPanel As DevComponents.DotNetBar.ExpandablePanel
    Private _stylesItemPanel As DevComponents.DotNetBar.ItemPanel
    Private _symbolsExpandPanel As DevComponents.DotNetBar.ExpandablePanel
    Private _symbolsItemPanel As DevComponents.DotNetBar.ItemPanel
    Private _symbolArrowItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolStarItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolHeartItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolCheckItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolCrossItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolPlusItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolMinusItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolDotItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolSquareItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolCircleItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolTriangleItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolDiamondItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolLineItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolCurveItem As DevComponents.DotNetBar.ButtonItem
    Private _symbolWaveItem As DevComponents.DotNetBar.ButtonItem
    Private _sizeSmallItem As DevComponents.Editors.ComboItem
    Private _sizeMediumItem As DevComponents.Editors.ComboItem
    Private _sizeLargeItem As DevComponents.Editors.ComboItem
    Private _layerUpItem As DevComponents.DotNetBar.ButtonItem
    Private _layerDownItem As DevComponents.DotNetBar.ButtonItem
    Private _groupItem As DevComponents.DotNetBar.ButtonItem
    Private _ungroupItem As DevComponents.DotNetBar.ButtonItem
    Private _lockItem As DevComponents.DotNetBar.ButtonItem
    Private _unlockItem As DevComponents.DotNetBar.ButtonItem
    Private _flipHorizontalItem As DevComponents.DotNetBar.ButtonItem
    Private _flipVerticalItem As DevComponents.DotNetBar.ButtonItem
    Private _rotateItem As DevComponents.DotNetBar.ButtonItem
    Private _mirrorItem As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents TabGroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtFilePath As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnSaveAttachments As DevComponents.DotNetBar.ButtonX
    Friend WithEvents AttachmentSelector As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Office2007BlackStyle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Office2007BlueStyle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Office2007SilverStyle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Office2010BlackStyle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Office2010BlueStyle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuComboItemsForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuComboItemsForm2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuComboItemsForm3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuOptionsForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuOptionsForm2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuBulkMailForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuConfiguredMailForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuEmailCheckForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuMailServerTestForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuBackupDialog As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuRestore As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuClockTabsForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuTreeSettingsForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuRecordsForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuImportForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuImportProgressForm As DevComponents.DotNetBar.ButtonItem

    Friend StatusMessage As String
End Class

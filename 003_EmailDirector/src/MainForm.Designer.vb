<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        InitializeComponent()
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
    Private _homePanel As DevComponents.DotNetBar.PanelEx
    Private _homeRibbonBar As DevComponents.DotNetBar.RibbonBar
    Private _homeButton As DevComponents.DotNetBar.ButtonX
    Private _homeSecondButton As DevComponents.DotNetBar.ButtonX
    Private _insertRibbonBar As DevComponents.DotNetBar.RibbonBar
    Private _layoutRibbonBar As DevComponents.DotNetBar.RibbonBar
    Private _viewRibbonBar As DevComponents.DotNetBar.RibbonBar
    Private _footerPanel As DevComponents.DotNetBar.PanelEx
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
    Private _aboutItem As DevComponents.DotNetBar.ButtonItem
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

    Friend StatusMessage As String
End Class

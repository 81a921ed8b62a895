' A tabbed DotNetBar Office 2007 window. Its constructor first stores a new PrintDocument, then
' builds the window and attaches the Copy, Save and Print radial menu items to the CopyText,
' SaveText and PrintText handlers. The remaining members are thin accessors that hand out the
' form's controls and its print document, so other code in the class reaches the controls through
' them. Dispose releases the designer component container before the base form is disposed.
Imports DevComponents.DotNetBar

Partial Public Class ClockTabsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Private _analogClock As DevComponents.DotNetBar.Controls.AnalogClockControl

    Private _mainTabControl As DevComponents.DotNetBar.TabControl
    Private _tabPanelOne As TabControlPanel
    Private _tabItemOne As TabItem
    Private _labelOne As LabelX
    Private _tabPanelTwo As TabControlPanel
    Private _tabItemTwo As TabItem
    Private _labelTwo As LabelX
    Private _tabPanelThree As TabControlPanel
    Private _tabItemThree As TabItem
    Private _labelThree As LabelX
    Private _tabPanelFour As TabControlPanel
    Private _tabItemFour As TabItem
    Private _labelFour As LabelX
    Private _tabPanelFive As TabControlPanel
    Private _tabItemFive As TabItem
    Private _tabPanelSix As TabControlPanel
    Private _inputBox As TextBox
    Private _tabItemSix As TabItem
    Private _tabPanelSeven As TabControlPanel
    Private _tabItemSeven As TabItem
    Private _panelOne As PanelEx
    Private _infoLabelOne As LabelX
    Private _tabPanelEight As TabControlPanel
    Private _tabItemEight As TabItem
    Private _infoLabelTwo As LabelX
    Private _buttonOne As ButtonX
    Private _infoTextBox As TextBox
    Private _markerOne As PanelEx
    Private _markerTwo As PanelEx
    Private _markerThree As PanelEx
    Private _panelFive As PanelEx
    Private _panelSix As PanelEx
    Private _radialMenu As DevComponents.DotNetBar.RadialMenu
    Private _copyItem As DevComponents.DotNetBar.RadialMenuItem
    Private _saveItem As DevComponents.DotNetBar.RadialMenuItem
    Private _printItem As DevComponents.DotNetBar.RadialMenuItem

    Private _workerThread As System.Threading.Thread
    ''' <summary>
    ''' Starts True when the form is constructed, and _pendingPrintText starts as an empty string
    ''' rather than Nothing.
    ''' </summary>
    Private _isReady As Boolean = True
    Private _pendingPrintText As String = String.Empty
    Friend _cachedValue As String

    Public Sub New()

        ' A new print document is assigned here, before BuildWindow is called.
        Me.SetReportDocument(New System.Drawing.Printing.PrintDocument)
        BuildWindow()

    End Sub

    ''' <summary>
    ''' Builds the window and joins the Copy, Save and Print items to their jobs.
    ''' </summary>
    Private Sub BuildWindow()
        InitializeComponent()
        ' The menu item fields have no initializer, so the handlers are attached only after
        ' InitializeComponent has run, because AddHandler on a Nothing item would throw a
        ' NullReferenceException.
        AddHandler _copyItem.Click, AddressOf CopyText
        AddHandler _saveItem.Click, AddressOf SaveText
        AddHandler _printItem.Click, AddressOf PrintText
    End Sub

    Private Sub SetReportDocument(ByVal document As System.Drawing.Printing.PrintDocument)
        _printDocument = document
    End Sub

    ''' <summary>
    ''' Because this is Friend, other code in the same assembly gets the very PrintDocument instance
    ''' stored by the constructor, not a new one.
    ''' </summary>
    Friend Function GetReportDocument() As System.Drawing.Printing.PrintDocument
        Return _printDocument
    End Function

    ''' <summary>
    ''' The report: the text of the report box.
    ''' </summary>
    Private Function GetReportText() As String
        ' Reads the box's Text on every call, so the report shows the current contents rather than
        ' a copy taken earlier.
        Return GetInputBox().Text
    End Function

    Private Function GetInputBox() As TextBox
        Return _inputBox
    End Function

    Private Function GetTabControl() As DevComponents.DotNetBar.TabControl
        Return _mainTabControl
    End Function

    Private Function GetStepsProgress() As ProgressSteps
        Return _progressSteps
    End Function

    Private Function GetStepPanel() As PanelEx
        Return _stepPanel
    End Function

    Private Function GetLabelOne() As LabelX
        Return _labelOne
    End Function

    Private Function GetLabelTwo() As LabelX
        Return _labelTwo
    End Function

    Private Function GetLabelThree() As LabelX
        Return _labelThree
    End Function

    Private Function GetLabelFour() As LabelX
        Return _labelFour
    End Function

    Private Function GetMarkerOne() As PanelEx
        Return _markerOne
    End Function

    Private Function GetMarkerTwo() As PanelEx
        Return _markerTwo
    End Function

    Private Function GetMarkerThree() As PanelEx
        Return _markerThree
    End Function

    Private Function GetInfoLabelOne() As LabelX
        Return _infoLabelOne
    End Function

    Private Function GetInfoLabelTwo() As LabelX
        Return _infoLabelTwo
    End Function

    ''' <summary>
    ''' Despite the name, this returns the TextBox field _infoTextBox, not a LabelX.
    ''' </summary>
    Private Function GetInfoLabelThree() As TextBox
        Return _infoTextBox
    End Function

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' _components may be Nothing, hence the check. When disposing is False, as when called
            ' from a finalizer, the managed components are left alone.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is always disposed, even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

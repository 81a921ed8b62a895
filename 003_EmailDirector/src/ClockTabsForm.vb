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
    Private _labelFive As LabelX
    Private _tabPanelEight As TabControlPanel
    Private _tabItemEight As TabItem
    Private _labelSix As LabelX
    Private _buttonOne As ButtonX
    Private _textBoxTwo As TextBox
    Private _panelTwo As PanelEx
    Private _panelThree As PanelEx
    Private _panelFour As PanelEx
    Private _panelFive As PanelEx
    Private _panelSix As PanelEx
    Private _radialMenu As DevComponents.DotNetBar.RadialMenu
    Private _radialMenuItemOne As DevComponents.DotNetBar.RadialMenuItem
    Private _radialMenuItemTwo As DevComponents.DotNetBar.RadialMenuItem
    Private _radialMenuItemThree As DevComponents.DotNetBar.RadialMenuItem

    Private _workerThread As System.Threading.Thread
    Private _isReady As Boolean = True
    ''' <summary>
    ''' Starts as an empty string rather than Nothing.
    ''' </summary>
    Private _pendingPrintText As String = String.Empty
    Friend _cachedValue As String

    Public Sub New()

        ' A new print document is assigned here, before IntelliThreading is called.
        Me.SetReportDocument(New System.Drawing.Printing.PrintDocument)
        IntelliThreading()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures the base Dispose always runs, even if disposing the container
        ' throws, so the form's own resources are still released.
        Try
            ' Owned components are disposed only on an explicit Dispose call. On the finalizer
            ' path they may already be finalized. The Nothing check covers a form whose container
            ' was never created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

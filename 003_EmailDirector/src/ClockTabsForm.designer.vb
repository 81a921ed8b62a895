Partial Class ClockTabsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents _radialMenu2 As DevComponents.DotNetBar.RadialMenuItem
    Private WithEvents _panelSeven As DevComponents.DotNetBar.PanelEx
    Private WithEvents _progressSteps As DevComponents.DotNetBar.ProgressSteps
    Private WithEvents _stepItemOne As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepItemTwo As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepItemThree As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepFour As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepFive As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepItemSix As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepItemSeven As DevComponents.DotNetBar.StepItem
    Private WithEvents _stepEight As DevComponents.DotNetBar.StepItem
    Private WithEvents _printDocument As System.Drawing.Printing.PrintDocument
End Class

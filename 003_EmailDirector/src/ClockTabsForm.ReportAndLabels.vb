' Copies, saves or prints the form's report text, and fills footer labels and toggles markers.
' Each of the three export actions first checks that GetReportText is not blank. Each then reports
' the outcome with a toast over the tab control: info on success, warn when the text is blank,
' fail on any exception. Printing stores the composed text in _pendingPrintText, which
' PrintReportPage then uses up page by page. The remaining helpers enable or disable controls, set
' label text from FooterTextModule, and show a marker when a label's text contains a lookup
' string.
Imports System.IO
Imports System.Text
Imports DevComponents.DotNetBar

Partial Class ClockTabsForm
    Inherits Office2007Form

    Private Sub CopyText(sender As Object, e As EventArgs)
        Try
            ' Text made only of whitespace counts as blank and leads to the warn toast.
            ' GetReportText is read again when the output is composed.
            If String.IsNullOrWhiteSpace(GetReportText()) = False Then
                ' The output is a lookup string, the form caption, the same lookup string, then
                ' the report text. Save and print build the same layout with their own lookup
                ' keys.
                Clipboard.SetText(TextLookup.GetText("", 8) & Me.Text & TextLookup.GetText("", 8) & GetReportText())
                ' The toast stays for 1500 ms, centred on the tab control, with the glow colour
                ' taken from AppState.
                ToastNotification.Show(GetTabControl(), TextLookup.GetText("", 8), My.Resources.XTInfo, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Else
                ToastNotification.Show(GetTabControl(), TextLookup.GetText("", 8), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            End If
        Catch ex As Exception
            ' Any exception, including a clipboard failure, ends here as a fail toast and is not
            ' rethrown.
            ToastNotification.Show(GetTabControl(), TextLookup.GetText("", 8), My.Resources.XTFail, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub

    Private Sub SaveText(sender As Object, e As EventArgs)
        Try
            If String.IsNullOrWhiteSpace(GetReportText()) = False Then
                Using sfd As New SaveFileDialog
                    sfd.FileName = String.Empty
                    sfd.Filter = TextLookup.GetText("", 5)
                    sfd.Title = TextLookup.GetText("", 5)
                    If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' When the chosen file is locked, nothing is written and no toast is
                        ' shown.
                        If Not AppState.IsFileLocked(sfd.FileName, Nothing) Then
                            Dim s As String = TextLookup.GetText("", 5) & Me.Text & TextLookup.GetText("", 5) & GetReportText()
                            ' WriteAllText replaces any existing file. Encoding.UTF8 also writes a
                            ' byte order mark at the start.
                            File.WriteAllText(sfd.FileName, s, Encoding.UTF8)
                            ToastNotification.Show(GetTabControl(), TextLookup.GetText("", 5), My.Resources.XTInfo, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                        End If
                    End If
                End Using
            Else
                ToastNotification.Show(GetTabControl(), TextLookup.GetText("", 5), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            End If
        Catch ex As Exception
            ToastNotification.Show(GetTabControl(), TextLookup.GetText("", 5), My.Resources.XTFail, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub

    Private Sub PrintText(sender As Object, e As EventArgs)
        Try
            If String.IsNullOrWhiteSpace(GetReportText()) = False Then
                ' Button2 (No) is the default, so pressing Enter cancels. Any answer other than No
                ' goes on to the print dialog.
                If MessageBoxEx.Show(Me, TextLookup.GetText("", 14), TextLookup.GetText("", 14), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.No Then
                    Using ppd As New PrintDialog
                        ' The name is set before the dialog opens, so the print job carries the
                        ' form caption.
                        GetReportDocument().DocumentName = Me.Text
                        ppd.Document = GetReportDocument()
                        ppd.UseEXDialog = True
                        If ppd.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' This must be set after the dialog is confirmed and before Print,
                            ' because Print raises PrintPage, which reads and shortens this field.
                            _pendingPrintText = TextLookup.GetText("", 14) & Me.Text & TextLookup.GetText("", 14) & GetReportText()
                            GetReportDocument().Print()
                            ToastNotification.Show(GetTabControl(), TextLookup.GetText("", 14), My.Resources.XTInfo, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                        End If
                    End Using
                End If
            Else
                ToastNotification.Show(GetTabControl(), TextLookup.GetText("", 14), My.Resources.XTWarn, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            End If
        Catch ex As Exception
            ToastNotification.Show(GetTabControl(), TextLookup.GetText("", 14), My.Resources.XTFail, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the text PrintText hands over, page after page.
    ''' </summary>
    Private Sub PrintReportPage(sender As Object, e As Printing.PrintPageEventArgs) Handles _printDocument.PrintPage
        Dim charactersOnPage, linesPerPage As Integer
        ' MeasureString reports how many characters of the remaining text fit inside the margins
        ' in the form's font.
        e.Graphics.MeasureString(_pendingPrintText, Font, e.MarginBounds.Size, StringFormat.GenericTypographic, charactersOnPage, linesPerPage)
        e.Graphics.DrawString(_pendingPrintText, Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        ' For example, with 5000 characters left and 1800 fitting, the next page starts with the
        ' remaining 3200.
        _pendingPrintText = _pendingPrintText.Substring(charactersOnPage)
        ' Printing stops when the text runs out. It also stops when nothing fits on a page, so
        ' blank pages are not printed without end.
        e.HasMorePages = charactersOnPage > 0 AndAlso _pendingPrintText.Length > 0
    End Sub

    Private Sub DisableTabControl()
        GetTabControl().Enabled = False
    End Sub

    Private Sub DisableStepsProgress()
        GetStepsProgress().Enabled = False
    End Sub

    Private Sub SetLabelOneText()
        GetLabelOne().Text = FooterTextModule.GetLabelOneText()
    End Sub

    Private Sub UpdateMarkerOneVisibility()
        ' The label text is lowered before the search, but the lookup string is used exactly as
        ' returned.
        GetMarkerOne().Visible = GetLabelOne().Text.ToLowerInvariant().Contains(TextLookup.GetText("", 16))
    End Sub

    ''' <summary>
    ''' This runs on Load, before Shown, so UpdateMarkerTwoVisibility already sees this text.
    ''' </summary>
    Private Sub SetLabelTwoText() Handles MyBase.Load
        GetLabelTwo().Text = FooterTextModule.GetLabelTwoText()
    End Sub

    Private Sub UpdateMarkerTwoVisibility() Handles Me.Shown
        GetMarkerTwo().Visible = GetLabelTwo().Text.ToLowerInvariant().Contains(TextLookup.GetText("", 2))
    End Sub

    Private Sub SetLabelThreeText()
        GetLabelThree().Text = FooterTextModule.GetLabelThreeText()
    End Sub

    Private Sub UpdateMarkerThreeVisibility()
        GetMarkerThree().Visible = GetLabelThree().Text.ToLowerInvariant().Contains(TextLookup.GetText("", 5))
    End Sub

    Private Sub SetLabelFourText()
        GetLabelFour().Text = FooterTextModule.GetLabelFourText()
    End Sub

    Private Sub ClearStepPanelStyleImage()
        GetStepPanel().StyleMouseDown.BackgroundImage = Nothing
    End Sub

    Private Sub ShowStepPanel()
        GetStepPanel().Visible = True
    End Sub

    Private Sub CopyStepPanelStyleImage()
        ' This copies the pressed-state image into the normal style. It has to run before
        ' ResetStepPanelStyleImage clears that image, or Nothing would be copied.
        GetStepPanel().Style.BackgroundImage = GetStepPanel().StyleMouseDown.BackgroundImage
    End Sub

    Private Sub ResetStepPanelStyleImage()
        GetStepPanel().StyleMouseDown.BackgroundImage = Nothing
    End Sub

    Private Sub ShowStepPanelStyle()
        GetStepPanel().Visible = True
    End Sub

    Private Sub SetInfoLabelThreeText()
        GetInfoLabelThree().Text = FooterTextModule.GetInfoThreeText()
    End Sub

    Private Sub SetInputBoxText()
        GetInputBox().Text = FooterTextModule.GetInputText()
    End Sub

    Private Sub SetInfoLabelTwoText()
        GetInfoLabelTwo().Text = FooterTextModule.GetInfoTwoText(True)
    End Sub

    Private Sub SetInfoLabelOneText()
        GetInfoLabelOne().Text = FooterTextModule.GetInfoOneText()
    End Sub

    Private Sub EnableTabControl()
        GetTabControl().Enabled = True
    End Sub

    Private Sub EnableStepsProgress()
        GetStepsProgress().Enabled = True
    End Sub

    Private Sub ShowInfoToast()
        ' Uses the same duration, position and glow as the export toasts.
        ToastNotification.Show(GetTabControl(), TextLookup.GetText("", 10), My.Resources.XTInfo, 1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
    End Sub

End Class

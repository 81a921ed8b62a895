' Shows a text that a caller places in the shared _cachedText before the form loads; Load copies
' it into the text box and FormClosing clears it. The user can switch the box between two color
' schemes, or copy, save or print the text. Copy, save and print each put the form's caption in
' front of the text, and each shows a warning toast instead when the box is blank. Every action
' reports its outcome with a toast and catches its own exceptions. Printing fills a buffer that
' the PrintPage handler uses up one page at a time.
Imports DevComponents.DotNetBar
Imports AppState
Imports System.Text.Encoding

Partial Public Class TextExportForm

    Public Sub New()
        InitializeComponent()
        AddHandler Me.HelpRequested, AddressOf TextExportForm_HelpRequested
        AddHandler Me.Load, AddressOf TextExportForm_Load
        AddHandler Me.Shown, AddressOf TextExportForm_Shown
        AddHandler Me.FormClosing, AddressOf TextExportForm_FormClosing
        AddHandler TextBoxX1.TextChanged, AddressOf TextBoxX1_TextChanged
        ' PrintPage is attached only here and not also by a Handles clause, so each page event
        ' runs the handler once.
        AddHandler Printdoc.PrintPage, AddressOf Printdoc_PrintPage
    End Sub

#Region "ZoomLogs"
    ''' <summary>
    ''' False until the first toggle; each click applies the scheme for the current value and then
    ''' flips it, so clicks alternate lime on black with white on dark gray.
    ''' </summary>
    Private LogMode As Boolean = False

    ''' <summary>
    ''' Shared by all instances of the form, so whatever it holds when a form loads is what that
    ''' form displays.
    ''' </summary>
    Friend Shared _cachedText As String

    Private Sub ToggleColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToggleColors.Click
        Try
            If LogMode = False Then
                TextBoxX1.ForeColor = Color.Lime
                TextBoxX1.BackColor = Color.Black
            ElseIf LogMode = True Then
                TextBoxX1.ForeColor = Color.White
                TextBoxX1.BackColor = Color.FromArgb(64, 64, 64)
            End If
            LogMode = Not LogMode
            ToastNotification.Show(TextBoxX1, " ", My.Resources.XTInfo, 1500, GetToastGlowColor(), eToastPosition.MiddleCenter)
        Catch ex As Exception
            ToastNotification.Show(TextBoxX1, " ", My.Resources.XTFail, 1500, GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub
    Private Sub Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copy.Click
        Try
            If Not String.IsNullOrWhiteSpace(TextBoxX1.Text) Then
                ' The caption and text are joined with single spaces, the same string that save
                ' and print build.
                Clipboard.SetText(" " & Me.Text & " " & TextBoxX1.Text)
                ToastNotification.Show(TextBoxX1, " ", My.Resources.XTInfo, 1500, GetToastGlowColor(), eToastPosition.MiddleCenter)
            Else
                ToastNotification.Show(TextBoxX1, " ", My.Resources.XTWarn, 1500, GetToastGlowColor(), eToastPosition.MiddleCenter)
            End If
        Catch ex As Exception
            ToastNotification.Show(TextBoxX1, " ", My.Resources.XTFail, 1500, GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        Try
            If Not String.IsNullOrWhiteSpace(TextBoxX1.Text) Then
                Dim savelog As New SaveFileDialog
                Try
                    With savelog
                        .FileName = String.Empty
                        .Filter = "Logs (*.txt)|*.txt|All files (*.*)|*.*"
                        .Title = " "
                        If .ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' When IsFileLocked reports the chosen file as locked, nothing is
                            ' written and no toast appears.
                            If Not IsFileLocked(savelog.FileName, Nothing) Then
                                ' WriteAllText replaces any earlier contents of the chosen file.
                                IO.File.WriteAllText(savelog.FileName, " " & Me.Text & " " & TextBoxX1.Text, UTF8)
                                ToastNotification.Show(TextBoxX1, " ", My.Resources.XTInfo, 1500, GetToastGlowColor(), eToastPosition.MiddleCenter)
                            End If
                        End If
                    End With
                Finally
                    ' The dialog is disposed even when the write throws; the outer Catch then
                    ' shows the failure toast.
                    If savelog IsNot Nothing Then savelog.Dispose()
                End Try
            Else
                ToastNotification.Show(TextBoxX1, " ", My.Resources.XTWarn, 1500, GetToastGlowColor(), eToastPosition.MiddleCenter)
            End If
        Catch ex As Exception
            ToastNotification.Show(TextBoxX1, " ", My.Resources.XTFail, 1500, GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub

    Private WithEvents Printdoc As New Printing.PrintDocument
    Private Printdocstr As String = String.Empty

    Private Sub Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print.Click
        Try
            If Not String.IsNullOrWhiteSpace(TextBoxX1.Text) Then
                ' Any answer but No goes on to printing; No is the default button, so pressing
                ' Enter cancels.
                If MessageBoxEx.Show(Me, " ", " ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.No Then
                    Dim printlog As New PrintDialog
                    Try
                        With printlog
                            Printdoc.DocumentName = Me.Text
                            .Document = Printdoc
                            .UseEXDialog = True
                            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                                ' The buffer is filled only after OK and just before Print,
                                ' because each PrintPage call trims it until it is empty.
                                Printdocstr = " " & Me.Text & " " & TextBoxX1.Text
                                Printdoc.Print()
                                ToastNotification.Show(TextBoxX1, " ", My.Resources.XTInfo, 1500, GetToastGlowColor(), eToastPosition.MiddleCenter)
                            End If
                        End With
                    Finally
                        If printlog IsNot Nothing Then printlog.Dispose()
                    End Try
                End If
            Else
                ToastNotification.Show(TextBoxX1, " ", My.Resources.XTWarn, 1500, GetToastGlowColor(), eToastPosition.MiddleCenter)
            End If
        Catch ex As Exception
            ToastNotification.Show(TextBoxX1, " ", My.Resources.XTFail, 1500, GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub

    Private Sub TextExportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBoxX1.Text = _cachedText
    End Sub

    Private Sub TextExportForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Setting the text at load can leave part of it selected; this clears that selection.
        TextBoxX1.SelectionLength = 0
    End Sub

    Private Sub TextExportForm_FormClosing(ByVal sender As System.Object, ByVal e As FormClosingEventArgs)
        ' A text handed over is shown once.
        _cachedText = String.Empty
    End Sub

    Private Sub TextExportForm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As HelpEventArgs)
        ' Marking the event handled stops any further help handling for this form.
        hlpevent.Handled = True
    End Sub

    Private Sub TextBoxX1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The end of a log is its latest part.
        TextBoxX1.SelectionStart = TextBoxX1.TextLength
        ' This brings the caret, now placed at the end, into view.
        TextBoxX1.ScrollToCaret()
    End Sub

    ' Prints as much of the text as a page holds; what is left goes on the next page.
    Private Sub Printdoc_PrintPage(ByVal sender As System.Object, ByVal e As Printing.PrintPageEventArgs)
        Dim charactersOnPage, linesOnPage As Integer
        ' The same font, rectangle and GenericTypographic format as DrawString are used, so
        ' charactersOnPage matches what is drawn; DrawString clips whatever does not fit. For
        ' example, with a 5000-character buffer of which 1800 fit, the page shows those 1800
        ' characters, the buffer shrinks to 3200 and another page follows.
        e.Graphics.MeasureString(Printdocstr, TextBoxX1.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, charactersOnPage, linesOnPage)
        e.Graphics.DrawString(Printdocstr, TextBoxX1.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        Printdocstr = Printdocstr.Substring(charactersOnPage)
        ' An empty buffer ends the print job.
        e.HasMorePages = Printdocstr.Length > 0
    End Sub

#End Region

End Class

Option Explicit On
Option Strict On

Imports System.Drawing.Printing
Imports System.IO.File
Imports System.Text
Imports System.Threading
Imports DevComponents.DotNetBar
Imports MailBee.AddressCheck
Imports MailBee.DnsMX
Imports System.Net

Partial Public Class EmailCheckForm

#Region "Variables"
    'Extra visual candies.
    Private _limeMode As Boolean = False                                        'Gray/White and Black/Lime outputbox toggle
    Private _printText As String = String.Empty                                 'Text to print
    Private _address As String = String.Empty                                   'Address to validate
    Private WithEvents OutputPrintDocument As New PrintDocument                 'Initialize printerdoc object
    Private WithEvents AddressValidator As New EmailAddressValidator            'Address validator
#End Region

    Private ReadOnly _failColors() As Color = New Color() _
        {Color.FromArgb(255, 224, 192), Color.OrangeRed, Color.Red, _
         Color.FromArgb(255, 192, 192)}

    Private ReadOnly _passColors() As Color = New Color() _
        {Color.FromArgb(192, 255, 200), Color.LimeGreen, _
         Color.FromArgb(0, 192, 0), Color.FromArgb(128, 255, 128)}

    '\\Fill a progress step from 1 to 100
    Private Sub AnimateStep(ByVal stepItem As StepItem)
        Try
            For i As Integer = 1 To 100
                Try
                    If i Mod 10 = 0 Then
                        Thread.Sleep(1)
                    End If
                Catch ex As Exception
                End Try
                Try
                    If stepItem.InvokeRequired Then
                        Me.Invoke(Sub() stepItem.Value = i)
                    Else
                        stepItem.Value = i
                    End If
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RunCheck()
        Dim tm As Integer = 6
        Dim stp As New Stopwatch
        Try
            Me.SetControlsEnabled(False)
            Thread.Sleep(250)
            stp = Stopwatch.StartNew
            Me.AppendOutput(TextLookup.GetText("", tm))
            '\\Fresh validator instance for a clean state
            Me.AddressValidator = New EmailAddressValidator
            '\\Log settings and hostnames setup
            MailBee.DnsMX.DnsCache.Enabled = False
            Me.AddressValidator.Log.Enabled = True
            Me.AddressValidator.Log.MemoryLog = True
            Me.AddressValidator.Log.Clear()
            Me.AddressValidator.DnsServers.Autodetect()
            Me.AddressValidator.HelloDomain = Dns.GetHostName
            Me.AddressValidator.MailFrom = TextLookup.GetText("", tm) & Dns.GetHostName
            Me.AddressValidator.MaxThreadCount = -1
            '\\Step 1 - Syntax
            Me.AddressValidator.ValidationLevel = AddressValidationLevel.Syntax
            Select Case Me.AddressValidator.Verify(Me._address)
                Case AddressValidationLevel.Syntax
                    Me.AppendOutput(TextLookup.GetText("", tm))
                    Me.StepItem1.ProgressColors = _failColors
                    Me.AnimateStep(Me.StepItem1)
                    Exit Try
                Case AddressValidationLevel.OK
                    Me.AppendOutput(TextLookup.GetText("", tm))
                    Me.StepItem1.ProgressColors = _passColors
                    Me.AnimateStep(Me.StepItem1)
                    '\\Step 2 - DNS
                    Me.AddressValidator.ValidationLevel = AddressValidationLevel.DnsQuery
                    Select Case Me.AddressValidator.Verify(Me._address)
                        Case AddressValidationLevel.Syntax
                            Me.AppendOutput(TextLookup.GetText("", tm))
                            Me.StepItem1.ProgressColors = _failColors
                            Me.AnimateStep(Me.StepItem1)
                            Exit Try
                        Case AddressValidationLevel.DnsQuery
                            Me.AppendOutput(TextLookup.GetText("", tm))
                            Me.StepItem2.ProgressColors = _failColors
                            Me.AnimateStep(Me.StepItem2)
                        Case AddressValidationLevel.OK
                            Me.AppendOutput(TextLookup.GetText("", tm))
                            Me.StepItem2.ProgressColors = _passColors
                            Me.AnimateStep(Me.StepItem2)
                            '\\Step 3 - Mail server connection
                            Me.AddressValidator.ValidationLevel = AddressValidationLevel.SmtpConnection
                            Select Case Me.AddressValidator.Verify(Me._address)
                                Case AddressValidationLevel.SmtpConnection
                                    Me.AppendOutput(TextLookup.GetText("", tm))
                                    Me.StepItem3.ProgressColors = _failColors
                                    Me.AnimateStep(Me.StepItem3)
                                Case AddressValidationLevel.OK
                                    Me.AppendOutput(TextLookup.GetText("", tm))
                                    Me.StepItem3.ProgressColors = _passColors
                                    Me.AnimateStep(Me.StepItem3)
                                    '\\Step 4 - Send attempt
                                    Me.AddressValidator.ValidationLevel = AddressValidationLevel.SendAttempt
                                    Select Case Me.AddressValidator.Verify(Me._address)
                                        Case AddressValidationLevel.SendAttempt
                                            Me.AppendOutput(TextLookup.GetText("", tm))
                                            Me.StepItem4.ProgressColors = _failColors
                                            Me.AnimateStep(Me.StepItem4)
                                        Case AddressValidationLevel.OK
                                            Me.AppendOutput(TextLookup.GetText("", tm))
                                            Me.StepItem4.ProgressColors = _passColors
                                            Me.AnimateStep(Me.StepItem4)
                                        Case Else
                                            Me.AppendOutput(TextLookup.GetText("", tm))
                                    End Select
                                Case Else
                                    Me.AppendOutput(TextLookup.GetText("", tm))
                            End Select
                        Case Else
                            Me.AppendOutput(TextLookup.GetText("", tm))
                    End Select
                Case Else
                    Me.AppendOutput(TextLookup.GetText("", tm))
            End Select
            Me.AppendOutput(TextLookup.GetText("", tm))
            Me.AddressValidator.Abort()
        Catch ex As Exception
            Me.ShowError(ex.Message)
        Finally
            '\\Stop timer & resume controls
            Me.AppendOutput(AppState.FormatElapsed(stp))
            Me.SetControlsEnabled(True)
            Me.ShowTools()
        End Try
    End Sub

    '\\Toggle output colors
    Private Sub ToggleOutputColors(ByVal sender As Object, ByVal e As EventArgs) _
                Handles ColorMenuItem.Click
        Dim tm As Integer = 0
        Try
            Select Case Me._limeMode
                Case False
                    'Black/Lime Mode 2
                    Me.OutputBox.ForeColor = Color.Lime
                    Me.OutputBox.BackColor = Color.Black
                Case True
                    'Gray/White Mode 1
                    Me.OutputBox.ForeColor = Color.White
                    Me.OutputBox.BackColor = Color.FromArgb(64, 64, 64)
            End Select
            Me._limeMode = Not Me._limeMode
            ToastNotification.Show(Me.OutputBox, TextLookup.GetText("", tm), My.Resources.XTInfo, _
                                   1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        Catch ex As Exception
            ToastNotification.Show(Me.OutputBox, TextLookup.GetText("", tm), My.Resources.XTFail, _
                                   1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub

    '\\TextBox copy
    Private Sub CopyOutput(ByVal sender As Object, ByVal e As EventArgs) _
                Handles CopyMenuItem.Click
        Dim tm As Integer = 2
        Try
            If Not String.IsNullOrWhiteSpace(Me.OutputBox.Text) Then
                Clipboard.SetText(TextLookup.GetText("", tm) & Me.Text & TextLookup.GetText("", tm) & _
                                      Me.OutputBox.Tag.ToString & TextLookup.GetText("", tm) & Me.OutputBox.Text)
                ToastNotification.Show(Me.OutputBox, TextLookup.GetText("", tm), My.Resources.XTInfo, 1500, _
                                       AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            Else
                ToastNotification.Show(Me.OutputBox, TextLookup.GetText("", tm), My.Resources.XTWarn, _
                                       1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            End If
        Catch ex As Exception
            ToastNotification.Show(Me.OutputBox, TextLookup.GetText("", tm), My.Resources.XTFail, _
                                   1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub

    '\\TextBox Save
    Private Sub SaveOutput(ByVal sender As Object, ByVal e As EventArgs) _
                Handles SaveMenuItem.Click
        Dim tm As Integer = 19
        Try
            If Not String.IsNullOrWhiteSpace(Me.OutputBox.Text) Then
                Using saveDialog As New SaveFileDialog
                    With saveDialog
                        .FileName = String.Empty
                        .Filter = TextLookup.GetText("", tm)
                        .Title = TextLookup.GetText("", tm)
                        If .ShowDialog() = DialogResult.OK Then
                            If Not AppState.IsFileLocked(.FileName, Nothing) Then
                                WriteAllText(.FileName, TextLookup.GetText("", tm) & Me.Text & TextLookup.GetText("", tm) & _
                                             Me.OutputBox.Tag.ToString & TextLookup.GetText("", tm) & Me.OutputBox.Text, Encoding.UTF8)
                                ToastNotification.Show(Me.OutputBox, TextLookup.GetText("", tm), My.Resources.XTInfo, 1500, _
                                                       AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                            End If
                        End If
                    End With
                End Using
            Else
                ToastNotification.Show(Me.OutputBox, TextLookup.GetText("", tm), My.Resources.XTWarn, _
                                       1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            End If
        Catch ex As Exception
            ToastNotification.Show(Me.OutputBox, TextLookup.GetText("", tm), My.Resources.XTFail, _
                                   1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub

    '\\TextBox Print
    Private Sub PrintOutput(ByVal sender As Object, ByVal e As EventArgs) _
                Handles PrintMenuItem.Click
        Dim tm As Integer = 5
        Try
            If Not String.IsNullOrWhiteSpace(Me.OutputBox.Text) Then
                If MessageBoxEx.Show(Me, TextLookup.GetText("", tm), TextLookup.GetText("", tm), _
                                     MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                     MessageBoxDefaultButton.Button2) <> DialogResult.No _
                Then
                    Using printerDialog As New PrintDialog
                        With printerDialog
                            Me.OutputPrintDocument.DocumentName = Me.Text
                            .Document = Me.OutputPrintDocument
                            .UseEXDialog = True
                            If .ShowDialog = DialogResult.OK Then
                                Me._printText = TextLookup.GetText("", tm) & Me.Text & TextLookup.GetText("", tm) & _
                                                Me.OutputBox.Tag.ToString & TextLookup.GetText("", tm) & _
                                                Me.OutputBox.Text
                                Me.OutputPrintDocument.Print()
                                ToastNotification.Show(Me.OutputBox, TextLookup.GetText("", tm), My.Resources.XTInfo, _
                                                       1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
                            End If
                        End With
                    End Using
                End If
            Else
                ToastNotification.Show(Me.OutputBox, TextLookup.GetText("", tm), My.Resources.XTWarn, _
                                       1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
            End If
        Catch ex As Exception
            ToastNotification.Show(Me.OutputBox, TextLookup.GetText("", tm), My.Resources.XTFail, _
                                   1500, AppState.GetToastGlowColor(), eToastPosition.MiddleCenter)
        End Try
    End Sub

    Private Sub FocusCloseButton()
        Me.ButtonX1.Focus()
    End Sub

    Private Sub UpdateButtonText()
        Dim tm As Integer = 12
        Me.ButtonX1.Text = TextLookup.GetText("", tm)
    End Sub

    '\\The address to check, handed in by the opener before the form shows
    Friend WriteOnly Property Address As String
        Set(ByVal value As String)
            Me._address = value
        End Set
    End Property

    '\\Run the check on its own thread once the form shows
    Private Sub StartCheck(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Dim worker As New Thread(AddressOf Me.RunCheck)
        worker.IsBackground = True
        worker.Start()
    End Sub

    '\\The form stays open while the check runs
    Private Sub KeepOpenWhileChecking(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = Not Me.ButtonX1.Enabled
    End Sub

    Private Sub SetControlsEnabled(ByVal enabled As Boolean)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Boolean)(AddressOf Me.SetControlsEnabled), enabled)
            Return
        End If
        Me.ButtonX1.Enabled = enabled
        Me.RadialTool.Enabled = enabled
    End Sub

    Private Sub AppendOutput(ByVal text As String)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf Me.AppendOutput), text)
            Return
        End If
        Me.OutputBox.AppendText(text & Environment.NewLine)
    End Sub

    Private Sub ShowError(ByVal message As String)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf Me.ShowError), message)
            Return
        End If
        MessageBoxEx.Show(Me, message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    '\\After the check: the tools menu shows and the close button takes the focus
    Private Sub ShowTools()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf Me.ShowTools))
            Return
        End If
        Me.RadialTool.Visible = True
        Me.UpdateButtonText()
        Me.FocusCloseButton()
    End Sub

    '\\Print the output text, page by page
    Private Sub PrintOutputPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) _
                Handles OutputPrintDocument.PrintPage
        Dim charsOnPage, linesOnPage As Integer
        e.Graphics.MeasureString(Me._printText, Me.OutputBox.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, charsOnPage, linesOnPage)
        e.Graphics.DrawString(Me._printText, Me.OutputBox.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        Me._printText = Me._printText.Substring(charsOnPage)
        e.HasMorePages = Me._printText.Length > 0
    End Sub
End Class

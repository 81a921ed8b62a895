' Sends one mailing to a list of recipient IDs, one message per recipient, on a background thread
' while the form shows progress and a log. SendMailings reads the sending account's row from the
' settings database to set up a primary SMTP server, an optional fallback server and the
' per-message options. It then looks up the current user's recipient table and filter and queries
' the recipients' rows from the data database. Each row gets its own subject and body, built in
' one reused MailMessage that is sent and then reset. Every helper that touches the UI re-invokes
' itself on the form's thread, and at the end RecipientList holds only the IDs that failed.
Imports System.Data.OleDb
Imports System.IO
Imports System.Net
Imports System.Text
Imports DevComponents.DotNetBar
Imports MailBee
Imports MailBee.Mime
Imports MailBee.Proxy
Imports MailBee.Security
Imports MailBee.SmtpMail
Imports Email_Director.ModuleEnums

Partial Public Class BulkMailForm
    Inherits Office2007Form

    ''' <summary>
    ''' MailBee client for the whole run; SendMailings creates a new one each time, so servers added
    ''' in one run do not carry into the next.
    ''' </summary>
    Private WithEvents MailClient As Smtp

    ''' <summary>
    ''' Per-run counters, zeroed at the start of SendMailings and shown by UpdateSendStatus and
    ''' RefreshStatistics. intCurrentCount counts every recipient row reached, whether it was sent,
    ''' failed or stopped by the cap.
    ''' </summary>
    Private intSent, intFailed, intCurrentCount As Integer

    ''' <summary>
    ''' When VoyagerAborted is True, the loop ends after the current message, and Finally clears it.
    ''' Once SizeLogged is set, the size line is not written again.
    ''' </summary>
    Private VoyagerAborted, SizeLogged As Boolean

    ' The mailing, handed in by the opener: the [Voyager] account it is sent from, its recipients' IDs and its message.
    Friend currentVoyager As Integer
    ''' <summary>
    ''' Starts as an empty array, so Length is 0 until the opener fills it. SendMailings empties it
    ''' after joining the IDs and then refills it with failed IDs only.
    ''' </summary>
    Friend RecipientList As String() = New String() {}
    Friend SubjectText, BodyFormat, BodyFilePath As String
    ''' <summary>
    ''' Files attached to every message; Nothing means no attachments.
    ''' </summary>
    Friend AttachmentsDir As String()
    Friend PriorityType As MailPriority
    Friend RequestReadConfirmation As Boolean

    ' After the send: True when recipients failed; RecipientList then holds theirs.
    Friend HasFailedRecipients As Boolean

    Private Sub SendMailings()

        ' A fresh client per run, so the SmtpServers collection starts empty before the one or two
        ' servers below are added.
        MailClient = New Smtp

        Dim Send As New MailMessage

        ' In VB each name in a Dim ... As New gets its own instance, so the primary and fallback
        ' servers are separate objects.
        Dim SendSMTP, TempSMTP As New SmtpServer

        Dim messageCount As Integer

        intSent = 0
        intFailed = 0
        intCurrentCount = 0
        messageCount = 0

        ' Restarted only after the account row is read; if setup fails before that, Finally logs
        ' the elapsed time of this never-started instance.
        Dim sw As New Stopwatch

        Dim tableName, filter, idList As String

        Dim Field As GroupField

        Dim subject As String

        Try

            VoyagerAborted = False

            Using connection As New OleDbConnection(AppState.SettingsConnectionString)

                connection.Open()

                Using command As New OleDbCommand("Select * From [Voyager] WHERE [ID] = @ID", connection)

                    command.Parameters.AddWithValue("@ID", currentVoyager)

                    Using sqlReader As OleDbDataReader = command.ExecuteReader()

                        ' The result of Read is not checked; if no [Voyager] row matches, the
                        ' first field access throws and the outer Catch logs it.
                        sqlReader.Read()

                        sw = Stopwatch.StartNew()

                        LogMessage("")

                        LogMessage("" & RecipientList.Length.ToString() & "")

                        SendSMTP.Name = sqlReader("SMTP_Host").ToString()

                        SendSMTP.Port = Convert.ToInt32(sqlReader("SMTP_Port"))

                        ' Credentials are set only when the flag column is true, otherwise no
                        ' authentication is used. The stored password is hex-encoded and HexCodec
                        ' decodes it before use.
                        If Convert.ToBoolean(sqlReader("")) Then
                            SendSMTP.AccountName = sqlReader("SMTP_Account_Name").ToString()
                            SendSMTP.Password = HexCodec.Decode(sqlReader("SMTP_Account_Password").ToString())
                            SendSMTP.AuthMethods = CType(Convert.ToInt32(sqlReader("SMTP_Authentication_Method")), AuthenticationMethods)
                        Else
                            SendSMTP.AuthMethods = AuthenticationMethods.None
                        End If

                        If Convert.ToBoolean(sqlReader("")) Then
                            SendSMTP.HelloDomain = sqlReader("").ToString()
                        End If

                        If Convert.ToBoolean(sqlReader("")) Then
                            SendSMTP.AccountDomain = sqlReader("").ToString()
                        End If

                        ' The local address and port are bound only when IsValidHost accepts the
                        ' stored address, so IPAddress.Parse is reached only in that case.
                        If BannerTextModule.IsValidHost(sqlReader("").ToString()) Then
                            SendSMTP.LocalEndPoint = New IPEndPoint(IPAddress.Parse(sqlReader("").ToString()), Convert.ToInt32(sqlReader("")))
                        End If

                        SendSMTP.SslMode = CType(Convert.ToInt32(sqlReader("")), SslStartupMode)
                        SendSMTP.SslProtocol = CType(Convert.ToInt32(sqlReader("")), SecurityProtocol)

                        ProxyConfigurator.Configure(SendSMTP.Proxy)

                        ' Priority 0 makes this the first server MailBee tries; the fallback below
                        ' gets 1.
                        SendSMTP.Priority = 0

                        MailClient.SmtpServers.Add(SendSMTP)

                        ' A fallback server is configured only when its host column is not blank,
                        ' and its settings are read in the same order as the primary's.
                        If Not String.IsNullOrWhiteSpace(sqlReader("").ToString()) Then

                            TempSMTP.Name = sqlReader("TempSMTP_Host").ToString()

                            TempSMTP.Port = Convert.ToInt32(sqlReader("TempSMTP_Port"))

                            If Convert.ToBoolean(sqlReader("")) Then
                                TempSMTP.AccountName = sqlReader("TempSMTP_Account_Name").ToString()
                                TempSMTP.Password = HexCodec.Decode(sqlReader("TempSMTP_Account_Password").ToString())
                                TempSMTP.AuthMethods = CType(Convert.ToInt32(sqlReader("TempSMTP_Authentication_Method")), AuthenticationMethods)
                            Else
                                TempSMTP.AuthMethods = AuthenticationMethods.None
                            End If

                            If Convert.ToBoolean(sqlReader("")) Then
                                TempSMTP.HelloDomain = sqlReader("").ToString()
                            End If

                            If Convert.ToBoolean(sqlReader("")) Then
                                TempSMTP.AccountDomain = sqlReader("").ToString()
                            End If

                            If BannerTextModule.IsValidHost(sqlReader("").ToString()) Then
                                TempSMTP.LocalEndPoint = New IPEndPoint(IPAddress.Parse(sqlReader("").ToString()), Convert.ToInt32(sqlReader("")))
                            End If

                            TempSMTP.SslMode = CType(Convert.ToInt32(sqlReader("")), SslStartupMode)
                            TempSMTP.SslProtocol = CType(Convert.ToInt32(sqlReader("")), SecurityProtocol)

                            ProxyConfigurator.Configure(TempSMTP.Proxy)

                            TempSMTP.Priority = 1

                            MailClient.SmtpServers.Add(TempSMTP)

                        End If

                        ' Delivery status notification options are read from the account row and
                        ' apply to every message of the run.
                        MailClient.DeliveryNotification.NotifyCondition = CType(Convert.ToInt32(sqlReader("")), DsnNotifyCondition)
                        MailClient.DeliveryNotification.ReturnPortion = CType(Convert.ToInt32(sqlReader("")), DsnReturnPortion)

                        ' Recipients are read from the data database, a separate connection from
                        ' the settings one that stays open for the whole loop.
                        Using recipientConnection As New OleDbConnection(AppState.DataConnectionString)

                            recipientConnection.Open()

                            Using tableCommand As New OleDbCommand("", recipientConnection)

                                ' The current user name is the only parameter; the row it selects
                                ' supplies the recipient table name and an optional filter.
                                tableCommand.Parameters.AddWithValue("", AppState.CurrentUserName)

                                tableName = String.Empty
                                filter = String.Empty

                                Using fieldReader As OleDbDataReader = tableCommand.ExecuteReader()

                                    fieldReader.Read()

                                    tableName = fieldReader("").ToString()

                                    ' Extra filter text is added only when the stored filter has
                                    ' content; otherwise filter stays String.Empty and adds
                                    ' nothing to the query.
                                    If Not String.IsNullOrWhiteSpace(fieldReader("").ToString()) Then
                                        filter = "" & fieldReader("").ToString()
                                    End If

                                    fieldReader.Close()

                                End Using

                                ' The bar's range is the number of IDs handed in, which can differ
                                ' from the number of rows the query returns.
                                SetProgressMaximum(RecipientList.Length)

                                idList = ""

                                ' Every ID is wrapped in literal text and appended to one string.
                                For index As Integer = 0 To RecipientList.Length - 1
                                    idList = idList & "" & RecipientList(index) & ""
                                Next

                                ' Cleared only after the IDs are joined; from here on it collects
                                ' only the recipients whose send failed.
                                RecipientList = New String() {}

                                ' The last four characters of the joined list are cut off before
                                ' the closing text is appended.
                                idList = idList.Substring(0, idList.Length - 4)

                                idList &= ""

                                ' The table name, ID list and filter are concatenated into the
                                ' command text, not passed as parameters.
                                Using recipientCommand As New OleDbCommand("" & tableName & "" & idList & filter, recipientConnection)

                                    Using recipientReader As OleDbDataReader = recipientCommand.ExecuteReader()

                                        ' One pass per recipient row; the same MailMessage is
                                        ' reused and reset after each message.
                                        Do While recipientReader.Read()

                                            ' Called before intCurrentCount is incremented, so the
                                            ' first row shows "Sending 1 of N".
                                            UpdateSendStatus()

                                            messageCount += 1

                                            intCurrentCount += 1

                                            ' Sender fields come from the account row, which
                                            ' sqlReader still holds open. They must be set again
                                            ' on every pass because Reset clears the message.
                                            Send.From.DisplayName = sqlReader("").ToString()

                                            Send.From.Email = sqlReader("").ToString()

                                            Send.Priority = PriorityType

                                            ' A read-confirmation address is set only when the
                                            ' opener asked for one.
                                            If RequestReadConfirmation Then
                                                Send.ConfirmRead = sqlReader("").ToString()
                                            End If

                                            Send.MailTransferEncodingHtml = CType(Convert.ToInt32(sqlReader("")), MailTransferEncoding)
                                            Send.MailTransferEncodingPlain = CType(Convert.ToInt32(sqlReader("")), MailTransferEncoding)

                                            ' Attachments are added again for each message because
                                            ' Reset removes them. The two branches differ only in
                                            ' the attachment options, chosen by a prefix test on
                                            ' the lower-cased path.
                                            If AttachmentsDir IsNot Nothing Then

                                                For i As Integer = 0 To AttachmentsDir.Length - 1

                                                    If AttachmentsDir(i).ToLowerInvariant().StartsWith("") Then

                                                        ' If an attachment fails to load, the error is
                                                        ' logged and the message is still sent without it.
                                                        Try

                                                            Send.Attachments.Add(AttachmentsDir(i), Path.GetFileName(AttachmentsDir(i)), Nothing, Nothing, Nothing, CType(8, NewAttachmentOptions), CType(Convert.ToInt32(sqlReader("")), MailTransferEncoding))

                                                        Catch ex As Exception

                                                            LogMessage("" & ex.Message & "")

                                                        End Try

                                                    Else

                                                        Try

                                                            Send.Attachments.Add(AttachmentsDir(i), Path.GetFileName(AttachmentsDir(i)), Nothing, Nothing, Nothing, NewAttachmentOptions.None, CType(Convert.ToInt32(sqlReader("")), MailTransferEncoding))

                                                        Catch ex As Exception

                                                            LogMessage("" & ex.Message & "")

                                                        End Try

                                                    End If

                                                Next

                                            End If

                                            Send.Charset = sqlReader("").ToString()

                                            ' The flag decides whether MailBee builds a plain-text
                                            ' part from the HTML when no plain part is given.
                                            If Convert.ToBoolean(sqlReader("")) Then
                                                Send.Builder.HtmlToPlainMode = HtmlToPlainAutoConvert.IfNoPlain
                                            Else
                                                Send.Builder.HtmlToPlainMode = HtmlToPlainAutoConvert.Never
                                            End If

                                            Send.XMailer = ConfigTextModule.GetApplicationName()

                                            ' A custom header is added only when both its name
                                            ' column and its value column are not blank.
                                            If Not String.IsNullOrWhiteSpace(sqlReader("").ToString()) AndAlso Not String.IsNullOrWhiteSpace(sqlReader("").ToString()) Then
                                                Send.Headers.Add(sqlReader("").ToString(), sqlReader("").ToString(), True)
                                            End If

                                            If Not String.IsNullOrWhiteSpace(sqlReader("").ToString()) Then
                                                Send.ReplyTo.Add(sqlReader("").ToString())
                                            End If

                                            If Not String.IsNullOrWhiteSpace(sqlReader("").ToString()) Then
                                                Send.ConfirmReceipt = sqlReader("").ToString()
                                            End If

                                            Field = GroupField.Email

                                            ' The stored integer is cast to GroupField, and that
                                            ' member's name selects the recipient column used as
                                            ' the display name. For example, GroupField.Email
                                            ' reads the column named "Email".
                                            Field = CType(Convert.ToInt32(sqlReader("")), GroupField)

                                            Send.To.Add(recipientReader("").ToString(), recipientReader(Field.ToString()).ToString())

                                            ' Starts from the template on every row, so each
                                            ' recipient's values replace the placeholders afresh.
                                            subject = SubjectText

                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())
                                            subject = subject.Replace("", recipientReader("").ToString())

                                            Send.Subject = subject

                                            ' A BodyFormat that matches neither case leaves the
                                            ' message without a body.
                                            Select Case BodyFormat

                                                Case ""

                                                    ' Plain-text branch: the HTML source, either
                                                    ' AppState.CurrentFolder's value or the file at
                                                    ' BodyFilePath, is converted to plain text, and the
                                                    ' HTML is then cleared so only a plain part is sent.
                                                    If BodyFilePath = "" Then
                                                        Send.BodyHtmlText = AppState.CurrentFolder
                                                        Send.MakePlainBodyFromHtmlBody()
                                                        Send.BodyHtmlText = String.Empty
                                                    Else
                                                        Send.LoadBodyText(BodyFilePath, MessageBodyType.Html, NoteTextModule.GetEncoding(sqlReader("").ToString()), ImportBodyOptions.None)
                                                        Send.MakePlainBodyFromHtmlBody()
                                                        Send.BodyHtmlText = String.Empty
                                                    End If

                                                    ' Recipient values are substituted after the
                                                    ' conversion, so the placeholders are looked for in
                                                    ' the plain text.
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())
                                                    Send.BodyPlainText = Send.BodyPlainText.Replace("", recipientReader("").ToString())

                                                    ' The footer is appended after the substitutions, so
                                                    ' its text is never searched for placeholders.
                                                    Send.BodyPlainText = Send.BodyPlainText & TempTextModule.GetPlainFooter()

                                                Case ""

                                                    If BodyFilePath = "" Then
                                                        Send.BodyHtmlText = AppState.CurrentFolder
                                                    Else
                                                        ' HTML branch: import options come from a flag in
                                                        ' the account row, and the encoding comes from
                                                        ' NoteTextModule.GetEncoding.
                                                        Send.LoadBodyText(BodyFilePath, MessageBodyType.Html, NoteTextModule.GetEncoding(sqlReader("").ToString()), ConfigTextModule.GetImportOptions(Convert.ToBoolean(sqlReader(""))))
                                                    End If

                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())
                                                    Send.BodyHtmlText = Send.BodyHtmlText.Replace("", recipientReader("").ToString())

                                                    ' When the upper-cased body contains the marker, the
                                                    ' text before its last occurrence is kept as it is.
                                                    ' Replace, with Start at that position, returns the
                                                    ' rest of the upper-cased copy with the footer
                                                    ' inserted ahead of the marker. Without a marker,
                                                    ' the footer is appended to the end.
                                                    If InStr(Send.BodyHtmlText.ToUpperInvariant(), "") > 0 Then
                                                        Send.BodyHtmlText = Mid(Send.BodyHtmlText, 1, InStrRev(UCase(Send.BodyHtmlText), "") - 1) & Replace(UCase(Send.BodyHtmlText), "", TempTextModule.GetHtmlFooter() & "", InStrRev(UCase(Send.BodyHtmlText), ""))
                                                    Else
                                                        Send.BodyHtmlText = Send.BodyHtmlText & TempTextModule.GetHtmlFooter()
                                                    End If

                                            End Select

                                            ' The first message's size is logged in the largest
                                            ' fitting unit. For example, 5000 bytes gives 5000 \
                                            ' 1024 = 4 KB. A size of 1073741824 or more matches no
                                            ' Case, so nothing is logged, but the flag is still
                                            ' set.
                                            If Not SizeLogged Then

                                                Select Case Send.Size
                                                    Case 0 To 1023
                                                        LogMessage("" & Send.Size.ToString() & "")
                                                    Case 1024 To 1048575
                                                        LogMessage("" & (Send.Size \ 1024).ToString() & "")
                                                    Case 1048576 To 1073741823
                                                        LogMessage("" & (Send.Size \ 1048576).ToString() & "")
                                                End Select

                                                SizeLogged = True

                                            End If

                                            ' The per-message bar's range is the message size, and
                                            ' StepProgress fills it to this maximum.
                                            MessageProgressBar.Maximum = Send.Size

                                            MailClient.Message = Send

                                            Try

                                                ' A connection is opened only when none is open; a
                                                ' successful send disconnects straight after, so
                                                ' each message normally gets its own connection.
                                                If Not MailClient.IsConnected Then
                                                    MailClient.Connect()
                                                End If

                                                ' The cap applies to rows reached, failures
                                                ' included. With 60 rows, rows 1 to 50 are tried,
                                                ' row 51 logs and ends the loop unsent, and the rest
                                                ' are never read.
                                                Select Case intCurrentCount
                                                    Case Is <= 50
                                                        MailClient.Send()
                                                        intSent += 1
                                                    Case Is >= 51
                                                        LogMessage("")
                                                        Exit Do
                                                End Select

                                                LogMessage("")

                                                MailClient.Disconnect()

                                            Catch ex As Exception

                                                ' The array grows by one per failure and keeps
                                                ' earlier entries, so the first failure goes into
                                                ' RecipientList(0).
                                                ReDim Preserve RecipientList(intFailed)

                                                RecipientList(intFailed) = recipientReader("").ToString()

                                                intFailed += 1

                                                LogMessage(ex.Message & "")

                                                If chkContinueOnError.Checked Then

                                                    ' When the bar's maximum equals the current count,
                                                    ' the failure was on the last expected recipient, so
                                                    ' the log is shown at once.
                                                    If RecipientProgressBar.Maximum = intCurrentCount Then
                                                        LogMessage("")
                                                        ShowErrorLog()
                                                    Else
                                                        LogMessage("")
                                                    End If

                                                    ' Continue Do skips the step, reset and abort check
                                                    ' after End Try, so they are done here as well.
                                                    StepProgress(1)

                                                    Send.Reset()

                                                    If VoyagerAborted Then
                                                        LogMessage("")
                                                        MailClient.Abort()
                                                        Exit Do
                                                    End If

                                                    Continue Do

                                                Else

                                                    ' Without continue-on-error, the first failure shows
                                                    ' the log and ends the loop, leaving later
                                                    ' recipients unsent.
                                                    LogMessage("")

                                                    ShowErrorLog()

                                                    Exit Do

                                                End If

                                            End Try

                                            ' Success path: the bars are advanced and the message
                                            ' is cleared for the next recipient.
                                            StepProgress(1)

                                            Send.Reset()

                                            If VoyagerAborted Then
                                                LogMessage("")
                                                Send.Reset()
                                                Exit Do
                                            End If

                                        Loop

                                        ' After an exit on the cap or on a failure, the connection
                                        ' can still be open, so it is closed here.
                                        If MailClient.IsConnected Then
                                            LogMessage("")
                                            MailClient.Disconnect()
                                        End If

                                        recipientReader.Close()

                                    End Using

                                End Using

                                tableCommand.Parameters.Clear()

                            End Using

                            recipientConnection.Close()

                        End Using

                        sqlReader.Close()

                    End Using

                    command.Parameters.Clear()

                End Using

                connection.Close()

            End Using

        Catch ex As Exception

            ' A setup failure is logged and shown. Exit Sub still runs Finally but skips the
            ' shutdown and close-app choice after End Try.
            LogMessage(ex.Message & "")

            ShowErrorLog()

            Exit Sub

        Finally

            ' Finally runs after a finished loop, a stopped loop or a setup failure, so the totals
            ' and the log file are written in every case.
            VoyagerAborted = False

            LogMessage("")

            LogMessage(intSent.ToString() & "")

            LogMessage(intFailed.ToString() & "")

            LogMessage(AppState.FormatElapsed(sw))

            ' The reused message is disposed only here, once the loop is over.
            Send.Dispose()

            ' The old log file is deleted before the whole log text is written as UTF-8.
            AppState.DeleteFile(Path.Combine(LogFolder, ""))

            File.WriteAllText(Path.Combine(LogFolder, ""), txtLog.Text, Encoding.UTF8)

            ' Tells the opener that failures exist; RecipientList then holds their IDs.
            If intFailed > 0 Then
                HasFailedRecipients = True
            Else
                HasFailedRecipients = False
            End If

            ' Re-enables the controls, including btnClose, which lets the form close again.
            SetControlsEnabled(True)

            RefreshRecipients()

            RefreshStatistics()

            ResetProgress()

        End Try

        ' Runs only after a loop that was not stopped by a setup failure; shutting down takes
        ' precedence over closing the application.
        If chkShutDown.Checked Then
            ShutDownComputer()
        ElseIf chkCloseApp.Checked Then
            CloseApplication()
        End If

    End Sub

    ' The send runs on its own thread; the form stays open until it ends.
    Private Sub StartSending(ByVal sender As Object, ByVal e As EventArgs) Handles btnSend.Click
        ' The controls are disabled before the thread starts, which keeps the form open through
        ' KeepOpenWhileSending.
        SetControlsEnabled(False)
        ' A background thread does not keep the process alive when the application exits.
        Dim worker As New Threading.Thread(AddressOf SendMailings) With {.IsBackground = True}
        worker.Start()
    End Sub

    Private Sub KeepOpenWhileSending(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled while btnClose is disabled, which is the case for the whole run.
        e.Cancel = Not btnClose.Enabled
    End Sub

    Private Sub ShowMailing(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Shows the number of IDs handed in and the zeroed totals before any send.
        RefreshRecipients()
        RefreshStatistics()
    End Sub

    Private Sub LogMessage(ByVal text As String)
        ' Every UI helper below uses the same pattern: when called from the worker, Invoke blocks
        ' it until the UI thread has run the same method with the same argument.
        If InvokeRequired Then
            Invoke(New Action(Of String)(AddressOf LogMessage), text)
            Return
        End If
        txtLog.AppendText(text & Environment.NewLine)
    End Sub

    Private Sub SetProgressMaximum(ByVal maximum As Integer)
        If InvokeRequired Then
            Invoke(New Action(Of Integer)(AddressOf SetProgressMaximum), maximum)
            Return
        End If
        RecipientProgressBar.Maximum = maximum
    End Sub

    ' A new message: which recipient of how many, and its own bar empty.
    Private Sub UpdateSendStatus()
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf UpdateSendStatus))
            Return
        End If
        lblRecipients.Text = "Sending " & (intCurrentCount + 1).ToString() & " of " & RecipientProgressBar.Maximum.ToString()
        MessageProgressBar.Value = 0
    End Sub

    ' A message is done: its bar full, the recipients' bar a step on.
    Private Sub StepProgress(ByVal count As Integer)
        If InvokeRequired Then
            Invoke(New Action(Of Integer)(AddressOf StepProgress), count)
            Return
        End If
        MessageProgressBar.Value = MessageProgressBar.Maximum
        RecipientProgressBar.Increment(count)
    End Sub

    Private Sub ShowErrorLog()
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf ShowErrorLog))
            Return
        End If
        ' Shows the entire log text as the message, not only the last error.
        MessageBoxEx.Show(Me, txtLog.Text, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub SetControlsEnabled(ByVal enabled As Boolean)
        If InvokeRequired Then
            Invoke(New Action(Of Boolean)(AddressOf SetControlsEnabled), enabled)
            Return
        End If
        ' Loops over the form's direct Controls only; txtLog is skipped so the log stays readable
        ' while sending.
        For Each control As Control In Controls
            If control IsNot txtLog Then control.Enabled = enabled
        Next
    End Sub

    Private Sub RefreshRecipients()
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf RefreshRecipients))
            Return
        End If
        ' After a run this shows the number of failed recipients, because RecipientList then holds
        ' only those.
        lblRecipients.Text = "Recipients: " & RecipientList.Length.ToString()
    End Sub

    Private Sub RefreshStatistics()
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf RefreshStatistics))
            Return
        End If
        lblStatistics.Text = "Sent: " & intSent.ToString() & "   Failed: " & intFailed.ToString()
    End Sub

    Private Sub ResetProgress()
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf ResetProgress))
            Return
        End If
        MessageProgressBar.Value = 0
        RecipientProgressBar.Value = 0
    End Sub

    Private Sub ShutDownComputer()
        ' Starts the Windows shutdown command with a zero-second timeout, so the machine shuts
        ' down at once.
        Process.Start("shutdown", "/s /t 0")
    End Sub

    Private Sub CloseApplication()
        ' Called from the worker thread, so Application.Exit is marshalled to the UI thread
        ' through Invoke.
        Invoke(New MethodInvoker(AddressOf System.Windows.Forms.Application.Exit))
    End Sub

End Class

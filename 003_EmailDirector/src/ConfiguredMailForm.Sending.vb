' Builds one HTML email from the form and sends it through a primary SMTP server and an optional
' backup server whose settings come from a settings-database row selected by _alertName. The body
' is the typed message text, optionally followed by a footer from FooterTextModule and a block of
' application, registry and database details. Each stage runs in its own Try. A failure in the
' footer or body stage is swallowed, and a failure in the system-information stage shows a message
' but still lets the mail go out. A failure while sending shows a message and calls OnSendError.
' The call sequence is fixed: PrepareForSending runs first, and the Finally block always disposes
' the message, calls ResetSendProgress and RestoreControls, and reports the outcome.
Imports System.Data.OleDb
Imports System.IO
Imports MailBee
Imports MailBee.Mime
Imports MailBee.Security
Imports MailBee.SmtpMail

Partial Public Class ConfiguredMailForm
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Sends the configured mail once and reports the result: a success message when Send returns
    ''' True, otherwise a confirmation prompt whose Yes answer starts
    ''' ProcessLauncher.LaunchProcess5. The MailClient field is replaced on every call, and
    ''' _alertName, _subject and _dialogResult are read as shared form state.
    ''' </summary>
    Private Sub SendConfiguredMail()
        ' Only the result of MailClient.Send sets this to True. Any exception, or the early Return
        ' after a failed attachment, leaves it False, so the Finally block takes the
        ' confirmation-prompt branch.
        Dim blStatus As Boolean = False
        Dim hkAppPath As Microsoft.Win32.RegistryKey
        Dim strDirPath As String

        ' Runs before any message or server object is built. Its counterparts ResetSendProgress
        ' and RestoreControls run in the Finally block on every path out of this method.
        Me.PrepareForSending()

        ' A new client instance per send means servers added by an earlier call are not carried
        ' into this one's SmtpServers collection.
        Me.MailClient = New Smtp

        Dim objMsg As New MailMessage
        Dim objPrimaryServer As New SmtpServer
        ' Always created, but it is configured and added to the client only when the settings row
        ' names a backup host.
        Dim objBackupServer As New SmtpServer
        ' Despite its name, this collects the system-information block that is appended to the
        ' body. The actual message subject comes from _subject.
        Dim strSubject As String = String.Empty
        Dim strDefaultSignature As String = String.Empty
        Dim strFullBody As String = String.Empty

        ' The empty Catch means a throwing footer function silently leaves whatever part of the
        ' footer was built before it. Sending still continues.
        Try
            'Prepare footer
            If Me.chkIncludeFooter.Checked Then
                ' Each line below reassigns the accumulated string, so a partial footer survives
                ' an exception thrown further down.
                strDefaultSignature = ""
                strDefaultSignature = strDefaultSignature & "" & FooterTextModule.GetFooterLine1() & ""
                strDefaultSignature = strDefaultSignature & "" & FooterTextModule.GetFooterLine2() & ""
                strDefaultSignature = strDefaultSignature & "" & FooterTextModule.GetFooterLine3() & ""
                strDefaultSignature = strDefaultSignature & "" & FooterTextModule.GetFooterLine4() & ""
                strDefaultSignature = strDefaultSignature & "" & FooterTextModule.GetFooterLine5() & ""
                strDefaultSignature = strDefaultSignature & "" & FooterTextModule.GetFooterLine6() & ""
                strDefaultSignature = strDefaultSignature & "" & FooterTextModule.GetFooterLine7(False) & ""
                strDefaultSignature = strDefaultSignature & "" & FooterTextModule.GetFooterLine8()
            End If
        Catch
        End Try

        ' Errors in this block are shown to the user but do not stop the send. The body then
        ' carries the system information gathered up to the failing step.
        Try
            'System information
            If Me.chkIncludeSystemInfo.Checked Then
                strSubject = ""
                ' Starts with the running assembly's name and full version string.
                strSubject = strSubject & My.Application.Info.AssemblyName & "" & My.Application.Info.Version.ToString & ""
                ' Keeps only the part of each connection string before the last occurrence of the
                ' search text. If that text is absent, LastIndexOf gives -1, Substring throws
                ' ArgumentOutOfRangeException, and the rest of this block is skipped through the
                ' Catch.
                strSubject = strSubject & "" & AppState.SettingsConnectionString.Substring(0, AppState.SettingsConnectionString.LastIndexOf("")) & ""
                strSubject = strSubject & "" & AppState.DataConnectionString.Substring(0, AppState.DataConnectionString.LastIndexOf("")) & ""

                ' Opened read-only, because the second argument False means not writable.
                ' OpenSubKey returns Nothing when the key is missing, which is why the Nothing
                ' check follows inside the Using.
                hkAppPath = My.Computer.Registry.LocalMachine.OpenSubKey("", False)
                Using hkAppPath
                    If hkAppPath IsNot Nothing Then
                        ' Passing String.Empty as the default turns a missing value into an empty
                        ' string, which the whitespace test then drops.
                        strDirPath = hkAppPath.GetValue("", String.Empty).ToString
                        If Not String.IsNullOrWhiteSpace(strDirPath) Then
                            ' Trailing separators are trimmed, so for example C:\App\ is listed as
                            ' C:\App.
                            strSubject = strSubject & "" & strDirPath.TrimEnd(Path.DirectorySeparatorChar) & ""
                        End If
                    End If
                End Using

                ' This is the folder of the running executable, which can differ from the
                ' directory read from the registry above.
                strSubject = strSubject & "" & My.Application.Info.DirectoryPath & ""

                ' One connection serves every query below. Each reader is disposed before the next
                ' command executes, since they all share this connection.
                Using cn As New OleDbConnection(AppState.SettingsConnectionString)
                    cn.Open()

                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        ' OleDb binds parameters by position rather than by name, so this value
                        ' fills the first placeholder of the command text.
                        cmdInfo.Parameters.AddWithValue("", _alertName)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            ' The Boolean returned by Read is ignored. HasRows guards the block
                            ' instead, and when it is True, Read has already moved to the first
                            ' row, so only that row is used and an empty result adds nothing.
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                ' This is the only field here passed through
                                ' NoteTextModule.FormatText before being appended. Every other
                                ' field is appended with its plain ToString.
                                strSubject = strSubject & "" & NoteTextModule.FormatText(drInfo("").ToString) & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                        ' Clearing the parameters after the reader is disposed leaves this command
                        ' empty. The next block builds a new command.
                        cmdInfo.Parameters.Clear()
                    End Using

                    ' This query and the ones after it take no parameters. Each contributes only
                    ' its first row: three text fields, then four numeric columns shown as enum
                    ' names.
                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                ' Convert.ToInt32 followed by CType prints the enum member name,
                                ' or the bare number when no member matches, so a stored 7 with no
                                ' matching member prints as 7. A DBNull here makes Convert.ToInt32
                                ' throw InvalidCastException, which ends the whole
                                ' system-information block.
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), Email_Director.ModuleEnums.IncomingProtocol).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), AuthenticationMethods).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SslStartupMode).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SecurityProtocol).ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                    End Using

                    ' This block has the same layout as the previous one: three text fields, then
                    ' an incoming protocol, authentication method, SSL startup mode and security
                    ' protocol, each converted from an integer column.
                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), Email_Director.ModuleEnums.IncomingProtocol).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), AuthenticationMethods).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SslStartupMode).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SecurityProtocol).ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                    End Using

                    ' This block has the same seven-field layout. Its position in the output
                    ' follows the order of these blocks, so reordering them reorders the listed
                    ' details.
                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), Email_Director.ModuleEnums.IncomingProtocol).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), AuthenticationMethods).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SslStartupMode).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SecurityProtocol).ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                    End Using

                    ' Same seven-field layout. A missing row only omits this section, while a null
                    ' numeric column aborts the block.
                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), Email_Director.ModuleEnums.IncomingProtocol).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), AuthenticationMethods).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SslStartupMode).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SecurityProtocol).ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                    End Using

                    ' Same seven-field layout, read from the first row only.
                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), Email_Director.ModuleEnums.IncomingProtocol).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), AuthenticationMethods).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SslStartupMode).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SecurityProtocol).ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                    End Using

                    ' Same seven-field layout, read from the first row only.
                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), Email_Director.ModuleEnums.IncomingProtocol).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), AuthenticationMethods).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SslStartupMode).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SecurityProtocol).ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                    End Using

                    ' Same seven-field layout, read from the first row only.
                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), Email_Director.ModuleEnums.IncomingProtocol).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), AuthenticationMethods).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SslStartupMode).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SecurityProtocol).ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                    End Using

                    ' This is the last block with the seven-field server-style layout.
                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), Email_Director.ModuleEnums.IncomingProtocol).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), AuthenticationMethods).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SslStartupMode).ToString & ""
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), SecurityProtocol).ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                    End Using

                    ' This block has a different layout: three text fields, a MailPriority value
                    ' converted from an integer column, then three more text fields.
                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                ' A priority value with no matching MailPriority member prints as
                                ' its number.
                                strSubject = strSubject & "" & CType(Convert.ToInt32(drInfo("")), MailPriority).ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                    End Using

                    ' This query contributes two text fields from its first row.
                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                    End Using

                    ' This query contributes eight text fields from its first row.
                    Using cmdInfo As OleDbCommand = New OleDbCommand("", cn)
                        Using drInfo As OleDbDataReader = cmdInfo.ExecuteReader
                            drInfo.Read()
                            If drInfo.HasRows Then
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                                strSubject = strSubject & "" & drInfo("").ToString & ""
                            End If
                            drInfo.Close()
                        End Using
                    End Using

                    ' Closes the connection explicitly before the Using disposes it. This block is
                    ' reached only when every query above succeeded.
                    cn.Close()
                End Using

                ' A closing suffix is appended only when all the queries completed without an
                ' exception.
                strSubject &= ""
            End If
        Catch ex As Exception
            ' Only the exception text is shown. Execution falls through to building the body and
            ' sending.
            Me.ShowMessageBox(Me, ex.Message, MessageBoxIcon.Exclamation, "")
        End Try

        Try
            'Prepare Message
            strFullBody = Me.txtMessage.Text

            If Me.chkIncludeFooter.Checked Then
                ' The footer is added only while the checkbox is still checked. If the footer
                ' stage threw, this appends whatever partial footer it built.
                strFullBody = strFullBody & "" & strDefaultSignature
            End If

            If Me.chkIncludeSystemInfo.Checked Then
                ' The system-information block, complete or partial, goes at the end of the body,
                ' after the footer.
                strFullBody = strFullBody & "" & strSubject
            End If
        Catch
        End Try

        Try
            ' A new connection is opened for the send stage. Failures from here on are reported
            ' through the Catch, which also calls OnSendError.
            Using cn As New OleDbConnection(AppState.SettingsConnectionString)
                cn.Open()

                Using cmd As OleDbCommand = New OleDbCommand("", cn)
                    ' This is the same alert-name key used in the system-information query. It
                    ' selects the row holding the sender and server settings.
                    cmd.Parameters.AddWithValue("@AlertName", _alertName)

                    Using dr As OleDbDataReader = cmd.ExecuteReader
                        ' The result of Read is not checked. If no row matches, the first column
                        ' access throws InvalidOperationException, which lands in the Catch as a
                        ' send error.
                        dr.Read()

                        'Sender
                        objMsg.From.DisplayName = dr("Sender").ToString
                        objMsg.From.Email = dr("SenderAddress").ToString
                        ' The To recipient comes from fixed values in the code, not from the
                        ' settings row or the form.
                        objMsg.To.Add("", "")

                        If Me.chkSendCopy.Checked Then
                            ' The CC text box supplies both the address and the display name, so
                            ' it must hold exactly one address.
                            objMsg.Cc.Add(Me.txtCC.Text, Me.txtCC.Text)
                        End If

                        objMsg.Subject = _subject
                        ' The HTML part is encoded as quoted-printable.
                        objMsg.MailTransferEncodingHtml = MailTransferEncoding.QuotedPrintable

                        'check for attachments
                        If Not String.IsNullOrWhiteSpace(Me.txtAttach.Text) Then
                            Try
                                ' The display name is just the file-name part of the path, so
                                ' C:\Logs\run.txt is attached as run.txt. A missing or unreadable
                                ' file throws here.
                                objMsg.Attachments.Add(Me.txtAttach.Text, Path.GetFileName(Me.txtAttach.Text), Nothing, Nothing, Nothing, NewAttachmentOptions.None, MailTransferEncoding.Base64)
                            Catch ex As Exception
                                Me.ShowMessageBox(Me, "" & ex.Message, MessageBoxIcon.Exclamation, "")
                                ' The Return abandons the send, but the outer Finally still runs.
                                ' Because blStatus is False, the user also gets the confirmation
                                ' prompt, and the message is disposed.
                                Return
                            End Try
                        End If

                        objMsg.Charset = "Windows-1252"
                        ' The X-Mailer header takes the application name from ConfigTextModule.
                        objMsg.XMailer = ConfigTextModule.GetApplicationName()

                        ' The replacement is an exact, case-sensitive match on the text <a href=.
                        ' For example, <a href="x"> becomes <a style="text-decoration:none; color:
                        ' #a0cfec;" href="x">, while <A HREF= or an anchor with an attribute
                        ' before href is left unstyled.
                        objMsg.BodyHtmlText = strFullBody.Replace("<a href=", "<a style=""text-decoration:none; color: #a0cfec;"" href=")

                        ' The attachment progress bar is scaled to the whole message size, which
                        ' is why this runs only after the body and attachment are in place.
                        Me.pbAttach.Maximum = objMsg.Size

                        'start sending
                        objPrimaryServer.Name = dr("ReportHost").ToString
                        objPrimaryServer.Port = Convert.ToInt32(dr("ReportPort"))

                        ' A Boolean column turns authentication on. Otherwise AuthMethods is set
                        ' to None, and any stored account and password are not used.
                        If Convert.ToBoolean(dr("")) Then
                            objPrimaryServer.AccountName = dr("ReportAccount").ToString
                            ' The password is stored encoded and is passed through HexCodec.Decode
                            ' before use.
                            objPrimaryServer.Password = HexCodec.Decode(dr("ReportPassword").ToString)
                            ' The stored integer is assigned directly as the authentication method
                            ' flags.
                            objPrimaryServer.AuthMethods = Convert.ToInt32(dr("ReportAuth"))
                        Else
                            objPrimaryServer.AuthMethods = AuthenticationMethods.None
                        End If

                        If Convert.ToBoolean(dr("")) Then
                            ' A custom HELO domain is set only when its flag column is True.
                            ' Otherwise the client's default is kept.
                            objPrimaryServer.HelloDomain = dr("ReportServer").ToString
                        End If

                        If Convert.ToBoolean(dr("")) Then
                            objPrimaryServer.AccountDomain = dr("AccountDomain").ToString
                        End If

                        ' The client binds to a local address only when
                        ' BannerTextModule.IsValidHost accepts the stored value. IPAddress.Parse
                        ' still throws FormatException if that value is not an IP literal, which
                        ' fails the send.
                        If BannerTextModule.IsValidHost(dr("").ToString) Then
                            objPrimaryServer.LocalEndPoint = New System.Net.IPEndPoint(System.Net.IPAddress.Parse(dr("").ToString), Convert.ToInt32(dr("")))
                        End If

                        ' The SSL mode and protocol are stored as integers and assigned as-is.
                        objPrimaryServer.SslMode = Convert.ToInt32(dr("SSL"))
                        objPrimaryServer.SslProtocol = Convert.ToInt32(dr("SslProtocol"))

                        ' ProxyConfigurator applies the proxy settings to this server's Proxy
                        ' object. The backup server gets the same treatment.
                        ProxyConfigurator.Configure(objPrimaryServer.Proxy)

                        ' The primary gets priority 0 and the backup 1, which ranks the two
                        ' entries in SmtpServers.
                        objPrimaryServer.Priority = 0

                        Me.MailClient.SmtpServers.Add(objPrimaryServer)

                        'backup server
                        If Not String.IsNullOrWhiteSpace(dr("").ToString) Then
                            objBackupServer.Name = dr("IncomingHost").ToString
                            objBackupServer.Port = Convert.ToInt32(dr("IncomingPort"))

                            If Convert.ToBoolean(dr("")) Then
                                objBackupServer.AccountName = dr("IncomingAccount").ToString
                                ' The backup password is decoded the same way as the primary
                                ' password.
                                objBackupServer.Password = HexCodec.Decode(dr("IncomingPassword").ToString)
                                objBackupServer.AuthMethods = Convert.ToInt32(dr("IncomingAuth"))
                            Else
                                objBackupServer.AuthMethods = AuthenticationMethods.None
                            End If

                            If Convert.ToBoolean(dr("")) Then
                                ' The backup HELO domain is set only when its flag column is True.
                                objBackupServer.HelloDomain = dr("").ToString
                            End If

                            If Convert.ToBoolean(dr("")) Then
                                objBackupServer.AccountDomain = dr("IncomingAccountDomain").ToString
                            End If

                            ' The same IsValidHost test and IPAddress.Parse rule apply to the
                            ' backup server's local endpoint.
                            If BannerTextModule.IsValidHost(dr("").ToString) Then
                                objBackupServer.LocalEndPoint = New System.Net.IPEndPoint(System.Net.IPAddress.Parse(dr("").ToString), Convert.ToInt32(dr("")))
                            End If

                            objBackupServer.SslMode = Convert.ToInt32(dr("IncomingSSL"))
                            objBackupServer.SslProtocol = Convert.ToInt32(dr("IncomingSslProtocol"))

                            ProxyConfigurator.Configure(objBackupServer.Proxy)

                            ' Priority 1 places the backup after the primary, which has priority
                            ' 0.
                            objBackupServer.Priority = 1

                            Me.MailClient.SmtpServers.Add(objBackupServer)
                        End If

                        ' The message is attached to the client only after both servers are
                        ' registered.
                        Me.MailClient.Message = objMsg
                        ' This is the only assignment that can set blStatus to True. A True result
                        ' selects the success message in the Finally block.
                        blStatus = Me.MailClient.Send()

                        ' Closes the reader explicitly. The Using statement would also dispose it.
                        dr.Close()
                    End Using

                    ' Clears the command's parameters before the command is disposed.
                    cmd.Parameters.Clear()
                End Using

                ' Closes the connection explicitly before the Using disposes it.
                cn.Close()
            End Using
        Catch ex As Exception
            ' The exception text is shown first. OnSendError then runs for any failure in this
            ' stage, including a missing settings row or a bad local address.
            Me.ShowMessageBox(Me, ex.Message, MessageBoxIcon.Exclamation, "")
            ' OnSendError runs only for exceptions in the send stage, not for a False result from
            ' Send.
            Me.OnSendError()
        Finally
            ' Every exit reaches this point: success, a False result from Send, an exception, or
            ' the early Return after an attachment failure.
            If blStatus = True Then
                ' The success message is shown only when MailClient.Send returned True.
                Me.ShowMessageBox(Me, "", MessageBoxIcon.Asterisk, "")
            Else
                ' Invoke runs AskForConfirmation on the form's thread and waits for it to finish,
                ' so _dialogResult is read only after it has run.
                Me.Invoke(New MethodInvoker(AddressOf AskForConfirmation))

                If _dialogResult = DialogResult.Yes Then
                    ' A follow-up process starts only when the stored answer is Yes.
                    ProcessLauncher.LaunchProcess5()
                End If
            End If

            ' The message is disposed on every path, including failures before any server was
            ' added.
            objMsg.Dispose()
            ' The progress display and form controls are reset last, on every path, pairing with
            ' PrepareForSending at the start.
            Me.ResetSendProgress()
            Me.RestoreControls()
        End Try
    End Sub

End Class

' Tests a TLS connection to a mail server over SMTP, POP3 or IMAP, reports how the server's
' certificate validated, and can save that certificate to a folder. A click on the test button
' copies the form's inputs into fields and starts a background thread. That thread connects with
' the matching client, writes progress lines to the output box and disconnects again. Each UI
' update from the worker is marshalled onto the form's thread through Invoke. The controls stay
' disabled, and closing is blocked, until the Finally block re-enables them.
Imports System.IO

Partial Public Class MailServerTestForm
	Inherits DevComponents.DotNetBar.Office2007Form

#Region "Variables"

	''' <summary>
	''' One client of each kind is created for every test run, even though only the one matching the
	''' chosen protocol connects. The disconnect steps check all three.
	''' </summary>
	Private smtpClient As MailBee.SmtpMail.Smtp
	Private pop3Client As MailBee.Pop3Mail.Pop3
	Private imapClient As MailBee.ImapMail.Imap
	''' <summary>
	''' These fields hold copies of the form's inputs, taken on the UI thread just before the worker
	''' starts, so the worker reads these values rather than the controls.
	''' </summary>
	Private protocolName As String = String.Empty
	Private serverName As String = String.Empty
	Private serverPort As Integer
	Private useStartTls As Boolean
	Private certificateFormat As String = String.Empty

#End Region

#Region "Methods - Private"

	'The test takes the server, port and options from the form and runs on its own thread.
	Private Sub StartTest(ByVal sender As Object, ByVal e As EventArgs) Handles btnTest.Click
		Me.protocolName = Me.cboProtocol.Text
		Me.serverName = Me.txtServer.Text.Trim()
		Me.serverPort = Me.intPort.Value
		Me.useStartTls = Me.chkStartTls.Checked
		Me.certificateFormat = Me.cboCertificateFormat.Text
		Me.SetControlsEnabled(False)
		' The thread is a background thread, so a test still running does not keep the process
		' alive once the application exits.
		Dim worker As New Threading.Thread(AddressOf Me.RunConnectionTest)
		worker.IsBackground = True
		worker.Start()
	End Sub

	'The form stays open while a test runs.
	Private Sub KeepOpenWhileTesting(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
		' SetControlsEnabled(False) disables btnClose with the other top-level controls, so any
		' close attempt is cancelled until the Finally block of the test turns them back on.
		e.Cancel = Not Me.btnClose.Enabled
	End Sub

	Private Sub SetControlsEnabled(ByVal enabled As Boolean)
		' Invoke is synchronous, so the worker waits here until the UI thread has applied the
		' change.
		If Me.InvokeRequired Then
			Me.Invoke(New Action(Of Boolean)(AddressOf Me.SetControlsEnabled), enabled)
			Return
		End If
		' This walks only the form's direct children. The output box is skipped so its text can
		' still be scrolled and read while the test runs.
		For Each control As Control In Me.Controls
			If control IsNot Me.txtOutput Then control.Enabled = enabled
		Next
	End Sub

	Private Sub AppendOutput(ByVal text As String)
		' Because Invoke blocks the worker, lines appear in the order they were written, and each
		' one is shown before the test goes on.
		If Me.InvokeRequired Then
			Me.Invoke(New Action(Of String)(AddressOf Me.AppendOutput), text)
			Return
		End If
		Me.txtOutput.AppendText(text & Environment.NewLine)
	End Sub

	Private Sub FinishTest()
		If Me.InvokeRequired Then
			Me.Invoke(New MethodInvoker(AddressOf Me.FinishTest))
			Return
		End If
		' This runs after SetControlsEnabled(True), because a disabled button cannot take focus.
		Me.btnTest.Focus()
	End Sub

	'The settings of the test are the form's own.
	Private Function GetSettings() As MailServerTestForm
		Return Me
	End Function

	Private Function GetCertificateFolder() As String
		Return Me.txtCertificateFolder.Text.Trim()
	End Function

	Private Function GetPasswordControl() As Control
		Return Me.txtPassword
	End Function

	'The server's name as a file name: characters a file name cannot hold become "_".
	Private Function ToSafeFileName(ByVal name As String) As String
		' For example, "mail/host" becomes "mail_host", since "/" is among the invalid characters.
		For Each invalid As Char In Path.GetInvalidFileNameChars()
			name = name.Replace(invalid, "_"c)
		Next
		Return name
	End Function


	Private Sub RunConnectionTest()

		Dim sslValidationResult As MailBee.Security.CertificateValidationFlags = Nothing
		Dim smtpSslCertFilePath As String = Nothing
		Dim pop3SslCertFilePath As String = Nothing
		Dim imapSslCertFilePath As String = Nothing
		' Every text lookup below uses this same index.
		Dim textIndex As Integer = 3

		' The stopwatch is created here so the Finally block has one to read even if a constructor
		' throws before StartNew. In that case the reported time is zero.
		Dim sw As Stopwatch = New Stopwatch
		Dim smtpServer As MailBee.SmtpMail.SmtpServer = Nothing

		Try
			Me.SetControlsEnabled(False)
			smtpClient = New MailBee.SmtpMail.Smtp
			pop3Client = New MailBee.Pop3Mail.Pop3
			Me.imapClient = New MailBee.ImapMail.Imap
			sw = Stopwatch.StartNew
			smtpServer = New MailBee.SmtpMail.SmtpServer

			Select Case Me.protocolName

				Case TextLookup.GetText("", textIndex)

					Me.AppendOutput(TextLookup.GetText("", textIndex) & Me.serverName & TextLookup.GetText("", textIndex) & Me.serverPort.ToString() & TextLookup.GetText("", textIndex))

					smtpServer.Name = Me.serverName
					smtpServer.Port = Me.serverPort

					' With STARTTLS the connection starts in plain text and is upgraded later.
					' Otherwise TLS is negotiated as soon as the socket connects.
					If Me.useStartTls Then
						smtpServer.SslMode = MailBee.Security.SslStartupMode.UseStartTls
					Else
						smtpServer.SslMode = MailBee.Security.SslStartupMode.OnConnect
					End If

					' Or combines the flags, so TLS 1.0, 1.1 and 1.2 may all be offered.
					smtpServer.SslProtocol = MailBee.Security.SecurityProtocol.Tls1 Or MailBee.Security.SecurityProtocol.Tls11 Or MailBee.Security.SecurityProtocol.Tls12
					ProxyConfigurator.Configure(smtpServer.Proxy)

					smtpClient.SmtpServers.Add(smtpServer)
					smtpClient.Connect()
					smtpClient.Hello()

					' The server certificate is read only after Connect and Hello have both run.
					sslValidationResult = smtpServer.SslCertificates.Server.Validate()

					' A blank or whitespace-only folder skips saving entirely.
					If Not String.IsNullOrWhiteSpace(Me.GetSettings().GetCertificateFolder()) Then

						' The file path is built from the folder, the server name with invalid
						' characters replaced, and an extension that uses the lower-cased format
						' text.
						smtpSslCertFilePath = AppState.BuildCertificatePath(Me.GetSettings().GetCertificateFolder(), Me.ToSafeFileName(Me.serverName), TextLookup.GetText("", textIndex) & Me.certificateFormat.ToLowerInvariant())

						' This comparison uses the format text exactly as selected. A format that
						' matches no case saves nothing, although the path has already been built.
						Select Case Me.certificateFormat

							Case TextLookup.GetText("", textIndex)
								smtpServer.SslCertificates.Server.SaveToFile(smtpSslCertFilePath, MailBee.Security.CertFileType.Der, Nothing)

							Case TextLookup.GetText("", textIndex)
								smtpServer.SslCertificates.Server.SaveToFile(smtpSslCertFilePath, MailBee.Security.CertFileType.Pem, Nothing)

							Case TextLookup.GetText("", textIndex)
								' This branch exports through the .NET X509Certificate as a
								' serialized certificate instead of using the client's own
								' SaveToFile.
								File.WriteAllBytes(smtpSslCertFilePath, smtpServer.SslCertificates.Server.AsX509Certificate.Export(System.Security.Cryptography.X509Certificates.X509ContentType.SerializedCert))

							Case TextLookup.GetText("", textIndex)
								' PFX is the only format given a password, taken from the form's
								' password box.
								smtpServer.SslCertificates.Server.SaveToFile(smtpSslCertFilePath, MailBee.Security.CertFileType.Pfx, CType(Me.GetPasswordControl(), TextBox).Text)

						End Select

					End If

				Case TextLookup.GetText("", textIndex)

					Me.AppendOutput(TextLookup.GetText("", textIndex) & Me.serverName & TextLookup.GetText("", textIndex) & Me.serverPort.ToString() & TextLookup.GetText("", textIndex))

					pop3Client.SslMode = MailBee.Security.SslStartupMode.OnConnect
					pop3Client.SslProtocol = MailBee.Security.SecurityProtocol.Tls1 Or MailBee.Security.SecurityProtocol.Tls11 Or MailBee.Security.SecurityProtocol.Tls12
					' Turning off automatic validation keeps Connect from failing on a bad
					' certificate, so Validate can report the flags afterwards.
					pop3Client.SslCertificates.AutoValidation = MailBee.Security.CertificateValidationFlags.None
					ProxyConfigurator.Configure(pop3Client.Proxy)

					pop3Client.Connect(Me.serverName, Me.serverPort)

					sslValidationResult = pop3Client.SslCertificates.Server.Validate()

					' Saving works as in the SMTP branch, but uses the POP3 client's certificate.
					If Not String.IsNullOrWhiteSpace(Me.GetSettings().GetCertificateFolder()) Then

						pop3SslCertFilePath = AppState.BuildCertificatePath(Me.GetSettings().GetCertificateFolder(), Me.ToSafeFileName(Me.serverName), TextLookup.GetText("", textIndex) & Me.certificateFormat.ToLowerInvariant())

						Select Case Me.certificateFormat

							Case TextLookup.GetText("", textIndex)
								pop3Client.SslCertificates.Server.SaveToFile(pop3SslCertFilePath, MailBee.Security.CertFileType.Der, Nothing)

							Case TextLookup.GetText("", textIndex)
								pop3Client.SslCertificates.Server.SaveToFile(pop3SslCertFilePath, MailBee.Security.CertFileType.Pem, Nothing)

							Case TextLookup.GetText("", textIndex)
								File.WriteAllBytes(pop3SslCertFilePath, pop3Client.SslCertificates.Server.AsX509Certificate.Export(System.Security.Cryptography.X509Certificates.X509ContentType.SerializedCert))

							Case TextLookup.GetText("", textIndex)
								pop3Client.SslCertificates.Server.SaveToFile(pop3SslCertFilePath, MailBee.Security.CertFileType.Pfx, CType(Me.GetPasswordControl(), TextBox).Text)

						End Select

					End If

				Case TextLookup.GetText("", textIndex)

					Me.AppendOutput(TextLookup.GetText("", textIndex) & Me.serverName & TextLookup.GetText("", textIndex) & Me.serverPort.ToString() & TextLookup.GetText("", textIndex))

					Me.imapClient.SslMode = MailBee.Security.SslStartupMode.OnConnect
					Me.imapClient.SslProtocol = MailBee.Security.SecurityProtocol.Tls1 Or MailBee.Security.SecurityProtocol.Tls11 Or MailBee.Security.SecurityProtocol.Tls12
					' As with POP3, automatic validation is off so that Validate reports problems
					' rather than Connect throwing.
					Me.imapClient.SslCertificates.AutoValidation = MailBee.Security.CertificateValidationFlags.None
					ProxyConfigurator.Configure(Me.imapClient.Proxy)

					Me.imapClient.Connect(Me.serverName, Me.serverPort)

					sslValidationResult = Me.imapClient.SslCertificates.Server.Validate()

					' Saving works as in the SMTP branch, but uses the IMAP client's certificate.
					If Not String.IsNullOrWhiteSpace(Me.GetSettings().GetCertificateFolder()) Then

						imapSslCertFilePath = AppState.BuildCertificatePath(Me.GetSettings().GetCertificateFolder(), Me.ToSafeFileName(Me.serverName), TextLookup.GetText("", textIndex) & Me.certificateFormat.ToLowerInvariant())

						Select Case Me.certificateFormat

							Case TextLookup.GetText("", textIndex)
								Me.imapClient.SslCertificates.Server.SaveToFile(imapSslCertFilePath, MailBee.Security.CertFileType.Der, Nothing)

							Case TextLookup.GetText("", textIndex)
								Me.imapClient.SslCertificates.Server.SaveToFile(imapSslCertFilePath, MailBee.Security.CertFileType.Pem, Nothing)

							Case TextLookup.GetText("", textIndex)
								File.WriteAllBytes(imapSslCertFilePath, Me.imapClient.SslCertificates.Server.AsX509Certificate.Export(System.Security.Cryptography.X509Certificates.X509ContentType.SerializedCert))

							Case TextLookup.GetText("", textIndex)
								Me.imapClient.SslCertificates.Server.SaveToFile(imapSslCertFilePath, MailBee.Security.CertFileType.Pfx, CType(Me.GetPasswordControl(), TextBox).Text)

						End Select

					End If

			End Select

			' Each case matches one exact value. A result that holds several flags at once equals
			' none of them and falls through to Case Else, which prints the value's own ToString
			' text.
			Select Case sslValidationResult

				Case MailBee.Security.CertificateValidationFlags.None
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.All
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.IsCyclic
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.IsNotSignatureValid
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.CtlIsNotSignatureValid
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.IsNotTimeNested
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.IsNotTimeValid
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.CtlIsNotTimeValid
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.IsNotValidForUsage
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.CtlIsNotValidForUsage
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.IsPartialChain
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.IsRevoked
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.IsUntrustedRoot
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.IsOfflineRevocation
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case MailBee.Security.CertificateValidationFlags.RevocationStatusUnknown
					Me.AppendOutput(TextLookup.GetText("", textIndex))

				Case Else
					Me.AppendOutput(TextLookup.GetText("", textIndex) & sslValidationResult.ToString() & TextLookup.GetText("", textIndex))

			End Select

			' Only the client that connected in this run reports as connected, so at most one of
			' these three blocks disconnects.
			If smtpClient.IsConnected Then
				Me.AppendOutput(TextLookup.GetText("", textIndex))
				smtpClient.Disconnect()
			End If

			If pop3Client.IsConnected Then
				Me.AppendOutput(TextLookup.GetText("", textIndex))
				pop3Client.Disconnect()
			End If

			If Me.imapClient.IsConnected Then
				Me.AppendOutput(TextLookup.GetText("", textIndex))
				Me.imapClient.Disconnect()
			End If

		Catch ex As Exception

			Try
				' The error message is trimmed and passed through CleanText before it is shown.
				Me.AppendOutput(HeaderTextModule.CleanText(ex.Message.Trim()) & TextLookup.GetText("", textIndex))

				' If the failure came from a client constructor, a client can still be Nothing
				' here. The surrounding Try then ends this cleanup quietly.
				If smtpClient.IsConnected Then
					Me.AppendOutput(TextLookup.GetText("", textIndex))
					smtpClient.Disconnect()
				End If

				If pop3Client.IsConnected Then
					Me.AppendOutput(TextLookup.GetText("", textIndex))
					pop3Client.Disconnect()
				End If

				If Me.imapClient.IsConnected Then
					Me.AppendOutput(TextLookup.GetText("", textIndex))
					Me.imapClient.Disconnect()
				End If

			Catch

			End Try

		Finally
			' These steps run on success and on failure alike: the elapsed time is written, the
			' controls are turned back on, and focus returns to the test button.
			Me.AppendOutput(AppState.FormatElapsed(sw))
			Me.SetControlsEnabled(True)
			Me.FinishTest()
		End Try

	End Sub

#End Region

End Class

Imports System.IO

Partial Public Class MailServerTestForm
	Inherits DevComponents.DotNetBar.Office2007Form

#Region "Methods - Private"

	Private Sub RunConnectionTest()

		Dim sslValidationResult As MailBee.Security.CertificateValidationFlags = Nothing
		Dim smtpSslCertFilePath As String = Nothing
		Dim pop3SslCertFilePath As String = Nothing
		Dim imapSslCertFilePath As String = Nothing
		Dim textIndex As Integer = 3

		Dim sw As Stopwatch = New Stopwatch
		Dim sp As MailBee.SmtpMail.SmtpServer = Nothing

		Try
			Me.SetControlsEnabled(False)
			smtpClient = New MailBee.SmtpMail.Smtp
			pop3Client = New MailBee.Pop3Mail.Pop3
			Me.imapClient = New MailBee.ImapMail.Imap
			sw = Stopwatch.StartNew
			sp = New MailBee.SmtpMail.SmtpServer

			Select Case Me.protocolName

				Case TextLookup.GetText("", textIndex)

					Me.AppendOutput(TextLookup.GetText("", textIndex) & Me.serverName & TextLookup.GetText("", textIndex) & Me.serverPort.ToString() & TextLookup.GetText("", textIndex))

					sp.Name = Me.serverName
					sp.Port = Me.serverPort

					If Me.useStartTls Then
						sp.SslMode = MailBee.Security.SslStartupMode.UseStartTls
					Else
						sp.SslMode = MailBee.Security.SslStartupMode.OnConnect
					End If

					sp.SslProtocol = MailBee.Security.SecurityProtocol.Tls1 Or MailBee.Security.SecurityProtocol.Tls11 Or MailBee.Security.SecurityProtocol.Tls12
					ProxyConfigurator.Configure(sp.Proxy)

					smtpClient.SmtpServers.Add(sp)
					smtpClient.Connect()
					smtpClient.Hello()

					sslValidationResult = sp.SslCertificates.Server.Validate()

					If Not String.IsNullOrWhiteSpace(Me.GetSettings().GetCertificateFolder()) Then

						smtpSslCertFilePath = AppState.BuildCertificatePath(Me.GetSettings().GetCertificateFolder(), Me.ToSafeFileName(Me.serverName), TextLookup.GetText("", textIndex) & Me.certificateFormat.ToLowerInvariant())

						Select Case Me.certificateFormat

							Case TextLookup.GetText("", textIndex)
								sp.SslCertificates.Server.SaveToFile(smtpSslCertFilePath, MailBee.Security.CertFileType.Der, Nothing)

							Case TextLookup.GetText("", textIndex)
								sp.SslCertificates.Server.SaveToFile(smtpSslCertFilePath, MailBee.Security.CertFileType.Pem, Nothing)

							Case TextLookup.GetText("", textIndex)
								File.WriteAllBytes(smtpSslCertFilePath, sp.SslCertificates.Server.AsX509Certificate.Export(System.Security.Cryptography.X509Certificates.X509ContentType.SerializedCert))

							Case TextLookup.GetText("", textIndex)
								sp.SslCertificates.Server.SaveToFile(smtpSslCertFilePath, MailBee.Security.CertFileType.Pfx, CType(Me.GetPasswordControl(), TextBox).Text)

						End Select

					End If

				Case TextLookup.GetText("", textIndex)

					Me.AppendOutput(TextLookup.GetText("", textIndex) & Me.serverName & TextLookup.GetText("", textIndex) & Me.serverPort.ToString() & TextLookup.GetText("", textIndex))

					pop3Client.SslMode = MailBee.Security.SslStartupMode.OnConnect
					pop3Client.SslProtocol = MailBee.Security.SecurityProtocol.Tls1 Or MailBee.Security.SecurityProtocol.Tls11 Or MailBee.Security.SecurityProtocol.Tls12
					pop3Client.SslCertificates.AutoValidation = MailBee.Security.CertificateValidationFlags.None
					ProxyConfigurator.Configure(pop3Client.Proxy)

					pop3Client.Connect(Me.serverName, Me.serverPort)

					sslValidationResult = pop3Client.SslCertificates.Server.Validate()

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
					Me.imapClient.SslCertificates.AutoValidation = MailBee.Security.CertificateValidationFlags.None
					ProxyConfigurator.Configure(Me.imapClient.Proxy)

					Me.imapClient.Connect(Me.serverName, Me.serverPort)

					sslValidationResult = Me.imapClient.SslCertificates.Server.Validate()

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
				Me.AppendOutput(HeaderTextModule.CleanText(ex.Message.Trim()) & TextLookup.GetText("", textIndex))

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
			Me.AppendOutput(AppState.FormatElapsed(sw))
			Me.SetControlsEnabled(True)
			Me.FinishTest()
		End Try

	End Sub

#End Region

End Class

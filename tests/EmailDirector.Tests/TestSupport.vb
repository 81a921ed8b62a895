Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

' The program's windows run on the test thread, one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the tests share: the boxes and popups the program raises are read and answered as a user would.</summary>
Friend Module Ui

    ''' <summary>Runs the action while each MessageBoxEx that opens is answered with the result; gives back the texts of the boxes answered.</summary>
    Friend Function Answering(result As DialogResult, action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Windows.Forms.Timer With {.Interval = 50}
            ' The tick pumps no messages itself, so that a box a worker thread opens meanwhile is answered too.
            AddHandler timer.Tick, Sub()
                                       For Each box In Application.OpenForms.OfType(Of Form).Where(Function(f) f.Name = "MessageBoxEx" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None).ToList()
                                           texts.Add(TextOf(box))
                                           box.DialogResult = result
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>The program's start: the main window as the program creates it, shown (its Load opens the databases).</summary>
    Friend Function StartProgram() As Email_Director.MainForm
        Dim form = Email_Director.My.MyProject.Forms.MainForm
        If Not form.Visible Then form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Runs SQL with positional values on a database of the program, through the program's own OleDb
    ''' (late-bound: the test project also sees System.Data's). With a column, gives back its value in each row read.</summary>
    Friend Function RunSql(connectionString As String, sql As String, column As String, ParamArray values As Object()) As List(Of Object)
        Dim program = GetType(Email_Director.MainForm).Assembly
        Dim found As New List(Of Object)
        Dim connection As Object = Activator.CreateInstance(program.GetType("System.Data.OleDb.OleDbConnection"), connectionString)
        Try
            connection.Open()
            Dim command As Object = Activator.CreateInstance(program.GetType("System.Data.OleDb.OleDbCommand"), sql, connection)
            For Each value In values
                command.Parameters.AddWithValue("?", value)
            Next
            If column Is Nothing Then
                command.ExecuteNonQuery()
            Else
                Dim reader As Object = command.ExecuteReader()
                While reader.Read()
                    found.Add(reader.Item(column))
                End While
                reader.Close()
            End If
        Finally
            connection.Dispose()
        End Try
        Return found
    End Function

    ''' <summary>The open windows of a name ("ToastNotification", "DesktopAlert", "MessageBoxEx" or a form's name).</summary>
    Friend Function Open(name As String) As List(Of Form)
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of Form).Where(Function(f) f.Name = name AndAlso f.Visible AndAlso Not f.IsDisposed).ToList()
    End Function

    ''' <summary>Closes the toasts and alerts left from an earlier step.</summary>
    Friend Sub ClosePopups()
        For Each popup In Open("ToastNotification").Concat(Open("DesktopAlert"))
            popup.Close()
        Next
    End Sub

    ''' <summary>The caption and every text shown on a window.</summary>
    Friend Function TextOf(control As Control) As String
        Return String.Join(" ", {control.Text}.Concat(control.Controls.OfType(Of Control).Select(Function(c) TextOf(c)))).Trim()
    End Function

End Module

''' <summary>A small SMTP server on 127.0.0.1 for the mail jobs' tests: it takes every login and keeps the messages it is sent;
''' with tls, it speaks TLS from the first byte (a self-signed certificate for localhost); with refuseRecipients, it refuses every recipient.</summary>
Friend NotInheritable Class LocalSmtpServer
    Implements IDisposable

    Friend Shared ReadOnly Certificate As New X509Certificate2(Convert.FromBase64String("MIIJSQIBAzCCCQ8GCSqGSIb3DQEHAaCCCQAEggj8MIII+DCCA68GCSqGSIb3DQEHBqCCA6AwggOcAgEAMIIDlQYJKoZIhvcNAQcBMBwGCiqGSIb3DQEMAQMwDgQIs71oUVFZyBECAggAgIIDaHMKIUVBfacKrrLnptVauwq0P0XzzLH9liQMkbSbEhoqbFXYoX5wqK7T0EO4zOOr4fgSS3sC6vuTJ1rFfvVhW+4G+sEtcY9FuNOtCwOMdAl5klS8fEacsbl5s7Mk3uOoQhepbIaRpX59rTRroiFyzCRktbt6fQCtX59zt8iC10XckZBryDTsd2KIRu/R1aKx5pOmJLFk/QOXTXixWj3r7PV0MYVcQEq4rmnpRs4P17QgZMGHNCVOtFwl6arMzbhe+HoRvebtyWlB3rNMLy0g4hcsv3c+Vpv/cH38BzNuDysv41uHHDovYS1oBCnwjvWfANrmr4AkJmk0FvE/nvqGwCCmL2Y/hAJc02ZHYMtXKjv8NtKzKsR7+yECRbxHZwbHwEc0JJvufZIltB+/LZ/hyITDIAomVU5fEA5PcDzb8gJLO52sLAFXeXeU7vYzy09cpO5Mm0vXLGMd8dnjiqOvXqFmQUBDYeYXz2ZmKVcosaRyqrfAPa9oYsCagxdOHZ7KcBZTsQvbcLUU5SAnzq5jy07LU1HALFswNvXlXTfR01wPsq2WHRDNKX2tamufR+ImWGB+Cm+28ouvIDAheQW59EXNlcdzBuQ1dz7q19bYw3r09duaqi/FmtZDicAAEMEJn5QKfRLXkuHnmwgWe4vn/RApxxEianIN5hD8pzsxyBiN2y92Z3mEEdD1FrWUoUi9zKvfTOLOT9dhaQejn4tse04Dv27rBDWxs6ln5f2oTaEMG7WqcU5+FELKqV1TWb1o3CEvWwdg2Gcyc+N9NC4M49DmJ46cH752vPQGs3wu3Yll5QlCN6kddl4sNBk5/oh7V9XFfwtW0RLusOwj8to1jkwJOtkwgKnWEKaf4/EWhC0ip0mQuFQBnrsv9xWDMTT6FF9aq9y4mhIZ6J9GPdYZFnF2RGHJoIOgmxgFgDYmOXtrr2j7FSkscBrOOpp++TcfV9hKgrS2hekpoJEGqLzgFhm9XPus4Unx1kXflO8zWA3J0OrEjruIafj2IunB/UzF00hT8LC7fxZb3WN2BDkTZny3PDc+33UH8Ld1lR99fqaCUf3fEcQx2GNYuS37y9NxH8Oh1qIyBuAfwz/4xWX46X01XK/pGdHOe6Xd28W8NkCF3bPcU4LvxZxy2TsVzy7KGX4uT6Sw3rh6MIIFQQYJKoZIhvcNAQcBoIIFMgSCBS4wggUqMIIFJgYLKoZIhvcNAQwKAQKgggTuMIIE6jAcBgoqhkiG9w0BDAEDMA4ECMkF5hbP6aKOAgIIAASCBMhYESbgyLUszInLMVYwyd9y5Cg+3voOiLQxa6BQVRDYlJ0lBfEumCYdbnxwssLmF4eJUMQZ0PZtGqtxpK+2dmo9lEsAkCTz+UlgWRtU7YnxTn0VdfSzma94VOM1AhZwDWJ/bVJU1z+HmUQuFUhow0XYn3fk1Iu6TsX7ojth2AwLQ4PJxB084n9OFF/eZzE7bVYuBCHX4Uep2PSUvfAh634OF7f13jQ+YXBTqcMpNNR1tyBd8bkmM1IU2pAAgKFWUhf8GuOueCE3afe+yE0qaORe5LIiWkbh0jMK2o/pwJtEws2FIruse/KaJ2XS7ADmS17Vb/WF6qkPGgDa8VF7uuPnXuvz6L1XL0P/t9/kHgwjb2h6604eioV5mAEr8EGHtIEImNGi44UpiN7Sy6xicnGSRsEBtCRkNCjQwTC2U1p3zXLgpQxSl8gAleVj41dAIFcrvSI7FlEYYujUt6/TFiK/Tjt36/EC/sDwGyxWEaIDZbSgCugGCWFp2E9o3Nl706A4Mryyd9CDjbZ/CepWXVvjvdxhgFp/x46PD+J3selhGSQ+Dpe4Dd//ZIF/UqIsypskDxLUBwMXaW/2FMQYl0s8xdXWdpY3hSZYge0r4iNox6q32fF5Zamf5W9h3HrxJ2c7NwEd4I0FI5Eo/8dHqOIMop4med9RAP4sKqyxGSh1IruEV0SFMdH0IM4OIKIKqbCyOTPd67gOoozhM/JflFCz/fcJ0fjtg98fhdYWBIDVW/4vXpWkt50u5UCQlrR6b4RpkqsSHXD2YBv04WjvHkgjhEtTOMcZSzcXDaJD1AVBoJdJyTb65TWes1IMpMmLSiCL8C5E7qNuHQcRsL36cr4rHjGNrjvPOmw5/YKENdsSvXAId+IDBBPIP4Qkx8n268BUhuqOKGlZjNsrAySY6Sp5Zjy/a8fZEHdx7o7n33w40IM65SkxNMjmQ7h0xM4lIQEWp4wf6VOUzCwQyGpEjUaP8frtDhuL3ZjjMF6ebQBA2pCwAGl989uw3KX3jHXRnO9/RLalH1TwOFTXG4vQ/a1XTyniMAz2cMEbKa45AcMMmU07kLKP+6cS50pSwR+xu6+9Pv2zGDX+zrTxmxuRXQcvjFzTJfoQuiuJ8TQWbWd532ASzqBQ7pUo5tUAmLgqbqrVcnuLl/R5W7iFUoUrXGW5N7cM3/qgEULUK34hEQrTIISKASX5R4PSS6fOoInsJd8Hd0B9UYxakxUZtYSXt/37OURfFwomMHzMy4Re4aSzclPTC/yWHgn+FlRvVyYmPEIEB3pWwhqzZSjzH8Qslhahk0q5t/tdUtj/NDk8HSJSHeOYOkuOYdKHd+JV83YggDYwRkLg9lkjbAqbR5osX+SZhbHEj8yL0gugEd0ndOw0MHtJQtP2Eeykfv1EhWs3PZgV/lgQZTyO4RoPAbwkw5rM9sTLghir0fFGBa/pSlnPblo98V2gcsHa0PhuxurUNiJr3iaLpU8oaPtSG2tRJRt9Ru30pUwZf9S5/kDow6/km7r2j1jeYczBz6ibRlu/8G1MTIZh7r7jiAtPc5UAvy0rEF5cgCxoAHGdZhFFK4guMxbcKR7nyEw1FFb3QWPSIbzl8qxzWpy2Na4SYS7pZ34nQn9s16qYMYwxJTAjBgkqhkiG9w0BCRUxFgQUYi6D90XUaMmXOvD97VzO+/LT6jUwMTAhMAkGBSsOAwIaBQAEFMMZl/2yIc7FX2B/hUxtrlYzeXt3BAhYhjCZ6sGVpgICCAA="), "x")
    Private ReadOnly _listener As TcpListener
    Private ReadOnly _tls, _refuse As Boolean
    Friend ReadOnly Messages As New List(Of String)
    Friend ReadOnly Recipients As New List(Of String)

    Friend Sub New(Optional port As Integer = 0, Optional tls As Boolean = False, Optional refuseRecipients As Boolean = False)
        _tls = tls
        _refuse = refuseRecipients
        _listener = New TcpListener(IPAddress.Loopback, port)
        _listener.Start()
        Dim accept As New Thread(AddressOf AcceptClients) With {.IsBackground = True}
        accept.Start()
    End Sub

    Friend ReadOnly Property Port As Integer
        Get
            Return CType(_listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Private Sub AcceptClients()
        Try
            Do
                Dim client = _listener.AcceptTcpClient()
                Dim session As New Thread(Sub() Serve(client)) With {.IsBackground = True}
                session.Start()
            Loop
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub Serve(client As TcpClient)
        Using client
            Try
                Dim stream As IO.Stream = client.GetStream()
                If _tls Then
                    Dim secure As New Net.Security.SslStream(stream)
                    secure.AuthenticateAsServer(Certificate)
                    stream = secure
                End If
                Dim reader As New IO.StreamReader(stream, Encoding.ASCII)
                Dim writer As New IO.StreamWriter(stream, Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
                writer.WriteLine("220 localhost ESMTP")
                Do
                    Dim line = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim verb = line.Split(" "c)(0).ToUpperInvariant()
                    Select Case verb
                        Case "EHLO"
                            writer.WriteLine("250-localhost")
                            writer.WriteLine("250 AUTH LOGIN PLAIN")
                        Case "AUTH"
                            If line.ToUpperInvariant().StartsWith("AUTH LOGIN") Then
                                writer.WriteLine("334 VXNlcm5hbWU6") : reader.ReadLine()
                                writer.WriteLine("334 UGFzc3dvcmQ6") : reader.ReadLine()
                            End If
                            writer.WriteLine("235 Authentication succeeded")
                        Case "RCPT"
                            If _refuse Then
                                writer.WriteLine("550 No such user")
                                Continue Do
                            End If
                            SyncLock Messages
                                Recipients.Add(line.Substring(line.IndexOf(":"c) + 1).Trim(" "c, "<"c, ">"c))
                            End SyncLock
                            writer.WriteLine("250 OK")
                        Case "DATA"
                            writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                            Dim data As New StringBuilder
                            Do
                                Dim dataLine = reader.ReadLine()
                                If dataLine Is Nothing OrElse dataLine = "." Then Exit Do
                                data.AppendLine(dataLine)
                            Loop
                            SyncLock Messages
                                Messages.Add(data.ToString())
                            End SyncLock
                            writer.WriteLine("250 OK queued")
                        Case "QUIT"
                            writer.WriteLine("221 Bye")
                            Exit Do
                        Case Else
                            writer.WriteLine("250 OK")
                    End Select
                Loop
            Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is System.Security.Authentication.AuthenticationException
            End Try
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _listener.Stop()
    End Sub

End Class

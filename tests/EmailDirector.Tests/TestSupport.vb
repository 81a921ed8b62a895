Imports System.Net
Imports System.Net.Sockets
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

''' <summary>A small SMTP server on 127.0.0.1 for the mail jobs' tests: it takes every login and keeps the messages it is sent.</summary>
Friend NotInheritable Class LocalSmtpServer
    Implements IDisposable

    Private ReadOnly _listener As TcpListener
    Friend ReadOnly Messages As New List(Of String)
    Friend ReadOnly Recipients As New List(Of String)

    Friend Sub New(Optional port As Integer = 0)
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
            Dim stream = client.GetStream()
            Dim reader As New IO.StreamReader(stream, Encoding.ASCII)
            Dim writer As New IO.StreamWriter(stream, Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
            writer.WriteLine("220 localhost ESMTP")
            Try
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
            Catch ex As IO.IOException
            End Try
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _listener.Stop()
    End Sub

End Class

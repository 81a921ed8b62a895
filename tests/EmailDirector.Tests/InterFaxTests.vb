Imports System.ComponentModel
Imports Email_Director.interfax

' The fax client's web methods, each against the stand-in service started on a free port of 127.0.0.1.
Public Class InterFaxTests
    Implements IDisposable

    Private Const User As String = "demo", Password As String = "secret"
    Private ReadOnly server As InterFaxServer.FaxServer
    Private ReadOnly fax As InterFax
    Private ReadOnly pdf As Byte() = Text.Encoding.ASCII.GetBytes("%PDF-1.4 /Type /Pages /Type /Page /Type/Page /Type /Page")

    Public Sub New()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        server = New InterFaxServer.FaxServer(port, {"demo:secret:office@example.com"})
        server.Start()
        ' New InterFax() stops at its hidden service address (blank here, not a URL): the base class makes the client.
        fax = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(InterFax)), InterFax)
        GetType(Web.Services.Protocols.SoapHttpClientProtocol).GetConstructor(Type.EmptyTypes).Invoke(fax, Nothing)
        fax.Url = "http://127.0.0.1:" & port & "/dfs.asmx"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Dispose()
    End Sub

    Private Function Listed() As String
        Dim total, size, code As Integer
        Return String.Join(" ", fax.FaxStatus(User, Password, 0, 100, total, size, code).Select(Function(f) $"{f.TransactionID}:{f.FaxNumber}:{f.Pages}:{f.Status}"))
    End Function

    <Fact>
    Public Sub SendsFaxesAndListsThemWithPagesAndStatus()
        Assert.Equal(1L, fax.SendCharFax(User, Password, "100", "one" & vbFormFeed & "two", "TXT"))
        Assert.Equal(2L, fax.Sendfax(User, Password, "200", pdf, "PDF"))
        Dim files = pdf.Concat(Text.Encoding.ASCII.GetBytes("note")).ToArray()
        Assert.Equal(3L, fax.SendfaxEx(User, Password, "300;301", files, "PDF;TXT", pdf.Length & ";4", Date.Now, False, "", "s", ""))
        Assert.Equal(5L, fax.SendfaxEx_2(User, Password, "400", "", pdf, "PDF", "", Date.Now, 1, "", "", "", "s", "", "A4", "Portrait", False, False))
        Assert.Equal("1:100:2:1 2:200:3:1 3:300:4:1 4:301:4:1 5:400:3:1", Listed())
        Dim total, size, code As Integer
        Dim page = fax.FaxStatusEx(User, Password, 1, 2, total, size, code)
        Assert.Equal({2, 3}, page.Select(Function(f) f.TransactionID))
        Assert.Equal({5, 2, 0}, {total, size, code})
        Assert.Contains("<FaxNumber>301</FaxNumber>", fax.FaxStatusXML(User, Password, 3, 1, total, size, code))
        Assert.Equal({5, 1}, {total, size})
        Assert.Equal(-1L, fax.SendCharFax(User, "wrong", "100", "x", "TXT"))
        Assert.Equal(-3L, fax.Sendfax(User, Password, "", pdf, "PDF"))
    End Sub

    <Fact>
    Public Sub ResendsAFaxAndABroadcast()
        fax.SendCharFax(User, Password, "100", "x", "TXT")
        fax.SendfaxEx(User, Password, "300;301", pdf, "PDF", "", Date.Now, False, "", "s", "")
        Assert.Equal(4L, fax.ReSendFax(User, Password, 1, "500"))
        Assert.Equal(0, fax.CancelBatch(User, Password, 2))
        Assert.Equal(-2, fax.CancelBatch(User, Password, 2))
        Assert.Equal(5L, fax.ResendBroadcastFax(User, Password, 2, "again", True))
        Assert.Equal("1:100:1:1 2:300:3:2 3:301:3:2 4:500:1:1 5:300:3:1 6:301:3:1", Listed())
        Assert.Equal(-2L, fax.ResendBroadcastFax(User, Password, 5, "again", True))
    End Sub

    <Fact>
    Public Sub QueriesFaxes()
        fax.SendCharFax(User, Password, "100", "x", "TXT")
        fax.SendfaxEx(User, Password, "200;100", pdf, "PDF", "", Date.Now, False, "", "invoice", "")
        Dim code As Integer
        Assert.Equal({1, 3}, fax.FaxQuery(User, Password, "IN", "1,3", 10, code).Select(Function(f) f.TransactionID))
        Assert.Equal({3}, fax.FaxQuery(User, Password, "GT", "2", 10, code).Select(Function(f) f.TransactionID))
        fax.FaxQuery(User, Password, "??", "", 10, code)
        Assert.Equal(-3, code)
        Dim result = fax.FaxQuery2(User, Password, New QueryForm With {.FaxNumber = "100"}, New QueryControl With {.NumOfResults = 10})
        Assert.Equal({1, 3}, result.FaxItems.Select(Function(f) f.TransactionID))
        Dim result3 = fax.FaxQuery3(User, Password, New QueryForm With {.Status = 1}, New QueryControl3 With {.FirstResult = 1, .NumOfResults = 1})
        Assert.Equal({2}, result3.FaxItems.Select(Function(f) f.TransactionID))
        Assert.Equal(3, result3.TotalCount)
        result3 = fax.FaxQuery4(User, Password, New QueryFormEx With {.Subject = "invoice"}, New QueryControl3 With {.NumOfResults = 10})
        Assert.Equal({"invoice", "invoice"}, result3.FaxItems.Select(Function(f) f.Subject))
    End Sub

    <Fact>
    Public Sub CancelsHidesAndGivesBackTheImage()
        fax.Sendfax(User, Password, "100", pdf, "PDF")
        fax.Sendfax(User, Password, "200", pdf, "PDF")
        Assert.Equal(0, fax.CancelFax(User, Password, 1))
        Assert.Equal(-3, fax.CancelFax(User, Password, 1))
        Assert.Equal(0, fax.HideFax(User, Password, 2))
        Assert.Equal("1:100:3:2", Listed())
        Dim image() As Byte = Nothing
        Assert.Equal(0L, fax.GetFaxImage(User, Password, 1, image))
        Assert.Equal(pdf, image)
        Assert.Equal(-2L, fax.GetFaxImage(User, Password, 2, image))
    End Sub

    <Fact>
    Public Sub ValidatesSendersAndAnswersPrepaidCardsAsUnpaid()
        Assert.Equal(0, fax.ValidateAllowedSender(User, Password, "Office@example.com").ResultCode)
        Assert.Equal(-3, fax.ValidateAllowedSender(User, Password, "other@example.com").ResultCode)
        Assert.Equal(-1, fax.ValidateAllowedSender(User, "wrong", "office@example.com").ResultCode)
        Assert.Equal({-2, -2, -2, -2, -2}, {fax.GetListPP(User, Password).ResultCode, fax.GetPPCardDetails(User, Password, 1).ResultCode,
            fax.GetPPCardTransactions(User, Password, 1, 0, 10).ResultCode, fax.GetPPCardTransactions_2(User, Password, 1, 0, 10).ResultCode,
            fax.GetPPCardTransactionsAsByteArray(User, Password, 2024, 1).ResultCode})
    End Sub

    <Fact>
    Public Sub EachAsyncCallRaisesItsEvent()
        fax.SendCharFax(User, Password, "100", "x", "TXT")
        Dim calls As New Dictionary(Of String, Action) From {
            {"ValidateAllowedSender", Sub() fax.ValidateAllowedSenderAsync(User, Password, "office@example.com")},
            {"GetListPP", Sub() fax.GetListPPAsync(User, Password)},
            {"GetPPCardDetails", Sub() fax.GetPPCardDetailsAsync(User, Password, 1)},
            {"GetPPCardTransactions", Sub() fax.GetPPCardTransactionsAsync(User, Password, 1, 0, 1)},
            {"GetPPCardTransactions_2", Sub() fax.GetPPCardTransactions_2Async(User, Password, 1, 0, 1)},
            {"GetPPCardTransactionsAsByteArray", Sub() fax.GetPPCardTransactionsAsByteArrayAsync(User, Password, 2024, 1)},
            {"FaxStatusEx", Sub() fax.FaxStatusExAsync(User, Password, 0, 9, 0, 0, 0)},
            {"FaxStatus", Sub() fax.FaxStatusAsync(User, Password, 0, 9, 0, 0, 0)},
            {"FaxStatusXML", Sub() fax.FaxStatusXMLAsync(User, Password, 0, 9, 0, 0, 0)},
            {"FaxQuery", Sub() fax.FaxQueryAsync(User, Password, "EQ", "1", 9, 0)},
            {"FaxQuery2", Sub() fax.FaxQuery2Async(User, Password, New QueryForm, New QueryControl)},
            {"FaxQuery3", Sub() fax.FaxQuery3Async(User, Password, New QueryForm, New QueryControl3)},
            {"FaxQuery4", Sub() fax.FaxQuery4Async(User, Password, New QueryFormEx, New QueryControl3)},
            {"SendCharFax", Sub() fax.SendCharFaxAsync(User, Password, "100", "x", "TXT")},
            {"Sendfax", Sub() fax.SendfaxAsync(User, Password, "100", pdf, "PDF")},
            {"SendfaxEx", Sub() fax.SendfaxExAsync(User, Password, "100", pdf, "PDF", "", Date.Now, False, "", "", "")},
            {"SendfaxEx_2", Sub() fax.SendfaxEx_2Async(User, Password, "100", "", pdf, "PDF", "", Date.Now, 1, "", "", "", "", "", "", "", False, False)},
            {"ResendBroadcastFax", Sub() fax.ResendBroadcastFaxAsync(User, Password, 1, "", False)},
            {"ReSendFax", Sub() fax.ReSendFaxAsync(User, Password, 1, "200")},
            {"GetFaxImage", Sub() fax.GetFaxImageAsync(User, Password, 1, Nothing)},
            {"CancelFax", Sub() fax.CancelFaxAsync(User, Password, 1)},
            {"CancelBatch", Sub() fax.CancelBatchAsync(User, Password, 1)},
            {"HideFax", Sub() fax.HideFaxAsync(User, Password, 1)}}
        Dim raised As New Concurrent.ConcurrentDictionary(Of String, AsyncCompletedEventArgs)
        For Each ev In GetType(InterFax).GetEvents().Where(Function(x) x.Name.EndsWith("Completed"))
            Dim name = ev.Name
            Dim record As Action(Of Object, AsyncCompletedEventArgs) = Sub(s, e) raised(name) = e
            ev.AddEventHandler(fax, [Delegate].CreateDelegate(ev.EventHandlerType, record.Target, record.Method))
        Next
        For Each asyncCall In calls ' one at a time: calls without a user state may not overlap
            asyncCall.Value.Invoke()
            Dim until = Date.Now.AddSeconds(10)
            While Not raised.ContainsKey(asyncCall.Key & "Completed") AndAlso Date.Now < until
                Threading.Thread.Sleep(10)
            End While
            Assert.Null(raised(asyncCall.Key & "Completed").Error)
        Next
        Assert.Equal(calls.Count, raised.Count)
    End Sub

End Class

Imports System.ComponentModel
Imports Email_Director.interfax

' The fax client's web methods, each against the stand-in service started on a free port of 127.0.0.1.
Public Class InterFaxTests
    Implements IDisposable

    Private Const U As String = "demo", P As String = "secret"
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
        Return String.Join(" ", fax.FaxStatus(U, P, 0, 100, total, size, code).Select(Function(f) $"{f.TransactionID}:{f.FaxNumber}:{f.Pages}:{f.Status}"))
    End Function

    <Fact>
    Public Sub SendsFaxesAndListsThemWithPagesAndStatus()
        Assert.Equal(1L, fax.SendCharFax(U, P, "100", "one" & vbFormFeed & "two", "TXT"))
        Assert.Equal(2L, fax.Sendfax(U, P, "200", pdf, "PDF"))
        Dim files = pdf.Concat(Text.Encoding.ASCII.GetBytes("note")).ToArray()
        Assert.Equal(3L, fax.SendfaxEx(U, P, "300;301", files, "PDF;TXT", pdf.Length & ";4", Date.Now, False, "", "s", ""))
        Assert.Equal(5L, fax.SendfaxEx_2(U, P, "400", "", pdf, "PDF", "", Date.Now, 1, "", "", "", "s", "", "A4", "Portrait", False, False))
        Assert.Equal("1:100:2:1 2:200:3:1 3:300:4:1 4:301:4:1 5:400:3:1", Listed())
        Dim total, size, code As Integer
        Dim page = fax.FaxStatusEx(U, P, 1, 2, total, size, code)
        Assert.Equal({2, 3}, page.Select(Function(f) f.TransactionID))
        Assert.Equal({5, 2, 0}, {total, size, code})
        Assert.Contains("<FaxNumber>301</FaxNumber>", fax.FaxStatusXML(U, P, 3, 1, total, size, code))
        Assert.Equal({5, 1}, {total, size})
        Assert.Equal(-1L, fax.SendCharFax(U, "wrong", "100", "x", "TXT"))
        Assert.Equal(-3L, fax.Sendfax(U, P, "", pdf, "PDF"))
    End Sub

    <Fact>
    Public Sub ResendsAFaxAndABroadcast()
        fax.SendCharFax(U, P, "100", "x", "TXT")
        fax.SendfaxEx(U, P, "300;301", pdf, "PDF", "", Date.Now, False, "", "s", "")
        Assert.Equal(4L, fax.ReSendFax(U, P, 1, "500"))
        Assert.Equal(0, fax.CancelBatch(U, P, 2))
        Assert.Equal(-2, fax.CancelBatch(U, P, 2))
        Assert.Equal(5L, fax.ResendBroadcastFax(U, P, 2, "again", True))
        Assert.Equal("1:100:1:1 2:300:3:2 3:301:3:2 4:500:1:1 5:300:3:1 6:301:3:1", Listed())
        Assert.Equal(-2L, fax.ResendBroadcastFax(U, P, 5, "again", True))
    End Sub

    <Fact>
    Public Sub QueriesFaxes()
        fax.SendCharFax(U, P, "100", "x", "TXT")
        fax.SendfaxEx(U, P, "200;100", pdf, "PDF", "", Date.Now, False, "", "invoice", "")
        Dim code As Integer
        Assert.Equal({1, 3}, fax.FaxQuery(U, P, "IN", "1,3", 10, code).Select(Function(f) f.TransactionID))
        Assert.Equal({3}, fax.FaxQuery(U, P, "GT", "2", 10, code).Select(Function(f) f.TransactionID))
        fax.FaxQuery(U, P, "??", "", 10, code)
        Assert.Equal(-3, code)
        Dim r = fax.FaxQuery2(U, P, New QueryForm With {.FaxNumber = "100"}, New QueryControl With {.NumOfResults = 10})
        Assert.Equal({1, 3}, r.FaxItems.Select(Function(f) f.TransactionID))
        Dim r3 = fax.FaxQuery3(U, P, New QueryForm With {.Status = 1}, New QueryControl3 With {.FirstResult = 1, .NumOfResults = 1})
        Assert.Equal({2}, r3.FaxItems.Select(Function(f) f.TransactionID))
        Assert.Equal(3, r3.TotalCount)
        r3 = fax.FaxQuery4(U, P, New QueryFormEx With {.Subject = "invoice"}, New QueryControl3 With {.NumOfResults = 10})
        Assert.Equal({"invoice", "invoice"}, r3.FaxItems.Select(Function(f) f.Subject))
    End Sub

    <Fact>
    Public Sub CancelsHidesAndGivesBackTheImage()
        fax.Sendfax(U, P, "100", pdf, "PDF")
        fax.Sendfax(U, P, "200", pdf, "PDF")
        Assert.Equal(0, fax.CancelFax(U, P, 1))
        Assert.Equal(-3, fax.CancelFax(U, P, 1))
        Assert.Equal(0, fax.HideFax(U, P, 2))
        Assert.Equal("1:100:3:2", Listed())
        Dim image() As Byte = Nothing
        Assert.Equal(0L, fax.GetFaxImage(U, P, 1, image))
        Assert.Equal(pdf, image)
        Assert.Equal(-2L, fax.GetFaxImage(U, P, 2, image))
    End Sub

    <Fact>
    Public Sub ValidatesSendersAndAnswersPrepaidCardsAsUnpaid()
        Assert.Equal(0, fax.ValidateAllowedSender(U, P, "Office@example.com").ResultCode)
        Assert.Equal(-3, fax.ValidateAllowedSender(U, P, "other@example.com").ResultCode)
        Assert.Equal(-1, fax.ValidateAllowedSender(U, "wrong", "office@example.com").ResultCode)
        Assert.Equal({-2, -2, -2, -2, -2}, {fax.GetListPP(U, P).ResultCode, fax.GetPPCardDetails(U, P, 1).ResultCode,
            fax.GetPPCardTransactions(U, P, 1, 0, 10).ResultCode, fax.GetPPCardTransactions_2(U, P, 1, 0, 10).ResultCode,
            fax.GetPPCardTransactionsAsByteArray(U, P, 2024, 1).ResultCode})
    End Sub

    <Fact>
    Public Sub EachAsyncCallRaisesItsEvent()
        fax.SendCharFax(U, P, "100", "x", "TXT")
        Dim calls As New Dictionary(Of String, Action) From {
            {"ValidateAllowedSender", Sub() fax.ValidateAllowedSenderAsync(U, P, "office@example.com")},
            {"GetListPP", Sub() fax.GetListPPAsync(U, P)},
            {"GetPPCardDetails", Sub() fax.GetPPCardDetailsAsync(U, P, 1)},
            {"GetPPCardTransactions", Sub() fax.GetPPCardTransactionsAsync(U, P, 1, 0, 1)},
            {"GetPPCardTransactions_2", Sub() fax.GetPPCardTransactions_2Async(U, P, 1, 0, 1)},
            {"GetPPCardTransactionsAsByteArray", Sub() fax.GetPPCardTransactionsAsByteArrayAsync(U, P, 2024, 1)},
            {"FaxStatusEx", Sub() fax.FaxStatusExAsync(U, P, 0, 9, 0, 0, 0)},
            {"FaxStatus", Sub() fax.FaxStatusAsync(U, P, 0, 9, 0, 0, 0)},
            {"FaxStatusXML", Sub() fax.FaxStatusXMLAsync(U, P, 0, 9, 0, 0, 0)},
            {"FaxQuery", Sub() fax.FaxQueryAsync(U, P, "EQ", "1", 9, 0)},
            {"FaxQuery2", Sub() fax.FaxQuery2Async(U, P, New QueryForm, New QueryControl)},
            {"FaxQuery3", Sub() fax.FaxQuery3Async(U, P, New QueryForm, New QueryControl3)},
            {"FaxQuery4", Sub() fax.FaxQuery4Async(U, P, New QueryFormEx, New QueryControl3)},
            {"SendCharFax", Sub() fax.SendCharFaxAsync(U, P, "100", "x", "TXT")},
            {"Sendfax", Sub() fax.SendfaxAsync(U, P, "100", pdf, "PDF")},
            {"SendfaxEx", Sub() fax.SendfaxExAsync(U, P, "100", pdf, "PDF", "", Date.Now, False, "", "", "")},
            {"SendfaxEx_2", Sub() fax.SendfaxEx_2Async(U, P, "100", "", pdf, "PDF", "", Date.Now, 1, "", "", "", "", "", "", "", False, False)},
            {"ResendBroadcastFax", Sub() fax.ResendBroadcastFaxAsync(U, P, 1, "", False)},
            {"ReSendFax", Sub() fax.ReSendFaxAsync(U, P, 1, "200")},
            {"GetFaxImage", Sub() fax.GetFaxImageAsync(U, P, 1, Nothing)},
            {"CancelFax", Sub() fax.CancelFaxAsync(U, P, 1)},
            {"CancelBatch", Sub() fax.CancelBatchAsync(U, P, 1)},
            {"HideFax", Sub() fax.HideFaxAsync(U, P, 1)}}
        Dim raised As New Concurrent.ConcurrentDictionary(Of String, AsyncCompletedEventArgs)
        For Each ev In GetType(InterFax).GetEvents().Where(Function(x) x.Name.EndsWith("Completed"))
            Dim name = ev.Name
            Dim h As Action(Of Object, AsyncCompletedEventArgs) = Sub(s, e) raised(name) = e
            ev.AddEventHandler(fax, [Delegate].CreateDelegate(ev.EventHandlerType, h.Target, h.Method))
        Next
        For Each c In calls ' one at a time: calls without a user state may not overlap
            c.Value.Invoke()
            Dim until = Date.Now.AddSeconds(10)
            While Not raised.ContainsKey(c.Key & "Completed") AndAlso Date.Now < until
                Threading.Thread.Sleep(10)
            End While
            Assert.Null(raised(c.Key & "Completed").Error)
        Next
        Assert.Equal(calls.Count, raised.Count)
    End Sub

End Class

' Sends two faxes through the program's fax client, lists them with their status, cancels one, and lists them
' again through an async call's event. Arguments: the service address, a user name and its password.
Module Program

    Sub Main(ByVal args() As String)
        Dim fax As Email_Director.interfax.InterFax = NewClient(args(0))
        Dim user As String = args(1), password As String = args(2)
        Dim letter As Long = fax.SendCharFax(user, password, "+1 555 0100", "Dear customer," & vbFormFeed & "page two", "TXT")
        Dim notice As Long = fax.Sendfax(user, password, "+1 555 0199", Text.Encoding.ASCII.GetBytes("Closed on Monday"), "TXT")
        Console.WriteLine("sent {0} and {1}", letter, notice)
        Dim total, listSize, resultCode As Integer
        Show(fax.FaxStatus(user, password, 0, 100, total, listSize, resultCode))
        Console.WriteLine("cancel {0}: result {1}", letter, fax.CancelFax(user, password, CInt(letter)))
        Dim done As New Threading.ManualResetEvent(False)
        AddHandler fax.FaxStatusCompleted, Sub(sender, e)
                                               Console.WriteLine("FaxStatusCompleted: {0} fax(es)", e.TotalCount)
                                               Show(e.Items)
                                               done.Set()
                                           End Sub
        fax.FaxStatusAsync(user, password, 0, 100, 0, 0, 0)
        If Not done.WaitOne(10000) Then Console.WriteLine("no FaxStatusCompleted event")
    End Sub

    ' New InterFax() sets the service address from a hidden text, which is blank here and not a URL, so the
    ' constructor fails; the client is made with its base class's constructor and given the address instead.
    Function NewClient(ByVal url As String) As Email_Director.interfax.InterFax
        Dim fax = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Email_Director.interfax.InterFax)), Email_Director.interfax.InterFax)
        GetType(Web.Services.Protocols.SoapHttpClientProtocol).GetConstructor(Type.EmptyTypes).Invoke(fax, Nothing)
        fax.Url = url
        Return fax
    End Function

    Private Sub Show(ByVal items() As Email_Director.interfax.FaxItem)
        For Each item In items
            Console.WriteLine("  {0}  {1}  {2} page(s)  status {3}", item.TransactionID, item.FaxNumber, item.Pages, item.Status)
        Next
    End Sub

End Module

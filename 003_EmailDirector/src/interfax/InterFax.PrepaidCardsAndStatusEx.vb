' Wraps InterFax SOAP operations for prepaid cards, extended fax status and fax queries in the
' program's InterFax proxy class. Each synchronous method passes its arguments, in declared order,
' to the inherited Invoke. Invoke builds a wrapped literal SOAP request and returns the response
' parts as an object array, with the return value first. Each asynchronous operation has a short
' overload that forwards with Nothing as user state to a full overload. The full overload creates
' a per-operation callback once, starts InvokeAsync, and on completion raises the matching
' Completed event with typed event args. Those callback fields are the only state these methods
' share.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace interfax

    Partial Public Class InterFax
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Set on the first GetPPCardDetailsAsync call and reused for every later call, so
        ''' InvokeAsync always receives the same delegate instead of a new one per request.
        ''' </summary>
        Private _getPPCardDetailsOperationCompleted As System.Threading.SendOrPostCallback

        Private _getPPCardTransactionsOperationCompleted As System.Threading.SendOrPostCallback

        Private _getPPCardTransactions2OperationCompleted As System.Threading.SendOrPostCallback

        Private _getPPCardTransactionsAsByteArrayOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Same lazy, reused completion callback pattern as the prepaid card fields above, here for
        ''' FaxStatusEx.
        ''' </summary>
        Private _faxStatusExOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Wrapped, literal style puts the parameters inside a GetPPCardDetails element in the
        ''' interfax.cc namespace. Element names come from the parameter names, so renaming
        ''' Username, Password or PPCardID changes the XML sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/GetPPCardDetails", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetPPCardDetails(ByVal Username As String, ByVal Password As String, ByVal PPCardID As Integer) As PPCardResult
            ' Invoke finds this method by the name string to read its SOAP attributes. The string
            ' must match the method name, and the array must list values in parameter order.
            Dim results() As Object = Me.Invoke("GetPPCardDetails", New Object() {Username, Password, PPCardID})
            ' The response holds no out parameters, so the only element is the return value. The
            ' cast throws if the service returns a different type.
            Return CType(results(0), PPCardResult)
        End Function

        Public Overloads Sub GetPPCardDetailsAsync(ByVal username As String, ByVal password As String, ByVal ppCardID As Integer)
            Me.GetPPCardDetailsAsync(username, password, ppCardID, Nothing)
        End Sub

        ''' <summary>
        ''' userState is handed back unchanged in the event args and lets a caller tell apart
        ''' concurrent requests to the same operation.
        ''' </summary>
        Public Overloads Sub GetPPCardDetailsAsync(ByVal username As String, ByVal password As String, ByVal ppCardID As Integer, ByVal userState As Object)
            If (Me._getPPCardDetailsOperationCompleted Is Nothing) Then
                Me._getPPCardDetailsOperationCompleted = AddressOf Me.OnGetPPCardDetailsCompleted
            End If
            ' Returns at once. The result reaches the caller only through
            ' OnGetPPCardDetailsCompleted and the GetPPCardDetailsCompleted event.
            Me.InvokeAsync("GetPPCardDetails", New Object() {username, password, ppCardID}, Me._getPPCardDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnGetPPCardDetailsCompleted(ByVal arg As Object)
            ' Reads the event's hidden backing delegate. With no subscriber, the completed result,
            ' error or cancellation is dropped silently.
            If (Not (Me.GetPPCardDetailsCompletedEvent) Is Nothing) Then
                Dim actualArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the Results array, Error, Cancelled flag and UserState into the typed
                ' args. The typed args object exposes the result to handlers.
                Me.GetPPCardDetailsCompletedEvent(Me, New PPCardCompletedEventArgs(actualArgs.Results, actualArgs.Error, actualArgs.Cancelled, actualArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' FirstResult and NumOfResults are sent as given, with no client-side range check, to
        ''' select a page of transactions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/GetPPCardTransactions", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetPPCardTransactions(ByVal Username As String, ByVal Password As String, ByVal PPCardID As Integer, ByVal FirstResult As Integer, ByVal NumOfResults As Integer) As PPCardTransactions
            Dim results() As Object = Me.Invoke("GetPPCardTransactions", New Object() {Username, Password, PPCardID, FirstResult, NumOfResults})
            Return CType(results(0), PPCardTransactions)
        End Function

        Public Overloads Sub GetPPCardTransactionsAsync(ByVal username As String, ByVal password As String, ByVal ppCardID As Integer, ByVal firstResult As Integer, ByVal numOfResults As Integer)
            Me.GetPPCardTransactionsAsync(username, password, ppCardID, firstResult, numOfResults, Nothing)
        End Sub

        Public Overloads Sub GetPPCardTransactionsAsync(ByVal username As String, ByVal password As String, ByVal ppCardID As Integer, ByVal firstResult As Integer, ByVal numOfResults As Integer, ByVal userState As Object)
            If (Me._getPPCardTransactionsOperationCompleted Is Nothing) Then
                Me._getPPCardTransactionsOperationCompleted = AddressOf Me.OnGetPPCardTransactionsCompleted
            End If
            ' Argument order must match the GetPPCardTransactions signature, because InvokeAsync
            ' maps the array positionally onto that method's parameters.
            Me.InvokeAsync("GetPPCardTransactions", New Object() {username, password, ppCardID, firstResult, numOfResults}, Me._getPPCardTransactionsOperationCompleted, userState)
        End Sub

        Private Sub OnGetPPCardTransactionsCompleted(ByVal arg As Object)
            If (Not (Me.GetPPCardTransactionsCompletedEvent) Is Nothing) Then
                Dim actualArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Me.GetPPCardTransactionsCompletedEvent(Me, New PPCardTransactionsCompletedEventArgs(actualArgs.Results, actualArgs.Error, actualArgs.Cancelled, actualArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The SOAP action and operation name keep the underscore (GetPPCardTransactions_2). The
        ''' method name must stay identical because Invoke looks it up by that string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/GetPPCardTransactions_2", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetPPCardTransactions_2(ByVal Username As String, ByVal Password As String, ByVal PPCardID As Integer, ByVal FirstResult As Integer, ByVal NumOfResults As Integer) As PPCardTransactionsOfPPCardTransaction
            Dim results() As Object = Me.Invoke("GetPPCardTransactions_2", New Object() {Username, Password, PPCardID, FirstResult, NumOfResults})
            Return CType(results(0), PPCardTransactionsOfPPCardTransaction)
        End Function

        Public Overloads Sub GetPPCardTransactions_2Async(ByVal username As String, ByVal password As String, ByVal ppCardID As Integer, ByVal firstResult As Integer, ByVal numOfResults As Integer)
            Me.GetPPCardTransactions_2Async(username, password, ppCardID, firstResult, numOfResults, Nothing)
        End Sub

        Public Overloads Sub GetPPCardTransactions_2Async(ByVal username As String, ByVal password As String, ByVal ppCardID As Integer, ByVal firstResult As Integer, ByVal numOfResults As Integer, ByVal userState As Object)
            ' The callback field and handler names drop the underscore, but the event they raise,
            ' GetPPCardTransactions_2Completed, keeps it.
            If (Me._getPPCardTransactions2OperationCompleted Is Nothing) Then
                Me._getPPCardTransactions2OperationCompleted = AddressOf Me.OnGetPPCardTransactions2Completed
            End If
            Me.InvokeAsync("GetPPCardTransactions_2", New Object() {username, password, ppCardID, firstResult, numOfResults}, Me._getPPCardTransactions2OperationCompleted, userState)
        End Sub

        Private Sub OnGetPPCardTransactions2Completed(ByVal arg As Object)
            If (Not (Me.GetPPCardTransactions_2CompletedEvent) Is Nothing) Then
                Dim actualArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion is wrapped in PPCardTransactionsItemCompletedEventArgs, not the args
                ' type used for GetPPCardTransactions, to match this operation's different result
                ' type.
                Me.GetPPCardTransactions_2CompletedEvent(Me, New PPCardTransactionsItemCompletedEventArgs(actualArgs.Results, actualArgs.Error, actualArgs.Cancelled, actualArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Selects transactions by Year and Month instead of a card ID. Both integers go to the
        ''' service unvalidated.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/GetPPCardTransactionsAsByteArray", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetPPCardTransactionsAsByteArray(ByVal Username As String, ByVal Password As String, ByVal Year As Integer, ByVal Month As Integer) As PPCardTrasnactionsByteArray
            Dim results() As Object = Me.Invoke("GetPPCardTransactionsAsByteArray", New Object() {Username, Password, Year, Month})
            Return CType(results(0), PPCardTrasnactionsByteArray)
        End Function

        Public Overloads Sub GetPPCardTransactionsAsByteArrayAsync(ByVal username As String, ByVal password As String, ByVal year As Integer, ByVal month As Integer)
            Me.GetPPCardTransactionsAsByteArrayAsync(username, password, year, month, Nothing)
        End Sub

        Public Overloads Sub GetPPCardTransactionsAsByteArrayAsync(ByVal username As String, ByVal password As String, ByVal year As Integer, ByVal month As Integer, ByVal userState As Object)
            If (Me._getPPCardTransactionsAsByteArrayOperationCompleted Is Nothing) Then
                Me._getPPCardTransactionsAsByteArrayOperationCompleted = AddressOf Me.OnGetPPCardTransactionsAsByteArrayCompleted
            End If
            Me.InvokeAsync("GetPPCardTransactionsAsByteArray", New Object() {username, password, year, month}, Me._getPPCardTransactionsAsByteArrayOperationCompleted, userState)
        End Sub

        Private Sub OnGetPPCardTransactionsAsByteArrayCompleted(ByVal arg As Object)
            If (Not (Me.GetPPCardTransactionsAsByteArrayCompletedEvent) Is Nothing) Then
                Dim actualArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Me.GetPPCardTransactionsAsByteArrayCompletedEvent(Me, New PPCardTransactionsByteArrayCompletedEventArgs(actualArgs.Results, actualArgs.Error, actualArgs.Cancelled, actualArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Three parameters are ByRef, so the service sends them back as extra response parts after
        ''' the return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/FaxStatusEx", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function FaxStatusEx(ByVal Username As String, ByVal Password As String, ByVal LastTransactionID As Integer, ByVal MaxItems As Integer, ByRef TotalCount As Integer, ByRef ListSize As Integer, ByRef ResultCode As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> Global.Email_Director.interfax.FaxItemEx()
            ' TotalCount, ListSize and ResultCode go out with their current values and are
            ' overwritten from the response below.
            Dim results() As Object = Me.Invoke("FaxStatusEx", New Object() {Username, Password, LastTransactionID, MaxItems, TotalCount, ListSize, ResultCode})
            ' Out values follow the return value in declared order. For example, results(1) is
            ' TotalCount, results(2) is ListSize and results(3) is ResultCode. Reordering the
            ' ByRef parameters changes this mapping.
            TotalCount = CType(results(1), Integer)
            ListSize = CType(results(2), Integer)
            ResultCode = CType(results(3), Integer)
            ' Returns the FaxItemEx array from results(0). Its items are declared non-nullable in
            ' the XML.
            Return CType(results(0), Global.Email_Director.interfax.FaxItemEx())
        End Function

        ''' <summary>
        ''' The three count and code arguments are ByVal here, so the caller's variables are never
        ''' updated. Their returned values are available only through the FaxStatusExCompleted event
        ''' args.
        ''' </summary>
        Public Overloads Sub FaxStatusExAsync(ByVal username As String, ByVal password As String, ByVal lastTransactionID As Integer, ByVal maxItems As Integer, ByVal totalCount As Integer, ByVal listSize As Integer, ByVal resultCode As Integer)
            Me.FaxStatusExAsync(username, password, lastTransactionID, maxItems, totalCount, listSize, resultCode, Nothing)
        End Sub

        Public Overloads Sub FaxStatusExAsync(ByVal username As String, ByVal password As String, ByVal lastTransactionID As Integer, ByVal maxItems As Integer, ByVal totalCount As Integer, ByVal listSize As Integer, ByVal resultCode As Integer, ByVal userState As Object)
            If (Me._faxStatusExOperationCompleted Is Nothing) Then
                Me._faxStatusExOperationCompleted = AddressOf Me.OnFaxStatusExCompleted
            End If
            ' Sends the same seven values, in the same order, as the synchronous FaxStatusEx. The
            ' Results array in the completion therefore has the same four-part layout.
            Me.InvokeAsync("FaxStatusEx", New Object() {username, password, lastTransactionID, maxItems, totalCount, listSize, resultCode}, Me._faxStatusExOperationCompleted, userState)
        End Sub

        Private Sub OnFaxStatusExCompleted(ByVal arg As Object)
            If (Not (Me.FaxStatusExCompletedEvent) Is Nothing) Then
                Dim actualArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' FaxItemExPageCompletedEventArgs receives the whole Results array, including the
                ' three out values after the returned items.
                Me.FaxStatusExCompletedEvent(Me, New FaxItemExPageCompletedEventArgs(actualArgs.Results, actualArgs.Error, actualArgs.Cancelled, actualArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' QueryForm and QueryControl are complex objects serialized as child elements of the
        ''' wrapped FaxQuery2 request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/FaxQuery2", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function FaxQuery2(ByVal Username As String, ByVal Password As String, ByVal QueryForm As QueryForm, ByVal QueryControl As QueryControl) As FaxQueryResult
            Dim results() As Object = Me.Invoke("FaxQuery2", New Object() {Username, Password, QueryForm, QueryControl})
            ' The single response part is cast to FaxQueryResult. There are no out parameters to
            ' copy back.
            Return CType(results(0), FaxQueryResult)
        End Function

    End Class

End Namespace

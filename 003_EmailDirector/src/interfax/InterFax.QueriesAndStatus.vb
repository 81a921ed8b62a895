' Provides the client-side SOAP operations for querying fax records and reading fax status from a
' remote fax web service, built on SoapHttpClientProtocol. Each blocking method packs its
' arguments into an object array and calls Invoke with the operation name. It then casts the
' returned array back: element 0 is the return value and later elements are the ByRef outputs.
' Each Async overload starts the same operation through InvokeAsync, using a SendOrPostCallback
' that is created on first use and kept in a private field. The matching private completion
' handler wraps the InvokeCompletedEventArgs in a typed event args object and raises the
' corresponding completed event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace interfax

    Partial Public Class InterFax
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completion delegate for FaxQuery2Async, created on its first call and reused by later
        ''' calls, so no new delegate is built per request.
        ''' </summary>
        Private _faxQuery2Callback As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion delegate for FaxQuery3Async, created lazily the same way.
        ''' </summary>
        Private _faxQuery3Callback As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion delegate for FaxQuery4Async.
        ''' </summary>
        Private _faxQuery4Callback As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion delegate for FaxQueryAsync.
        ''' </summary>
        Private _faxQueryAsyncCallback As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion delegate for FaxStatusAsync.
        ''' </summary>
        Private _faxStatusAsyncCallback As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Passes Nothing as userState. The base class tracks pending asynchronous calls by their
        ''' userState, so calls that overlap in time need distinct state objects and should use the
        ''' overload below.
        ''' </summary>
        Public Overloads Sub FaxQuery2Async(ByVal Username As String, ByVal Password As String, ByVal QueryForm As QueryForm, ByVal QueryControl As QueryControl)
            Me.FaxQuery2Async(Username, Password, QueryForm, QueryControl, Nothing)
        End Sub

        Public Overloads Sub FaxQuery2Async(ByVal Username As String, ByVal Password As String, ByVal QueryForm As QueryForm, ByVal QueryControl As QueryControl, ByVal userState As Object)
            ' The callback is bound to this instance's completion handler, which InvokeAsync posts
            ' back once the response, fault or cancellation is known.
            If (Me._faxQuery2Callback Is Nothing) Then
                Me._faxQuery2Callback = AddressOf Me.OnFaxQuery2Completed
            End If
            ' The operation name must match a method on this proxy carrying a SOAP method
            ' attribute, because the base class takes the parameter layout from that method. The
            ' array must therefore follow its parameter order.
            Me.InvokeAsync("FaxQuery2", New Object() {Username, Password, QueryForm, QueryControl}, Me._faxQuery2Callback, userState)
        End Sub

        Private Sub OnFaxQuery2Completed(ByVal arg As Object)
            ' If nobody is subscribed, nothing is done, so the result or error of the finished
            ' call is dropped.
            If (Not (Me.FaxQuery2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event field is copied to a local before invoking, so a handler removed on
                ' another thread after the first check cannot leave a null delegate at the call.
                Dim handler As FaxQuery2CompletedEventHandler = Me.FaxQuery2CompletedEvent
                If handler IsNot Nothing Then
                    ' Results, Error, Cancelled and UserState are passed through unchanged;
                    ' subscribers read the query outcome from this typed wrapper.
                    handler.Invoke(Me, New FaxQueryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
                End If
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/FaxQuery3", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, parameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function FaxQuery3(ByVal Username As String, ByVal Password As String, ByVal QueryForm As QueryForm, ByVal QueryControl As QueryControl3) As FaxQueryResult3
            ' Invoke blocks until the reply arrives and throws on a SOAP fault or transport
            ' failure; results(0) is the only output, the FaxQueryResult3.
            Dim results() As Object = Me.Invoke("FaxQuery3", New Object() {Username, Password, QueryForm, QueryControl})
            Return CType(results(0), FaxQueryResult3)
        End Function

        Public Overloads Sub FaxQuery3Async(ByVal Username As String, ByVal Password As String, ByVal QueryForm As QueryForm, ByVal QueryControl As QueryControl3)
            Me.FaxQuery3Async(Username, Password, QueryForm, QueryControl, Nothing)
        End Sub

        Public Overloads Sub FaxQuery3Async(ByVal Username As String, ByVal Password As String, ByVal QueryForm As QueryForm, ByVal QueryControl As QueryControl3, ByVal userState As Object)
            If (Me._faxQuery3Callback Is Nothing) Then
                Me._faxQuery3Callback = AddressOf Me.OnFaxQuery3Completed
            End If
            ' Same pattern as FaxQuery2Async, but the control object is a QueryControl3.
            Me.InvokeAsync("FaxQuery3", New Object() {Username, Password, QueryForm, QueryControl}, Me._faxQuery3Callback, userState)
        End Sub

        Private Sub OnFaxQuery3Completed(ByVal arg As Object)
            If (Not (Me.FaxQuery3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As FaxQuery3CompletedEventHandler = Me.FaxQuery3CompletedEvent
                If handler IsNot Nothing Then
                    ' Completions of FaxQuery3 are wrapped in FaxQueryResult3CompletedEventArgs.
                    handler.Invoke(Me, New FaxQueryResult3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
                End If
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/FaxQuery4", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, parameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function FaxQuery4(ByVal Username As String, ByVal Password As String, ByVal QueryForm As QueryFormEx, ByVal QueryControl As QueryControl3) As FaxQueryResult3
            ' Same request shape as FaxQuery3, except that the query form is a QueryFormEx; the
            ' result type is still FaxQueryResult3.
            Dim results() As Object = Me.Invoke("FaxQuery4", New Object() {Username, Password, QueryForm, QueryControl})
            Return CType(results(0), FaxQueryResult3)
        End Function

        Public Overloads Sub FaxQuery4Async(ByVal Username As String, ByVal Password As String, ByVal QueryForm As QueryFormEx, ByVal QueryControl As QueryControl3)
            Me.FaxQuery4Async(Username, Password, QueryForm, QueryControl, Nothing)
        End Sub

        Public Overloads Sub FaxQuery4Async(ByVal Username As String, ByVal Password As String, ByVal QueryForm As QueryFormEx, ByVal QueryControl As QueryControl3, ByVal userState As Object)
            If (Me._faxQuery4Callback Is Nothing) Then
                Me._faxQuery4Callback = AddressOf Me.OnFaxQuery4Completed
            End If
            ' The operation name "FaxQuery4" selects the method above, so its QueryFormEx
            ' parameter layout is used for the request.
            Me.InvokeAsync("FaxQuery4", New Object() {Username, Password, QueryForm, QueryControl}, Me._faxQuery4Callback, userState)
        End Sub

        Private Sub OnFaxQuery4Completed(ByVal arg As Object)
            If (Not (Me.FaxQuery4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As FaxQuery4CompletedEventHandler = Me.FaxQuery4CompletedEvent
                If handler IsNot Nothing Then
                    ' FaxQuery4 completions are wrapped in FaxQuery3CompletedEventArgs, so
                    ' subscribers read them through the same wrapper type used for the FaxQuery3
                    ' result.
                    handler.Invoke(Me, New FaxQuery3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
                End If
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/FaxQuery", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, parameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function FaxQuery(ByVal Username As String, ByVal Password As String, ByVal Verb As String, ByVal VerbData As String, ByVal MaxItems As Integer, ByRef ResultCode As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> FaxItemEx()
            ' ResultCode is ByRef: its current value is sent in the request, and the reply then
            ' overwrites it. The reply puts the item array first and the code second, hence
            ' results(0) and results(1).
            Dim results() As Object = Me.Invoke("FaxQuery", New Object() {Username, Password, Verb, VerbData, MaxItems, ResultCode})
            ResultCode = CType(results(1), Integer)
            Return CType(results(0), FaxItemEx())
        End Function

        ''' <summary>
        ''' In the async form ResultCode is ByVal, so the value given only goes into the request.
        ''' The returned code reaches the caller only through the Results carried by the completed
        ''' event.
        ''' </summary>
        Public Overloads Sub FaxQueryAsync(ByVal Username As String, ByVal Password As String, ByVal Verb As String, ByVal VerbData As String, ByVal MaxItems As Integer, ByVal ResultCode As Integer)
            Me.FaxQueryAsync(Username, Password, Verb, VerbData, MaxItems, ResultCode, Nothing)
        End Sub

        Public Overloads Sub FaxQueryAsync(ByVal Username As String, ByVal Password As String, ByVal Verb As String, ByVal VerbData As String, ByVal MaxItems As Integer, ByVal ResultCode As Integer, ByVal userState As Object)
            If (Me._faxQueryAsyncCallback Is Nothing) Then
                Me._faxQueryAsyncCallback = AddressOf Me.OnFaxQueryAsyncCompleted
            End If
            ' ResultCode travels as the last array element, in the same position as in the
            ' blocking FaxQuery.
            Me.InvokeAsync("FaxQuery", New Object() {Username, Password, Verb, VerbData, MaxItems, ResultCode}, Me._faxQueryAsyncCallback, userState)
        End Sub

        Private Sub OnFaxQueryAsyncCompleted(ByVal arg As Object)
            If (Not (Me.FaxQueryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As FaxQueryCompletedEventHandler = Me.FaxQueryCompletedEvent
                If handler IsNot Nothing Then
                    ' The completion is wrapped in FaxItemExPageInfoCompletedEventArgs, which is
                    ' where subscribers find both the item array and the code.
                    handler.Invoke(Me, New FaxItemExPageInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
                End If
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/FaxStatus", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, parameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function FaxStatus(ByVal Username As String, ByVal Password As String, ByVal LastTransactionID As Integer, ByVal MaxItems As Integer, ByRef TotalCount As Integer, ByRef ListSize As Integer, ByRef ResultCode As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> FaxItem()
            ' TotalCount, ListSize and ResultCode are ByRef: their incoming values are sent with
            ' the request and then replaced from the reply.
            Dim results() As Object = Me.Invoke("FaxStatus", New Object() {Username, Password, LastTransactionID, MaxItems, TotalCount, ListSize, ResultCode})
            ' The outputs follow the return value in this order: results(1) TotalCount, results(2)
            ' ListSize, results(3) ResultCode. All three are Integer, so a swapped index would
            ' still compile and assign the wrong count.
            TotalCount = CType(results(1), Integer)
            ListSize = CType(results(2), Integer)
            ResultCode = CType(results(3), Integer)
            ' The FaxItem array is assigned last, after the three ByRef outputs have been set from
            ' the same reply.
            Return CType(results(0), FaxItem())
        End Function

        ''' <summary>
        ''' The three count parameters are ByVal here, so they only feed the request; the counts
        ''' sent back are available only from the completed event's Results.
        ''' </summary>
        Public Overloads Sub FaxStatusAsync(ByVal Username As String, ByVal Password As String, ByVal LastTransactionID As Integer, ByVal MaxItems As Integer, ByVal TotalCount As Integer, ByVal ListSize As Integer, ByVal ResultCode As Integer)
            Me.FaxStatusAsync(Username, Password, LastTransactionID, MaxItems, TotalCount, ListSize, ResultCode, Nothing)
        End Sub

        Public Overloads Sub FaxStatusAsync(ByVal Username As String, ByVal Password As String, ByVal LastTransactionID As Integer, ByVal MaxItems As Integer, ByVal TotalCount As Integer, ByVal ListSize As Integer, ByVal ResultCode As Integer, ByVal userState As Object)
            If (Me._faxStatusAsyncCallback Is Nothing) Then
                Me._faxStatusAsyncCallback = AddressOf Me.OnFaxStatusAsyncCompleted
            End If
            ' The array holds seven values in the same order as the blocking FaxStatus, so the
            ' base class can map them onto that method's parameters.
            Me.InvokeAsync("FaxStatus", New Object() {Username, Password, LastTransactionID, MaxItems, TotalCount, ListSize, ResultCode}, Me._faxStatusAsyncCallback, userState)
        End Sub

        Private Sub OnFaxStatusAsyncCompleted(ByVal arg As Object)
            If (Not (Me.FaxStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As FaxStatusCompletedEventHandler = Me.FaxStatusCompletedEvent
                If handler IsNot Nothing Then
                    ' FaxStatus completions are wrapped in FaxItemPageCompletedEventArgs, which
                    ' carries the item array and the three counts from the reply.
                    handler.Invoke(Me, New FaxItemPageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
                End If
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/FaxStatusXML", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, parameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function FaxStatusXML(ByVal Username As String, ByVal Password As String, ByVal LastTransactionID As Integer, ByVal MaxItems As Integer, ByRef TotalCount As Integer, ByRef ListSize As Integer, ByRef ResultCode As Integer) As String
            ' The request and the output layout are the same as FaxStatus, but the items come back
            ' as one string rather than as a deserialized FaxItem array.
            Dim results() As Object = Me.Invoke("FaxStatusXML", New Object() {Username, Password, LastTransactionID, MaxItems, TotalCount, ListSize, ResultCode})
            TotalCount = CType(results(1), Integer)
            ListSize = CType(results(2), Integer)
            ResultCode = CType(results(3), Integer)
            ' results(0) holds the string payload; results(1) to results(3) were copied into the
            ' ByRef counts above.
            Return CType(results(0), String)
        End Function

        Public Overloads Sub FaxStatusXMLAsync(ByVal Username As String, ByVal Password As String, ByVal LastTransactionID As Integer, ByVal MaxItems As Integer, ByVal TotalCount As Integer, ByVal ListSize As Integer, ByVal ResultCode As Integer)
            ' Forwards with Nothing as userState to the overload that takes a state object, with
            ' the same rule for overlapping calls as the other convenience overloads.
            Me.FaxStatusXMLAsync(Username, Password, LastTransactionID, MaxItems, TotalCount, ListSize, ResultCode, Nothing)
        End Sub

    End Class

End Namespace

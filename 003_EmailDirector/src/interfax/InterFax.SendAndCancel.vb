' Wraps the remote fax web service's send, cancel and status operations as SOAP calls made through
' the SoapHttpClientProtocol base class. Each synchronous method packs its arguments into an
' object array in the order the service expects, calls Invoke with the operation name and unboxes
' the first result. Each asynchronous method lazily creates a SendOrPostCallback, keeps it in a
' private field and hands it to InvokeAsync. When the call finishes, the base class runs that
' callback; the completion handlers here wrap the InvokeCompletedEventArgs in an
' operation-specific event-args object and raise the matching event. Credentials go as ordinary
' parameters on every call, so no login state is kept between requests.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace interfax

    Partial Public Class InterFax
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' One cached completion delegate per asynchronous operation. Each is created on first use
        ''' and then reused, so repeated calls do not allocate a new delegate. The base class
        ''' invokes it through the synchronization context captured when the call started, such as
        ''' the UI thread in a forms application.
        ''' </summary>
        Private _faxStatusXmlCompletedCallback As System.Threading.SendOrPostCallback

        Private _sendCharFaxCallback As System.Threading.SendOrPostCallback

        Private _sendfaxCallback As System.Threading.SendOrPostCallback

        Private _cancelFaxCompletedCallback As System.Threading.SendOrPostCallback

        Private _cancelBatchCompletedCallback As System.Threading.SendOrPostCallback

        Private _sendfaxExCallback As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Starts the FaxStatusXML request without blocking. The seven values are sent in exactly
        ''' this order, so reordering the array would misassign parameters on the server. The
        ''' userState object comes back unchanged in the completion event, which lets callers tell
        ''' concurrent requests apart.
        ''' </summary>
        Public Overloads Sub FaxStatusXMLAsync(ByVal Username As String, ByVal Password As String, ByVal LastTransactionID As Integer, ByVal MaxItems As Integer, ByVal TotalCount As Integer, ByVal ListSize As Integer, ByVal ResultCode As Integer, ByVal userState As Object)
            ' Binds the handler only once; a plain Is Nothing check is enough because the field
            ' only ever moves from Nothing to the same delegate.
            If (Me._faxStatusXmlCompletedCallback Is Nothing) Then
                Me._faxStatusXmlCompletedCallback = AddressOf Me.OnFaxStatusXmlCompleted
            End If
            Me.InvokeAsync("FaxStatusXML", New Object() {Username, Password, LastTransactionID, MaxItems, TotalCount, ListSize, ResultCode}, Me._faxStatusXmlCompletedCallback, userState)
        End Sub

        ''' <summary>
        ''' Completion callback from InvokeAsync. The argument is always the base class's
        ''' InvokeCompletedEventArgs, carrying the result array, any exception, the cancellation
        ''' flag and the caller's userState.
        ''' </summary>
        Private Sub OnFaxStatusXmlCompleted(ByVal arg As Object)
            ' FaxStatusXMLCompletedEvent is the hidden delegate field that Visual Basic generates
            ' for the FaxStatusXMLCompleted event; it is Nothing when no handler is attached, and
            ' then the result is dropped.
            If (Not (Me.FaxStatusXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copying the delegate to a local and testing it again means that a handler
                ' removed on another thread between the two checks cannot cause a null call.
                Dim handler As FaxStatusXMLCompletedEventHandler = Me.FaxStatusXMLCompletedEvent
                If (Not (handler) Is Nothing) Then
                    ' Errors and cancellation are not thrown here; they are passed inside the
                    ' event args, so handlers must check Error and Cancelled before reading any
                    ' result.
                    handler.Invoke(Me, New FaxStatusXmlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
                End If
            End If
        End Sub

        ''' <summary>
        ''' Document/literal wrapped binding: the arguments are serialized as child elements of a
        ''' SendCharFax element in the service namespace, and the SOAPAction header is the first
        ''' attribute value. The file content is passed as a string rather than bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/SendCharFax",  _
         RequestNamespace:="http://www.interfax.cc",  _
         ResponseNamespace:="http://www.interfax.cc",  _
         Use:=System.Web.Services.Description.SoapBindingUse.Literal,  _
             ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendCharFax(ByVal Username As String, ByVal Password As String, ByVal FaxNumber As String, ByVal Data As String, ByVal FileType As String) As Long
            ' Invoke blocks until the response arrives. A SOAP fault or transport failure surfaces
            ' as an exception instead of a result.
            Dim results() As Object = Me.Invoke("SendCharFax", New Object() {Username, Password, FaxNumber, Data, FileType})
            ' results(0) holds the deserialized return element; CType unboxes it to Long.
            Return CType(results(0), Long)
        End Function

        ''' <summary>
        ''' Convenience overload that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub SendCharFaxAsync(ByVal Username As String, ByVal Password As String, ByVal FaxNumber As String, ByVal Data As String, ByVal FileType As String)
            Me.SendCharFaxAsync(Username, Password, FaxNumber, Data, FileType, Nothing)
        End Sub

        Public Overloads Sub SendCharFaxAsync(ByVal Username As String, ByVal Password As String, ByVal FaxNumber As String, ByVal Data As String, ByVal FileType As String, ByVal userState As Object)
            If (Me._sendCharFaxCallback Is Nothing) Then
                Me._sendCharFaxCallback = AddressOf Me.OnSendCharFaxCompleted
            End If
            ' Same argument order as the synchronous SendCharFax, so both paths build identical
            ' requests.
            Me.InvokeAsync("SendCharFax", New Object() {Username, Password, FaxNumber, Data, FileType}, Me._sendCharFaxCallback, userState)
        End Sub

        ''' <summary>
        ''' Same dispatch pattern as the status handler, raising SendCharFaxCompleted with the
        ''' wrapped results.
        ''' </summary>
        Private Sub OnSendCharFaxCompleted(ByVal arg As Object)
            If (Not (Me.SendCharFaxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As SendCharFaxCompletedEventHandler = Me.SendCharFaxCompletedEvent
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New SendCharFaxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
                End If
            End If
        End Sub

        ''' <summary>
        ''' Like SendCharFax, but the file is a byte array. The XmlElement base64Binary attribute
        ''' makes the serializer emit it as base64 text inside the element, so the request grows by
        ''' about a third of the file size.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/Sendfax",  _
         RequestNamespace:="http://www.interfax.cc",  _
         ResponseNamespace:="http://www.interfax.cc",  _
         Use:=System.Web.Services.Description.SoapBindingUse.Literal,  _
             ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sendfax(ByVal Username As String, ByVal Password As String, ByVal FaxNumber As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FileData() As Byte, ByVal FileType As String) As Long
            ' Argument order here must match the parameter order declared on Sendfax.
            Dim results() As Object = Me.Invoke("Sendfax", New Object() {Username, Password, FaxNumber, FileData, FileType})
            ' The return element unboxes to Long, as for SendCharFax.
            Return CType(results(0), Long)
        End Function

        ''' <summary>
        ''' Convenience overload that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub SendfaxAsync(ByVal Username As String, ByVal Password As String, ByVal FaxNumber As String, ByVal FileData() As Byte, ByVal FileType As String)
            Me.SendfaxAsync(Username, Password, FaxNumber, FileData, FileType, Nothing)
        End Sub

        ''' <summary>
        ''' The callback field is shared by every Sendfax call on this instance, while each call
        ''' keeps its own userState.
        ''' </summary>
        Public Overloads Sub SendfaxAsync(ByVal Username As String, ByVal Password As String, ByVal FaxNumber As String, ByVal FileData() As Byte, ByVal FileType As String, ByVal userState As Object)
            If (Me._sendfaxCallback Is Nothing) Then
                Me._sendfaxCallback = AddressOf Me.OnSendfaxCompleted
            End If
            Me.InvokeAsync("Sendfax", New Object() {Username, Password, FaxNumber, FileData, FileType}, Me._sendfaxCallback, userState)
        End Sub

        ''' <summary>
        ''' Raises SendfaxCompleted; the event type is SendFaxCompletedEventHandler, which differs
        ''' only in letter case and so resolves to the same name in Visual Basic.
        ''' </summary>
        Private Sub OnSendfaxCompleted(ByVal arg As Object)
            If (Not (Me.SendfaxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As SendFaxCompletedEventHandler = Me.SendfaxCompletedEvent
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New SendfaxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
                End If
            End If
        End Sub

        ''' <summary>
        ''' Cancels a single request identified by TransactionID. Unlike the send operations, the
        ''' result is an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/CancelFax",  _
         RequestNamespace:="http://www.interfax.cc",  _
         ResponseNamespace:="http://www.interfax.cc",  _
         Use:=System.Web.Services.Description.SoapBindingUse.Literal,  _
             ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelFax(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Integer) As Integer
            ' A fault raised by the service during cancellation is thrown from here as an
            ' exception.
            Dim results() As Object = Me.Invoke("CancelFax", New Object() {Username, Password, TransactionID})
            Return CType(results(0), Integer)
        End Function

        ''' <summary>
        ''' Convenience overload that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub CancelFaxAsync(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Integer)
            Me.CancelFaxAsync(Username, Password, TransactionID, Nothing)
        End Sub

        ''' <summary>
        ''' Lazily binds OnCancelFaxCompleted and then queues the request.
        ''' </summary>
        Public Overloads Sub CancelFaxAsync(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Integer, ByVal userState As Object)
            If (Me._cancelFaxCompletedCallback Is Nothing) Then
                Me._cancelFaxCompletedCallback = AddressOf Me.OnCancelFaxCompleted
            End If
            Me.InvokeAsync("CancelFax", New Object() {Username, Password, TransactionID}, Me._cancelFaxCompletedCallback, userState)
        End Sub

        ''' <summary>
        ''' Raises CancelFaxCompleted with the wrapped results, error and cancellation flag.
        ''' </summary>
        Private Sub OnCancelFaxCompleted(ByVal arg As Object)
            If (Not (Me.CancelFaxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As CancelFaxCompletedEventHandler = Me.CancelFaxCompletedEvent
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CancelFaxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
                End If
            End If
        End Sub

        ''' <summary>
        ''' Same shape as CancelFax, except that the key sent is ParentTransactionID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/CancelBatch",  _
         RequestNamespace:="http://www.interfax.cc",  _
         ResponseNamespace:="http://www.interfax.cc",  _
         Use:=System.Web.Services.Description.SoapBindingUse.Literal,  _
             ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelBatch(ByVal Username As String, ByVal Password As String, ByVal ParentTransactionID As Integer) As Integer
            ' Three arguments in declaration order; the result is unboxed to Integer on the next
            ' line.
            Dim results() As Object = Me.Invoke("CancelBatch", New Object() {Username, Password, ParentTransactionID})
            Return CType(results(0), Integer)
        End Function

        ''' <summary>
        ''' Convenience overload that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub CancelBatchAsync(ByVal Username As String, ByVal Password As String, ByVal ParentTransactionID As Integer)
            Me.CancelBatchAsync(Username, Password, ParentTransactionID, Nothing)
        End Sub

        ''' <summary>
        ''' Lazily binds OnCancelBatchCompleted and then queues the request.
        ''' </summary>
        Public Overloads Sub CancelBatchAsync(ByVal Username As String, ByVal Password As String, ByVal ParentTransactionID As Integer, ByVal userState As Object)
            If (Me._cancelBatchCompletedCallback Is Nothing) Then
                Me._cancelBatchCompletedCallback = AddressOf Me.OnCancelBatchCompleted
            End If
            Me.InvokeAsync("CancelBatch", New Object() {Username, Password, ParentTransactionID}, Me._cancelBatchCompletedCallback, userState)
        End Sub

        ''' <summary>
        ''' Raises CancelBatchCompleted using the same copy-then-invoke pattern as the other
        ''' handlers.
        ''' </summary>
        Private Sub OnCancelBatchCompleted(ByVal arg As Object)
            If (Not (Me.CancelBatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As CancelBatchCompletedEventHandler = Me.CancelBatchCompletedEvent
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New CancelBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
                End If
            End If
        End Sub

        ''' <summary>
        ''' The widest operation: eleven arguments, with FilesData sent as base64. Postpone is a
        ''' Date that the serializer writes as an XML dateTime, and IsHighResolution is written as
        ''' an XML boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/SendfaxEx",  _
         RequestNamespace:="http://www.interfax.cc",  _
         ResponseNamespace:="http://www.interfax.cc",  _
         Use:=System.Web.Services.Description.SoapBindingUse.Literal,  _
             ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendfaxEx(ByVal Username As String, ByVal Password As String, ByVal FaxNumbers As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FilesData() As Byte, ByVal FileTypes As String, ByVal FileSizes As String, ByVal Postpone As Date, ByVal IsHighResolution As Boolean, ByVal CSID As String, ByVal Subject As String, ByVal ReplyAddress As String) As Long
            ' The positions in this array must follow the parameter list exactly. Swapping
            ' FileTypes and FileSizes, for instance, would still compile, because both are
            ' strings.
            Dim results() As Object = Me.Invoke("SendfaxEx", New Object() {Username, Password, FaxNumbers, FilesData, FileTypes, FileSizes, Postpone, IsHighResolution, CSID, Subject, ReplyAddress})
            Return CType(results(0), Long)
        End Function

        ''' <summary>
        ''' Convenience overload that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub SendfaxExAsync(ByVal Username As String, ByVal Password As String, ByVal FaxNumbers As String, ByVal FilesData() As Byte, ByVal FileTypes As String, ByVal FileSizes As String, ByVal Postpone As Date, ByVal IsHighResolution As Boolean, ByVal CSID As String, ByVal Subject As String, ByVal ReplyAddress As String)
            Me.SendfaxExAsync(Username, Password, FaxNumbers, FilesData, FileTypes, FileSizes, Postpone, IsHighResolution, CSID, Subject, ReplyAddress, Nothing)
        End Sub

        ''' <summary>
        ''' Asynchronous form of SendfaxEx, taking the same eleven values plus userState.
        ''' </summary>
        Public Overloads Sub SendfaxExAsync(ByVal Username As String, ByVal Password As String, ByVal FaxNumbers As String, ByVal FilesData() As Byte, ByVal FileTypes As String, ByVal FileSizes As String, ByVal Postpone As Date, ByVal IsHighResolution As Boolean, ByVal CSID As String, ByVal Subject As String, ByVal ReplyAddress As String, ByVal userState As Object)
            If (Me._sendfaxExCallback Is Nothing) Then
                Me._sendfaxExCallback = AddressOf Me.OnSendfaxExCompleted
            End If
            ' The argument array is built exactly as in the synchronous SendfaxEx, so both paths
            ' send the same request.
            Me.InvokeAsync("SendfaxEx", New Object() {Username, Password, FaxNumbers, FilesData, FileTypes, FileSizes, Postpone, IsHighResolution, CSID, Subject, ReplyAddress}, Me._sendfaxExCallback, userState)
        End Sub

    End Class

End Namespace

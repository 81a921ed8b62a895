' Wraps five operations of a remote SOAP fax service (an extended send, a broadcast resend, a
' single-fax resend, a fax image download and a hide call), each in a blocking form and an
' event-based asynchronous form. The blocking form packs its arguments into an object array for
' the inherited Invoke and unboxes the first reply element. The asynchronous form hands the same
' array to InvokeAsync together with a completion callback kept in a per-operation field. When the
' call ends, that callback wraps the InvokeCompletedEventArgs it receives in a result-specific
' args object and raises the matching Completed event, so handlers must be attached before the
' asynchronous call starts if they are to see its result.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace interfax

    Partial Public Class InterFax
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completion delegates are created on the first asynchronous call of each operation and
        ''' reused after that. They are what InvokeAsync calls back when a request finishes.
        ''' </summary>
        Private _sendfaxEx2Callback As System.Threading.SendOrPostCallback

        Private _resendBroadcastFaxCallback As System.Threading.SendOrPostCallback

        Private _reSendFaxCallback As System.Threading.SendOrPostCallback

        Private _getFaxImageCallback As System.Threading.SendOrPostCallback

        Private _hideFaxCallback As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Completion callback for the SendfaxEx operation. It copies Results, Error, Cancelled and
        ''' UserState from the InvokeCompletedEventArgs into a LongValue3CompletedEventArgs for
        ''' subscribers.
        ''' </summary>
        Private Sub OnSendfaxExCompleted(ByVal state As Object)
            If (Not (Me.SendfaxExCompletedEvent) Is Nothing) Then
                ' The cast relies on the base class always passing an InvokeCompletedEventArgs as
                ' state; any other object would throw InvalidCastException here.
                Dim eventArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(state, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copying the event delegate into a local before the second null check means a
                ' handler removed on another thread between the check and the call cannot cause a
                ' null invocation.
                Dim handler As SendfaxExCompletedEventHandler = Me.SendfaxExCompletedEvent
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New LongValue3CompletedEventArgs(eventArgs.Results, eventArgs.Error, eventArgs.Cancelled, eventArgs.UserState))
                End If
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/SendfaxEx_2", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SendfaxEx_2(ByVal Username As String, ByVal Password As String, ByVal FaxNumbers As String, ByVal Contacts As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FilesData() As Byte, ByVal FileTypes As String, ByVal FileSizes As String, ByVal Postpone As Date, ByVal RetriesToPerform As Integer, ByVal CSID As String, ByVal PageHeader As String, ByVal JobID As String, ByVal Subject As String, ByVal ReplyAddress As String, ByVal PageSize As String, ByVal PageOrientation As String, ByVal IsHighResolution As Boolean, ByVal IsFineRendering As Boolean) As Long
            ' Invoke finds the SOAP metadata by looking up a method with this exact name on the
            ' proxy, and it serializes the array by position against the parameter list. The
            ' string and the element order must therefore stay in step with the signature. A SOAP
            ' fault surfaces as an exception, not as a return value.
            Dim results() As Object = Me.Invoke("SendfaxEx_2", New Object() {Username, Password, FaxNumbers, Contacts, FilesData, FileTypes, FileSizes, Postpone, RetriesToPerform, CSID, PageHeader, JobID, Subject, ReplyAddress, PageSize, PageOrientation, IsHighResolution, IsFineRendering})
            ' results(0) holds the boxed return value, and CType unboxes it to Long.
            Return CType(results(0), Long)
        End Function

        '''<remarks/>
        Public Overloads Sub SendfaxEx_2Async(ByVal Username As String, ByVal Password As String, ByVal FaxNumbers As String, ByVal Contacts As String, ByVal FilesData() As Byte, ByVal FileTypes As String, ByVal FileSizes As String, ByVal Postpone As Date, ByVal RetriesToPerform As Integer, ByVal CSID As String, ByVal PageHeader As String, ByVal JobID As String, ByVal Subject As String, ByVal ReplyAddress As String, ByVal PageSize As String, ByVal PageOrientation As String, ByVal IsHighResolution As Boolean, ByVal IsFineRendering As Boolean)
            ' Passing Nothing as userState means handlers see UserState as Nothing, and this call
            ' cannot be targeted later by CancelAsync(userState).
            SendfaxEx_2Async(Username, Password, FaxNumbers, Contacts, FilesData, FileTypes, FileSizes, Postpone, RetriesToPerform, CSID, PageHeader, JobID, Subject, ReplyAddress, PageSize, PageOrientation, IsHighResolution, IsFineRendering, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub SendfaxEx_2Async(ByVal Username As String, ByVal Password As String, ByVal FaxNumbers As String, ByVal Contacts As String, ByVal FilesData() As Byte, ByVal FileTypes As String, ByVal FileSizes As String, ByVal Postpone As Date, ByVal RetriesToPerform As Integer, ByVal CSID As String, ByVal PageHeader As String, ByVal JobID As String, ByVal Subject As String, ByVal ReplyAddress As String, ByVal PageSize As String, ByVal PageOrientation As String, ByVal IsHighResolution As Boolean, ByVal IsFineRendering As Boolean, ByVal userState As Object)
            ' The callback is built lazily once and shared by every overlapping SendfaxEx_2 call.
            ' Only userState tells those calls apart inside the handler.
            If (Me._sendfaxEx2Callback Is Nothing) Then
                Me._sendfaxEx2Callback = AddressOf Me.OnSendfaxEx2Completed
            End If
            ' InvokeAsync returns at once. The result, error or cancellation arrives only through
            ' OnSendfaxEx2Completed, posted to the synchronization context captured when this call
            ' was made.
            Me.InvokeAsync("SendfaxEx_2", New Object() {Username, Password, FaxNumbers, Contacts, FilesData, FileTypes, FileSizes, Postpone, RetriesToPerform, CSID, PageHeader, JobID, Subject, ReplyAddress, PageSize, PageOrientation, IsHighResolution, IsFineRendering}, Me._sendfaxEx2Callback, userState)
        End Sub

        Private Sub OnSendfaxEx2Completed(ByVal state As Object)
            ' With no handler attached nothing is raised, so the outcome of that call is dropped,
            ' including any Error it carried.
            If (Not (Me.SendfaxEx_2CompletedEvent) Is Nothing) Then
                Dim eventArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(state, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As SendfaxEx2CompletedEventHandler = Me.SendfaxEx_2CompletedEvent
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New LongResultCompletedEventArgs(eventArgs.Results, eventArgs.Error, eventArgs.Cancelled, eventArgs.UserState))
                End If
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/ResendBroadcastFax", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ResendBroadcastFax(ByVal Username As String, ByVal Password As String, ByVal ParentTransactionID As Long, ByVal Subject As String, ByVal SendErrorsOnly As Boolean) As Long
            ' ParentTransactionID travels as a Long and SendErrorsOnly as a Boolean, in the order
            ' of the signature. The first reply element is unboxed as the Long result.
            Dim results() As Object = Me.Invoke("ResendBroadcastFax", New Object() {Username, Password, ParentTransactionID, Subject, SendErrorsOnly})
            Return CType(results(0), Long)
        End Function

        '''<remarks/>
        Public Overloads Sub ResendBroadcastFaxAsync(ByVal Username As String, ByVal Password As String, ByVal ParentTransactionID As Long, ByVal Subject As String, ByVal SendErrorsOnly As Boolean)
            ' Delegates with a Nothing userState, like the other short overloads in this class.
            ResendBroadcastFaxAsync(Username, Password, ParentTransactionID, Subject, SendErrorsOnly, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ResendBroadcastFaxAsync(ByVal Username As String, ByVal Password As String, ByVal ParentTransactionID As Long, ByVal Subject As String, ByVal SendErrorsOnly As Boolean, ByVal userState As Object)
            ' The callback is created lazily once and reused by all later ResendBroadcastFax
            ' calls.
            If (Me._resendBroadcastFaxCallback Is Nothing) Then
                Me._resendBroadcastFaxCallback = AddressOf Me.OnResendBroadcastFaxCompleted
            End If
            ' The argument array must match the synchronous ResendBroadcastFax in order and count,
            ' because both are serialized against the same method metadata.
            Me.InvokeAsync("ResendBroadcastFax", New Object() {Username, Password, ParentTransactionID, Subject, SendErrorsOnly}, Me._resendBroadcastFaxCallback, userState)
        End Sub

        Private Sub OnResendBroadcastFaxCompleted(ByVal state As Object)
            ' Handlers get a SecondLongResultCompletedEventArgs, a different args type from the
            ' two send callbacks above, so each Completed event has its own handler signature.
            If (Not (Me.ResendBroadcastFaxCompletedEvent) Is Nothing) Then
                Dim eventArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(state, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As ResendBroadcastFaxCompletedEventHandler = Me.ResendBroadcastFaxCompletedEvent
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New SecondLongResultCompletedEventArgs(eventArgs.Results, eventArgs.Error, eventArgs.Cancelled, eventArgs.UserState))
                End If
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/ReSendFax", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ReSendFax(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Long, ByVal FaxNumber As String) As Long
            ' Sends the transaction id as a Long together with the target number string. The
            ' reply's first element is unboxed as the Long result.
            Dim results() As Object = Me.Invoke("ReSendFax", New Object() {Username, Password, TransactionID, FaxNumber})
            Return CType(results(0), Long)
        End Function

        '''<remarks/>
        Public Overloads Sub ReSendFaxAsync(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Long, ByVal FaxNumber As String)
            ReSendFaxAsync(Username, Password, TransactionID, FaxNumber, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ReSendFaxAsync(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Long, ByVal FaxNumber As String, ByVal userState As Object)
            ' The callback is created lazily once and shared by every asynchronous ReSendFax call.
            If (Me._reSendFaxCallback Is Nothing) Then
                Me._reSendFaxCallback = AddressOf Me.OnReSendFaxCompleted
            End If
            Me.InvokeAsync("ReSendFax", New Object() {Username, Password, TransactionID, FaxNumber}, Me._reSendFaxCallback, userState)
        End Sub

        ''' <summary>
        ''' The same copy-then-check pattern as the other callbacks applies here, wrapping the
        ''' outcome in a ThirdLongResultCompletedEventArgs.
        ''' </summary>
        Private Sub OnReSendFaxCompleted(ByVal state As Object)
            If (Not (Me.ReSendFaxCompletedEvent) Is Nothing) Then
                Dim eventArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(state, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As ReSendFaxCompletedEventHandler = Me.ReSendFaxCompletedEvent
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New ThirdLongResultCompletedEventArgs(eventArgs.Results, eventArgs.Error, eventArgs.Cancelled, eventArgs.UserState))
                End If
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/GetFaxImage", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetFaxImage(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Long, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef Image() As Byte) As Long
            ' Because Image is ByRef, it is both sent in the request and read back. With ByRef
            ' parameters, Invoke returns the return value at index 0 followed by the out values in
            ' declaration order, which puts the image at index 1.
            Dim results() As Object = Me.Invoke("GetFaxImage", New Object() {Username, Password, TransactionID, Image})
            ' The caller's array variable is replaced by the bytes from the reply, so any array
            ' the caller passed in is no longer referenced through it.
            Image = CType(results(1), Byte())
            ' The Long status comes from index 0, independently of the image bytes.
            Return CType(results(0), Long)
        End Function

        '''<remarks/>
        Public Overloads Sub GetFaxImageAsync(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Long, ByVal Image() As Byte)
            ' Takes Image ByVal, so the caller's variable is never updated. The returned bytes
            ' reach handlers only through the completed event args.
            GetFaxImageAsync(Username, Password, TransactionID, Image, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetFaxImageAsync(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Long, ByVal Image() As Byte, ByVal userState As Object)
            If (Me._getFaxImageCallback Is Nothing) Then
                Me._getFaxImageCallback = AddressOf Me.OnGetFaxImageCompleted
            End If
            ' Image is still placed in the request array, keeping the asynchronous form's argument
            ' list identical to the ByRef synchronous one.
            Me.InvokeAsync("GetFaxImage", New Object() {Username, Password, TransactionID, Image}, Me._getFaxImageCallback, userState)
        End Sub

        Private Sub OnGetFaxImageCompleted(ByVal state As Object)
            ' Results, which holds both the status and the image bytes, is passed whole into
            ' LongAndBytesCompletedEventArgs.
            If (Not (Me.GetFaxImageCompletedEvent) Is Nothing) Then
                Dim eventArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(state, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                Dim handler As GetFaxImageCompletedEventHandler = Me.GetFaxImageCompletedEvent
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New LongAndBytesCompletedEventArgs(eventArgs.Results, eventArgs.Error, eventArgs.Cancelled, eventArgs.UserState))
                End If
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/HideFax", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function HideFax(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Integer) As Integer
            ' TransactionID and the result are Integer here, while the other operations in this
            ' class use Long. A caller holding a Long id must narrow it first, and values outside
            ' the Integer range overflow on conversion.
            Dim results() As Object = Me.Invoke("HideFax", New Object() {Username, Password, TransactionID})
            ' Unboxes the reply to Integer; a reply element of any other boxed type would make
            ' this cast throw.
            Return CType(results(0), Integer)
        End Function

        '''<remarks/>
        Public Overloads Sub HideFaxAsync(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Integer)
            HideFaxAsync(Username, Password, TransactionID, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub HideFaxAsync(ByVal Username As String, ByVal Password As String, ByVal TransactionID As Integer, ByVal userState As Object)
            ' The callback is created lazily once and reused by all HideFax calls.
            If (Me._hideFaxCallback Is Nothing) Then
                Me._hideFaxCallback = AddressOf Me.OnHideFaxCompleted
            End If
            Me.InvokeAsync("HideFax", New Object() {Username, Password, TransactionID}, Me._hideFaxCallback, userState)
        End Sub

        ''' <summary>
        ''' Unlike the other callbacks, this one uses RaiseEvent, which already does nothing when no
        ''' handler is attached. The outer check only avoids building the args object for nobody.
        ''' </summary>
        Private Sub OnHideFaxCompleted(ByVal arg As Object)
            If (Not (Me.HideFaxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged into
                ' HideFaxCompletedEventArgs.
                RaiseEvent HideFaxCompleted(Me, New HideFaxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

    End Class

End Namespace

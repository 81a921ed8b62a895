' SOAP client members that call two remote operations: one checks an email address as an allowed
' sender for a primary account, and one fetches a list result for a username and password. Each
' operation has a blocking form and an event-based asynchronous form. The blocking form calls
' Invoke and casts the first returned object. The asynchronous form passes the same argument array
' to InvokeAsync with a callback that is cached per instance. That callback wraps the completion
' data in typed event args and raises the matching Completed event. Other completion events for
' the class are also declared here.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace interfax
    
    Partial Public Class InterFax
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first ValidateAllowedSenderAsync call and reused afterwards, so every
        ''' asynchronous validation on this instance shares one delegate.
        ''' </summary>
        Private _validateAllowedSenderCallback As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Filled lazily by GetListPPAsync in the same way as the validation callback.
        ''' </summary>
        Private _getListPPCallback As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Event SendfaxExCompleted As SendfaxExCompletedEventHandler
        
        '''<remarks/>
        Public Event SendfaxEx_2Completed As SendfaxEx2CompletedEventHandler
        
        '''<remarks/>
        Public Event ResendBroadcastFaxCompleted As ResendBroadcastFaxCompletedEventHandler
        
        '''<remarks/>
        Public Event ReSendFaxCompleted As ReSendFaxCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFaxImageCompleted As GetFaxImageCompletedEventHandler
        
        '''<remarks/>
        Public Event HideFaxCompleted As HideFaxCompletedEventHandler
        
        '''<remarks/>
        Public Event HideBatchCompleted As HideBatchCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSupportedFileTypesCompleted As GetSupportedFileTypesCompletedEventHandler
        
        '''<remarks/>
        Public Event IsSupportedFileTypeCompleted As IsSupportedFileTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAllErrorCodesCompleted As GetAllErrorCodesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetErrorDescriptionCompleted As GetErrorDescriptionCompletedEventHandler
        
        '''<remarks/>
        Public Event StartFileUploadCompleted As StartFileUploadCompletedEventHandler
        
        '''<remarks/>
        Public Event UploadFileChunkCompleted As UploadFileChunkCompletedEventHandler
        
        '''<remarks/>
        Public Event CancelFileUploadCompleted As CancelFileUploadCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/ValidateAllowedSender", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateAllowedSender(ByVal primaryUsername As String, ByVal primaryUserPassword As String, ByVal emailToValidate As String) As AllowedSenderValidationResult
            ' Invoke sends the arguments in this order and blocks until the response arrives; a
            ' SOAP fault surfaces as an exception here rather than as a return value.
            Dim results() As Object = Me.Invoke("ValidateAllowedSender", New Object() {primaryUsername, primaryUserPassword, emailToValidate})
            ' Element zero of the results holds the operation's return value, converted to the
            ' declared result type.
            Return CType(results(0),AllowedSenderValidationResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValidateAllowedSenderAsync(ByVal primaryUsername As String, ByVal primaryUserPassword As String, ByVal emailToValidate As String)
            ' Passes Nothing as the user state, so a handler cannot tell concurrent calls apart
            ' through UserState.
            Me.ValidateAllowedSenderAsync(primaryUsername, primaryUserPassword, emailToValidate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValidateAllowedSenderAsync(ByVal primaryUsername As String, ByVal primaryUserPassword As String, ByVal emailToValidate As String, ByVal userState As Object)
            ' The delegate is built only once, so repeated calls do not allocate a new callback
            ' each time.
            If (Me._validateAllowedSenderCallback Is Nothing) Then
                Me._validateAllowedSenderCallback = AddressOf Me.OnValidateAllowedSenderCompleted
            End If
            ' Returns at once, and completion is reported through
            ' OnValidateAllowedSenderCompleted. Reusing the same non-null userState while an
            ' earlier call is still pending makes InvokeAsync raise an error.
            Me.InvokeAsync("ValidateAllowedSender", New Object() {primaryUsername, primaryUserPassword, emailToValidate}, Me._validateAllowedSenderCallback, userState)
        End Sub
        
        Private Sub OnValidateAllowedSenderCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing field, so with no handler attached the completion
            ' data is simply dropped.
            If (Not (Me.ValidateAllowedSenderCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands the callback its completion data as an untyped object, which
                ' must be cast back before its parts can be read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still raises the event, with Error or Cancelled set,
                ' so handlers should check these before reading the result.
                RaiseEvent ValidateAllowedSenderCompleted(Me, New AllowedSenderValidationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.interfax.cc/GetListPP", RequestNamespace:="http://www.interfax.cc", ResponseNamespace:="http://www.interfax.cc", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListPP(ByVal Username As String, ByVal Password As String) As ListPPResult
            ' Same blocking pattern as ValidateAllowedSender, with the username and password as
            ' the only arguments.
            Dim results() As Object = Me.Invoke("GetListPP", New Object() {Username, Password})
            Return CType(results(0),ListPPResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListPPAsync(ByVal Username As String, ByVal Password As String)
            ' Delegates with a Nothing user state.
            Me.GetListPPAsync(Username, Password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListPPAsync(ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            If (Me._getListPPCallback Is Nothing) Then
                Me._getListPPCallback = AddressOf Me.OnGetListPPCompleted
            End If
            ' Completion arrives in OnGetListPPCompleted through the cached delegate.
            Me.InvokeAsync("GetListPP", New Object() {Username, Password}, Me._getListPPCallback, userState)
        End Sub
        
        Private Sub OnGetListPPCompleted(ByVal arg As Object)
            ' As with validation, no handler means no event and nothing else happens.
            If (Not (Me.GetListPPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied through unchanged into the typed args.
                RaiseEvent GetListPPCompleted(Me, New ListPPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace

' Client proxy for the InterFax SOAP web service, built on SoapHttpClientProtocol, with a
' SendOrPostCallback field and a public Completed event for each of its asynchronous operations.
' The constructor sets the endpoint and decides whether default Windows credentials are on. The
' shadowed Url and UseDefaultCredentials properties share the useDefaultCredentialsSetExplicitly
' flag. Default credentials turned on automatically for a local endpoint are turned off again when
' Url moves to a non-local address, unless the caller chose them explicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace interfax

    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="InterFaxSoap", [Namespace]:="http://www.interfax.cc")>  _
    Partial Public Class InterFax
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Callback for the ValidateAllowedSender operation, typed as the delegate used to post
        ''' completion work to a synchronization context; each later _PDelegate field pairs by name
        ''' with one operation in the same way.
        ''' </summary>
        Private ValidateAllowedSenderCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private GetListPPCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private GetPPCardDetailsCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private GetPPCardTransactionsCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private GetPPCardTransactions_2Completed_PDelegate As System.Threading.SendOrPostCallback

        Private GetPPCardTransactionsAsByteArrayCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private FaxStatusExCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private FaxQuery2Completed_PDelegate As System.Threading.SendOrPostCallback

        Private FaxQuery3Completed_PDelegate As System.Threading.SendOrPostCallback

        Private FaxQuery4Completed_PDelegate As System.Threading.SendOrPostCallback

        Private FaxQueryCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private FaxStatusCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private FaxStatusXMLCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private SendCharFaxCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private SendfaxCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private CancelFaxCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private CancelBatchCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private SendfaxExCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private SendfaxEx_2Completed_PDelegate As System.Threading.SendOrPostCallback

        Private ResendBroadcastFaxCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private ReSendFaxCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private GetFaxImageCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private HideFaxCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private HideBatchCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private GetSupportedFileTypesCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private IsSupportedFileTypeCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private GetAllErrorCodesCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private GetErrorDescriptionCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private StartFileUploadCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private UploadFileChunkCompleted_PDelegate As System.Threading.SendOrPostCallback

        Private CancelFileUploadCompleted_PDelegate As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only when the constructor turned on default credentials by itself; any assignment
        ''' through the shadowed UseDefaultCredentials setter makes it true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Friend _cachedUrl As String

        Public Sub New()
            MyBase.New
            ' This assignment runs through the shadowed Url setter below, not straight into the
            ' base property.
            Me.Url = TextLookup.GetText("", 5)
            ' Example: an absolute loopback URL on port 8080 counts as local, so default
            ' credentials are switched on for it.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the previous line, because the shadowed setter just set the flag
                ' to true; clearing it marks the credentials as automatic, so a later move to a
                ' remote Url can undo them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With the flag true, later Url changes never alter the credential setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The check reads the old Url before it is replaced. Example: moving from a
                ' loopback URL on port 8080 to a non-loopback host, with credentials set only by
                ' the constructor, gives true and credentials are dropped.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays false.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any caller assignment, even to the current value, counts as an explicit choice
                ' and stops Url changes from resetting it.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            Dim wsUri As System.Uri = Nothing
            ' TryCreate returns False for relative or unparsable text, and AndAlso then skips the
            ' checks that read wsUri. A loopback address on a port below 1024, such as 80, is not
            ' treated as local.
            Return System.Uri.TryCreate(url, System.UriKind.Absolute, wsUri) AndAlso wsUri.IsLoopback AndAlso (wsUri.Port >= 1024)
        End Function

        ''' <summary>
        ''' Completion event for asynchronous ValidateAllowedSender calls; each following event
        ''' likewise matches one operation by name.
        ''' </summary>
        Public Event ValidateAllowedSenderCompleted As ValidateAllowedSenderCompletedEventHandler

        Public Event GetListPPCompleted As GetListPPCompletedEventHandler

        Public Event GetPPCardDetailsCompleted As GetPPCardDetailsCompletedEventHandler

        Public Event GetPPCardTransactionsCompleted As GetPPCardTransactionsCompletedEventHandler

        ''' <summary>
        ''' The event name keeps the underscore while its handler type has none.
        ''' </summary>
        Public Event GetPPCardTransactions_2Completed As GetPPCardTransactions2CompletedEventHandler

        Public Event GetPPCardTransactionsAsByteArrayCompleted As GetPPCardTransactionsAsByteArrayCompletedEventHandler

        Public Event FaxStatusExCompleted As FaxStatusExCompletedEventHandler

        Public Event FaxQuery2Completed As FaxQuery2CompletedEventHandler

        Public Event FaxQuery3Completed As FaxQuery3CompletedEventHandler

        Public Event FaxQuery4Completed As FaxQuery4CompletedEventHandler

        Public Event FaxQueryCompleted As FaxQueryCompletedEventHandler

        Public Event FaxStatusCompleted As FaxStatusCompletedEventHandler

        Public Event FaxStatusXMLCompleted As FaxStatusXMLCompletedEventHandler

        Public Event SendCharFaxCompleted As SendCharFaxCompletedEventHandler

        ''' <summary>
        ''' The handler type differs from the event name only in letter case, which Visual Basic
        ''' identifiers ignore.
        ''' </summary>
        Public Event SendfaxCompleted As SendFaxCompletedEventHandler

        Public Event CancelFaxCompleted As CancelFaxCompletedEventHandler

        Public Event CancelBatchCompleted As CancelBatchCompletedEventHandler

    End Class

End Namespace

Namespace interfax

    ' The handlers of the InterFax completion events: each gets the event args of its call.
    Public Delegate Sub ValidateAllowedSenderCompletedEventHandler(ByVal sender As Object, ByVal e As AllowedSenderValidationCompletedEventArgs)
    Public Delegate Sub GetListPPCompletedEventHandler(ByVal sender As Object, ByVal e As ListPPCompletedEventArgs)
    Public Delegate Sub GetPPCardDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As PPCardCompletedEventArgs)
    Public Delegate Sub GetPPCardTransactionsCompletedEventHandler(ByVal sender As Object, ByVal e As PPCardTransactionsCompletedEventArgs)
    Public Delegate Sub GetPPCardTransactions2CompletedEventHandler(ByVal sender As Object, ByVal e As PPCardTransactionsItemCompletedEventArgs)
    Public Delegate Sub GetPPCardTransactionsAsByteArrayCompletedEventHandler(ByVal sender As Object, ByVal e As PPCardTransactionsByteArrayCompletedEventArgs)
    Public Delegate Sub FaxStatusExCompletedEventHandler(ByVal sender As Object, ByVal e As FaxItemExPageCompletedEventArgs)
    Public Delegate Sub FaxQuery2CompletedEventHandler(ByVal sender As Object, ByVal e As FaxQueryCompletedEventArgs)
    Public Delegate Sub FaxQuery3CompletedEventHandler(ByVal sender As Object, ByVal e As FaxQueryResult3CompletedEventArgs)
    Public Delegate Sub FaxQuery4CompletedEventHandler(ByVal sender As Object, ByVal e As FaxQuery3CompletedEventArgs)
    Public Delegate Sub FaxQueryCompletedEventHandler(ByVal sender As Object, ByVal e As FaxItemExPageInfoCompletedEventArgs)
    Public Delegate Sub FaxStatusCompletedEventHandler(ByVal sender As Object, ByVal e As FaxItemPageCompletedEventArgs)
    Public Delegate Sub FaxStatusXMLCompletedEventHandler(ByVal sender As Object, ByVal e As FaxStatusXmlCompletedEventArgs)
    Public Delegate Sub SendCharFaxCompletedEventHandler(ByVal sender As Object, ByVal e As SendCharFaxCompletedEventArgs)
    Public Delegate Sub SendFaxCompletedEventHandler(ByVal sender As Object, ByVal e As SendfaxCompletedEventArgs)
    Public Delegate Sub CancelFaxCompletedEventHandler(ByVal sender As Object, ByVal e As CancelFaxCompletedEventArgs)
    Public Delegate Sub CancelBatchCompletedEventHandler(ByVal sender As Object, ByVal e As CancelBatchCompletedEventArgs)
    Public Delegate Sub SendfaxExCompletedEventHandler(ByVal sender As Object, ByVal e As LongValue3CompletedEventArgs)
    Public Delegate Sub SendfaxEx2CompletedEventHandler(ByVal sender As Object, ByVal e As LongResultCompletedEventArgs)
    Public Delegate Sub ResendBroadcastFaxCompletedEventHandler(ByVal sender As Object, ByVal e As SecondLongResultCompletedEventArgs)
    Public Delegate Sub ReSendFaxCompletedEventHandler(ByVal sender As Object, ByVal e As ThirdLongResultCompletedEventArgs)
    Public Delegate Sub GetFaxImageCompletedEventHandler(ByVal sender As Object, ByVal e As LongAndBytesCompletedEventArgs)
    Public Delegate Sub HideFaxCompletedEventHandler(ByVal sender As Object, ByVal e As HideFaxCompletedEventArgs)

    ' The events of calls this client does not make (HideBatch .. CancelFileUpload).
    Public Delegate Sub HideBatchCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub GetSupportedFileTypesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub IsSupportedFileTypeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub GetAllErrorCodesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub GetErrorDescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub StartFileUploadCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub UploadFileChunkCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub CancelFileUploadCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

End Namespace

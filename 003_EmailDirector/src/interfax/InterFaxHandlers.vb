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
    Public Delegate Sub OperationCompletedEventHandler1(ByVal sender As Object, ByVal e As LongValue3CompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler2(ByVal sender As Object, ByVal e As LongResultCompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler3(ByVal sender As Object, ByVal e As SecondLongResultCompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler4(ByVal sender As Object, ByVal e As ThirdLongResultCompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler5(ByVal sender As Object, ByVal e As LongAndBytesCompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler6(ByVal sender As Object, ByVal e As HideFaxCompletedEventArgs)

    ' The events of calls this client does not make (HideBatch .. CancelFileUpload).
    Public Delegate Sub OperationCompletedEventHandler7(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler8(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler9(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler10(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler11(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler12(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler13(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub OperationCompletedEventHandler14(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

End Namespace

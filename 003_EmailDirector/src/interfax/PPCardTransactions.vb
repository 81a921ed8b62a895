Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace interfax
    
    ''' <summary>
    ''' The XmlType namespace must match the namespace of the service's schema, or XmlSerializer
    ''' will not map incoming elements onto this type. DebuggerStepThrough makes the debugger step
    ''' over these trivial accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.interfax.cc")>  _
    Public Class PPCardTransactions
        
        ''' <summary>
        ''' Stays Nothing when the Transactions element is absent from the message, so callers must
        ''' check for Nothing before iterating.
        ''' </summary>
        Private transactionsField() As FaxItemEx
        
        Private totalNumOfTransactionsField As Integer
        
        Private currencyField As String
        
        Private firstResultField As Integer
        
        Private numOfResultsField As Integer
        
        Private resultCodeField As Integer
        
        Private lastBalanceField As Decimal
        
        ''' <summary>
        ''' With IsNullable set to false, Nothing entries in the array are skipped when serializing
        ''' instead of being written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Transactions() As FaxItemEx()
            Get
                Return Me.transactionsField
            End Get
            Set
                Me.transactionsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of the array. The class does not check it against
        ''' Transactions.Length, NumOfResults or FirstResult.
        ''' </summary>
        Public Property TotalNumOfTransactions() As Integer
            Get
                Return Me.totalNumOfTransactionsField
            End Get
            Set
                Me.totalNumOfTransactionsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free-form text that is never parsed or checked here. It is Nothing if the element is
        ''' missing.
        ''' </summary>
        Public Property Currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
        
        Public Property FirstResult() As Integer
            Get
                Return Me.firstResultField
            End Get
            Set
                Me.firstResultField = value
            End Set
        End Property
        
        Public Property NumOfResults() As Integer
            Get
                Return Me.numOfResultsField
            End Get
            Set
                Me.numOfResultsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds whatever integer the message carries. Absent elements leave it at 0.
        ''' </summary>
        Public Property ResultCode() As Integer
            Get
                Return Me.resultCodeField
            End Get
            Set
                Me.resultCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal keeps monetary amounts exact in base ten, for example 0.10 plus 0.20 equals 0.30
        ''' with no binary rounding.
        ''' </summary>
        Public Property LastBalance() As Decimal
            Get
                Return Me.lastBalanceField
            End Get
            Set
                Me.lastBalanceField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.interfax.cc")>  _
    Public Class PPCardResult
        
        ''' <summary>
        ''' Nothing when the Details element is absent. A caller reading Details.Balance without
        ''' checking would then throw NullReferenceException.
        ''' </summary>
        Private detailsField As PPCardDetails
        
        Private resultCodeField As Integer
        
        Public Property Details() As PPCardDetails
            Get
                Return Me.detailsField
            End Get
            Set
                Me.detailsField = value
            End Set
        End Property
        
        Public Property ResultCode() As Integer
            Get
                Return Me.resultCodeField
            End Get
            Set
                Me.resultCodeField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.interfax.cc")>  _
    Public Class PPCardDetails
        
        Private balanceField As Decimal
        
        Private bonusField As Decimal
        
        ''' <summary>
        ''' Date is a value type, so a missing element leaves Date.MinValue. That result cannot be
        ''' told apart from a real minimum date.
        ''' </summary>
        Private closeDateField As Date
        
        Private currentUsageField As Decimal
        
        Private faceValueField As Decimal
        
        Private issueDateField As Date
        
        ''' <summary>
        ''' Like PreviousPPCard, this is a plain integer. Nothing here looks up or links to another
        ''' details object.
        ''' </summary>
        Private pPCardIDField As Integer
        
        Private previousChargeField As Decimal
        
        Private previousPPCardField As Integer
        
        ''' <summary>
        ''' Balance, Bonus, CurrentUsage, FaceValue, PreviousCharge and OriginalBalance are stored
        ''' separately. No arithmetic between them is computed or enforced in this class.
        ''' </summary>
        Private originalBalanceField As Decimal
        
        Public Property Balance() As Decimal
            Get
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
            End Set
        End Property
        
        Public Property Bonus() As Decimal
            Get
                Return Me.bonusField
            End Get
            Set
                Me.bonusField = value
            End Set
        End Property
        
        Public Property CloseDate() As Date
            Get
                Return Me.closeDateField
            End Get
            Set
                Me.closeDateField = value
            End Set
        End Property
        
        Public Property CurrentUsage() As Decimal
            Get
                Return Me.currentUsageField
            End Get
            Set
                Me.currentUsageField = value
            End Set
        End Property
        
        Public Property FaceValue() As Decimal
            Get
                Return Me.faceValueField
            End Get
            Set
                Me.faceValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as an xs:dateTime element. Its time zone handling follows XmlSerializer's
        ''' default conversion of the Date's Kind.
        ''' </summary>
        Public Property IssueDate() As Date
            Get
                Return Me.issueDateField
            End Get
            Set
                Me.issueDateField = value
            End Set
        End Property
        
        Public Property PPCardID() As Integer
            Get
                Return Me.pPCardIDField
            End Get
            Set
                Me.pPCardIDField = value
            End Set
        End Property
        
        Public Property PreviousCharge() As Decimal
            Get
                Return Me.previousChargeField
            End Get
            Set
                Me.previousChargeField = value
            End Set
        End Property
        
        Public Property PreviousPPCard() As Integer
            Get
                Return Me.previousPPCardField
            End Get
            Set
                Me.previousPPCardField = value
            End Set
        End Property
        
        Public Property OriginalBalance() As Decimal
            Get
                Return Me.originalBalanceField
            End Get
            Set
                Me.originalBalanceField = value
            End Set
        End Property
    End Class
    
End Namespace

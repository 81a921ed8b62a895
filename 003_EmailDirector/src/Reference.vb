' Carries the outcome of asynchronous calls to a fax web service to the code that handles their
' completion. Each class passes the error, the cancellation flag and the caller's state to
' AsyncCompletedEventArgs, and keeps the call's return values as an untyped object array. Each
' read-only property first calls RaiseExceptionIfNecessary, so a failed or cancelled call surfaces
' as an exception instead of a default value, and then casts one fixed slot of that array to a
' typed value. The slot order is the only contract between the code that fills the array and these
' readers, so both sides must keep it in step. Several classes inherit from another one only to
' reuse its slot-0 reader under a different type name. Option Strict On forbids implicit narrowing
' and late binding, which is why every slot read goes through an explicit CType.
Option Strict On
Option Explicit On

''' <summary>
''' DebuggerStepThrough makes the debugger step over these members, and DesignerCategory("code")
''' makes designers open the class as plain code rather than as a component. Every class below
''' carries the same three attributes in a different order, and the order has no effect.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class AllowedSenderValidationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the call's return values exactly as they were passed in. This class reads slot 0 only,
    ''' so any further slots are ignored.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend keeps construction inside this assembly, so only code here decides what goes into the
    ''' array. The exception, cancelled and userState arguments go to the base class, which exposes
    ''' them as Error, Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array reference is stored, not copied, so a later change to the caller's array
        ' changes what Result returns. Nothing checks the array here: an empty array or Nothing
        ' fails only when Result is read, as an IndexOutOfRangeException or a
        ' NullReferenceException.
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Email_Director.interfax.AllowedSenderValidationResult
        Get
            ' Throws before the slot is touched. If Error is set, it raises a
            ' TargetInvocationException whose InnerException is that error; otherwise, if
            ' Cancelled is True, it raises InvalidOperationException. A handler must therefore
            ' check Error and Cancelled before reading, or catch these exceptions.
            Me.RaiseExceptionIfNecessary()
            ' For a class type CType acts as a plain cast, so a slot holding Nothing yields
            ' Nothing and a slot holding an object of an unrelated type throws
            ' InvalidCastException.
            Return CType(Me.results(0), Email_Director.interfax.AllowedSenderValidationResult)
        End Get
    End Property
End Class

<System.ComponentModel.DesignerCategory("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class ListPPCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the class above: the base class check runs first, and then slot
    ''' 0 is cast to the named result type.
    ''' </summary>
    Public ReadOnly Property Result() As Email_Director.interfax.ListPPResult
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Email_Director.interfax.ListPPResult)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class PPCardCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Email_Director.interfax.PPCardResult
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Email_Director.interfax.PPCardResult)
        End Get
    End Property
End Class

<System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")> _
Public Class PPCardTransactionsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Reads slot 0 only. The two neighbouring classes differ from this one only in the type that
    ''' slot 0 is cast to, so the caller must put the matching object in that slot for each call.
    ''' </summary>
    Public ReadOnly Property Result() As Email_Director.interfax.PPCardTransactions
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Email_Director.interfax.PPCardTransactions)
        End Get
    End Property
End Class

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class PPCardTransactionsItemCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Email_Director.interfax.PPCardTransactionsOfPPCardTransaction
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Email_Director.interfax.PPCardTransactionsOfPPCardTransaction)
        End Get
    End Property
End Class

<System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")> _
Public Class PPCardTransactionsByteArrayCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Email_Director.interfax.PPCardTrasnactionsByteArray
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Email_Director.interfax.PPCardTrasnactionsByteArray)
        End Get
    End Property
End Class

<System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")> _
Public Class FaxItemExPageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' This class reads four slots in a fixed order: 0 holds the items, 1 the total count, 2 the
    ''' page index and 3 the page size. For example, results {items, 120, 2, 50} give Items = items,
    ''' TotalCount = 120, PageIndex = 2 and PageSize = 50.
    ''' </summary>
    Public ReadOnly Property Items() As Email_Director.interfax.FaxItemEx()
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Email_Director.interfax.FaxItemEx())
        End Get
    End Property

    ''' <summary>
    ''' CType to Integer from Object goes through the Visual Basic runtime conversion rather than a
    ''' plain unbox. A slot holding Nothing therefore yields 0, and a boxed Long is converted,
    ''' throwing OverflowException if it is out of Integer range.
    ''' </summary>
    Public ReadOnly Property TotalCount() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), Integer)
        End Get
    End Property

    Public ReadOnly Property PageIndex() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), Integer)
        End Get
    End Property

    ''' <summary>
    ''' Each property indexes the array on its own, so a three-element array still serves Items,
    ''' TotalCount and PageIndex and fails only here, with IndexOutOfRangeException.
    ''' </summary>
    Public ReadOnly Property PageSize() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(3), Integer)
        End Get
    End Property
End Class

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class FaxQueryCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Slot 0 is cast to FaxQueryResult, which is a different type from the FaxQueryResult3 read by
    ''' the next two classes, so the caller must fill the slot with the type that belongs to this
    ''' call.
    ''' </summary>
    Public ReadOnly Property Result() As Email_Director.interfax.FaxQueryResult
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Email_Director.interfax.FaxQueryResult)
        End Get
    End Property
End Class

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class FaxQueryResult3CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Email_Director.interfax.FaxQueryResult3
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Email_Director.interfax.FaxQueryResult3)
        End Get
    End Property
End Class

<System.ComponentModel.DesignerCategory("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class FaxQuery3CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Has the same reader and the same result type as the class above. The two are separate types
    ''' only so that each call can have its own completion type.
    ''' </summary>
    Public ReadOnly Property Result() As Email_Director.interfax.FaxQueryResult3
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Email_Director.interfax.FaxQueryResult3)
        End Get
    End Property
End Class

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class FaxItemExPageInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Reads only slots 0 and 1, with the same meaning as the first two slots of
    ''' FaxItemExPageCompletedEventArgs. A longer array still works, because the remaining slots are
    ''' never read.
    ''' </summary>
    Public ReadOnly Property Items() As Email_Director.interfax.FaxItemEx()
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Email_Director.interfax.FaxItemEx())
        End Get
    End Property

    Public ReadOnly Property TotalCount() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), Integer)
        End Get
    End Property
End Class

<System.ComponentModel.DesignerCategory("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class FaxItemPageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' The slot must hold an array that can be assigned to FaxItem(). An array with an element type
    ''' that cannot be assigned throws InvalidCastException, and Nothing yields Nothing rather than
    ''' an empty array.
    ''' </summary>
    Public ReadOnly Property Items() As Email_Director.interfax.FaxItem()
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Email_Director.interfax.FaxItem())
        End Get
    End Property

    Public ReadOnly Property TotalCount() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' Goes through the same runtime Integer conversion as the other counts, so a missing
            ' value reads as 0, which a caller cannot tell apart from a real total of zero.
            Return CType(Me.results(1), Integer)
        End Get
    End Property

    Public ReadOnly Property PageIndex() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), Integer)
        End Get
    End Property

    Public ReadOnly Property PageSize() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(3), Integer)
        End Get
    End Property
End Class

<System.ComponentModel.DesignerCategory("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class FaxStatusXmlCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' CType to String from Object also uses the runtime conversion: a number stored in slot 0
    ''' comes back as its text, and Nothing stays Nothing.
    ''' </summary>
    Public ReadOnly Property Message() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property

    ''' <summary>
    ''' Slots 1 to 3 hold Code, Status and Count in that order. For example, results {"ok", 0, 2, 5}
    ''' read as Message "ok", Code 0, Status 2 and Count 5.
    ''' </summary>
    Public ReadOnly Property Code() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(1), Integer)
        End Get
    End Property

    Public ReadOnly Property Status() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(2), Integer)
        End Get
    End Property

    ''' <summary>
    ''' Every property runs the base class check again, so on a failed call the first property read
    ''' throws and none of the four returns a value.
    ''' </summary>
    Public ReadOnly Property Count() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(3), Integer)
        End Get
    End Property
End Class

<System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")> _
Public Class SendCharFaxCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Conversion to Long turns Nothing into 0 and widens a boxed Integer, so a zero Value does not
    ''' show whether slot 0 was actually filled.
    ''' </summary>
    Public ReadOnly Property Value() As Long
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Long)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as SendCharFax, kept as a separate type for its own call.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")> _
Public Class SendfaxCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Reads slot 0 exactly as SendCharFaxCompletedEventArgs.Value does. Because the two classes
    ''' are unrelated types, a handler written for one cannot be reused for the other.
    ''' </summary>
    Public ReadOnly Property Value() As Long
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Long)
        End Get
    End Property
End Class

<System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")> _
Public Class CancelFaxCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Unlike the Long readers above, this one converts to Integer, so a boxed Long outside Integer
    ''' range in slot 0 throws OverflowException.
    ''' </summary>
    Public ReadOnly Property Value() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as CancelFax, kept as a separate type for its own call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class CancelBatchCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Identical in behaviour to CancelFaxCompletedEventArgs.Value. HideFaxCompletedEventArgs
    ''' derives from CancelFaxCompletedEventArgs, not from this class.
    ''' </summary>
    Public ReadOnly Property Value() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as SendCharFax, kept as a separate type for its own call.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class LongValue3CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' The three subclasses below add no members, so this getter is the only reader for them as
    ''' well: it checks the error and cancelled state, then converts slot 0 to Long.
    ''' </summary>
    Public ReadOnly Property Value() As Long
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Long)
        End Get
    End Property
End Class

''' <summary>
''' Result of the asynchronous SendfaxEx_2 call: the new transaction ID, read as in SendfaxEx.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class LongResultCompletedEventArgs
    Inherits LongValue3CompletedEventArgs

    ''' <summary>
    ''' Passes every argument to the base constructor unchanged and keeps no field of its own, so
    ''' the array is held only by the base class's private field.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(results, exception, cancelled, userState)
    End Sub
End Class

''' <summary>
''' Same shape as LongResult, for the ResendBroadcastFax call.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class SecondLongResultCompletedEventArgs
    Inherits LongValue3CompletedEventArgs

    ''' <summary>
    ''' Derives from the same base as the class above, so a handler typed for
    ''' LongValue3CompletedEventArgs accepts instances of either.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(results, exception, cancelled, userState)
    End Sub
End Class

''' <summary>
''' Same shape as LongResult, for the ReSendFax call.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class ThirdLongResultCompletedEventArgs
    Inherits LongValue3CompletedEventArgs

    ''' <summary>
    ''' Adds nothing to the base class. Changing how slot 0 is read in LongValue3CompletedEventArgs
    ''' changes all three of these subclasses at once.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(results, exception, cancelled, userState)
    End Sub
End Class

''' <summary>
''' Result of the asynchronous GetFaxImage call: the result code in slot 0 and the image in slot 1.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class LongAndBytesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The array needs at least two slots: slot 0 is converted to Long and slot 1 is cast to a byte
    ''' array.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Value() As Long
        Get
            Me.RaiseExceptionIfNecessary()
            ' The Long conversion means Nothing in slot 0 reads as 0. The Image property does not
            ' depend on this value and never checks it.
            Return CType(Me.results(0), Long)
        End Get
    End Property

    Public ReadOnly Property Image() As Byte()
        Get
            Me.RaiseExceptionIfNecessary()
            ' An array cast, not a conversion: Nothing yields Nothing, so a caller must test for
            ' it before using Length or writing the bytes. Any other type in slot 1 throws
            ' InvalidCastException.
            Return CType(Me.results(1), Byte())
        End Get
    End Property
End Class

''' <summary>
''' Result of the asynchronous HideFax call: the result code, read as in CancelFax.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class HideFaxCompletedEventArgs
    Inherits CancelFaxCompletedEventArgs

    ''' <summary>
    ''' Inherits Value from CancelFaxCompletedEventArgs, so it reads slot 0 as Integer. A handler
    ''' typed for the base class also accepts this class.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(results, exception, cancelled, userState)
    End Sub
End Class

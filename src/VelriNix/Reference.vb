Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace VelriNix

    ''' <summary>
    ''' Carries the outcome of one asynchronous InsertQuestion call to its completion handler. The
    ''' error, the cancelled flag and the user state go to the base class, and the typed answer is
    ''' read only through Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertQuestionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the raw values of the call. Only element 0 is ever read, so any further elements
        ''' are ignored.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' This constructor is Friend, so only code in this assembly can build these arguments, and
        ''' handlers only receive them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps exception, cancelled and userState, and Error, Cancelled and
            ' UserState return them unchanged.
            MyBase.New(exception, cancelled, userState)
            ' The array is stored by reference, not copied, so a later change to the caller's
            ' array shows up in Result.
            Me.results = results
        End Sub

        ''' <summary>
        ''' Every read repeats the check and the cast, and nothing is cached, so reading Result
        ''' twice after a failed call throws twice.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                ' This check must stay ahead of the index. If the call failed, it throws a
                ' TargetInvocationException with the call's error as InnerException. If the call
                ' was cancelled, it throws an InvalidOperationException. Either way the handler
                ' sees the real cause rather than an index, null or cast error from the results
                ' array. A handler that must not throw should test Error and Cancelled before
                ' reading Result.
                Me.RaiseExceptionIfNecessary
                ' This is a reference cast. Nothing in element 0 comes back as Nothing, and any
                ' value that is not a DataTable throws InvalidCastException. An empty array throws
                ' IndexOutOfRangeException, and a results array of Nothing throws
                ' NullReferenceException.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same contract as InsertQuestionCompletedEventArgs, reporting the InsertQuestionV2 call, with
    ''' the same DataTable cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertQuestionV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend scope keeps construction inside this assembly, so handlers get a finished object
        ''' whose error, cancelled flag and user state cannot be changed afterwards.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the table object itself, or Nothing when element 0 is Nothing, so a handler
        ''' should test for Nothing before touching Rows or Columns.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                ' When both an error and the cancelled flag are set, the error wins: the base
                ' check looks at Error first and throws TargetInvocationException before it
                ' considers cancellation.
                Me.RaiseExceptionIfNecessary
                ' A DataTable in element 0 comes back as the same object, not a copy, so rows
                ' changed through one read of Result show up in any later read on this object.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Reports UpdateHtmlContent with a Boolean answer. Unlike the DataTable wrappers, a Nothing
    ''' value here turns into False instead of staying Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateHtmlContentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the call's raw values, where element 0 is expected to convert to Boolean. An empty
        ''' array makes Result throw IndexOutOfRangeException, but only after the error check has
        ''' passed.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Both the base values and the array are stored here, so Error, Cancelled and UserState
        ''' stay readable even when Result would throw.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Raises the call's error or cancellation before converting, as in
        ''' InsertQuestionCompletedEventArgs.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Comes first so a failed call surfaces as TargetInvocationException instead of a
                ' converted value. Without it, a failure that left Nothing in element 0 would
                ' quietly read as False.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Boolean converts rather than casts. Nothing gives False, a
                ' numeric 0 gives False and any other number gives True, and the strings "True"
                ' and "False" are parsed. Any other string throws InvalidCastException. So False
                ' here may also mean element 0 was Nothing.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Reports UpdateQuestion with an Integer answer. A Nothing value becomes 0, so 0 does not by
    ''' itself prove the service sent 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateQuestionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 goes through an Integer conversion. A boxed Long such as 5 still gives 5, but
        ''' a boxed Long of 5000000000 throws OverflowException.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Every wrapper in this namespace takes these same four arguments in this order, so code
        ''' that builds one result object can build another by changing only the class name.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Raises the call's error or cancellation before converting element 0.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                ' A handler that wants a plain 0 on failure has to test e.Error and e.Cancelled
                ' itself, because this line throws instead of returning a default.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Integer converts rather than casts. Nothing gives 0. A
                ' Double is rounded to the nearest even integer, so 2.5 becomes 2 and 3.5 becomes
                ' 4. A numeric string such as "42" becomes 42. A value outside Integer range, such
                ' as 3000000000, throws OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Reports the count call with a Long answer, so a count above Integer.MaxValue (2147483647)
    ''' still fits. Storing it in an Integer would throw OverflowException past that point.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllAddEditQuestionsByGroupID51CountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 is converted to Long. A boxed Integer, Short or Long succeeds, and a numeric
        ''' String such as "12" is parsed to 12L.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Only the base class keeps exception, cancelled and userState. This class adds nothing
        ''' but the results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Raises the call's error or cancellation before converting element 0.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                ' After a cancelled call this throws InvalidOperationException, even when element
                ' 0 already holds a usable count.
                Me.RaiseExceptionIfNecessary
                ' Nothing gives 0L, and an Integer widens without loss, so 7 becomes 7L. A Double
                ' or Decimal beyond Long range throws OverflowException.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Reports the list call that pairs with the Long count above, as a DataTable that may be
    ''' Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllAddEditQuestionsByGroupID51CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 is expected to be a DataTable. A DataSet there does not convert, so Result
        ''' would throw InvalidCastException.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' A table with zero rows and a Nothing result are different outcomes here, so callers may
        ''' need to test both before binding or iterating.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' No value conversion runs for a class type. Element 0 either already is a
                ' DataTable and is returned as is, or the cast fails.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetMarksList. The answer is a DataTable, given out through Result
    ''' only after the error and cancellation check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMarksListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the GetMarksList call. Only index 0 is read, and nothing validates the
        ''' array before Result is read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Passes exception, cancelled and userState to AsyncCompletedEventArgs, which exposes them
        ''' as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Result is read-only and has no setter, so the only way to change what it returns is to
        ''' change the array handed to the constructor.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing if element 0 is Nothing. Any non-table value throws
                ' InvalidCastException at this line rather than later in the handler.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same Integer conversion as UpdateQuestionCompletedEventArgs, where Nothing becomes 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateHTMLQuestionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 is converted to Integer on each read. Boxed numerics, numeric strings and
        ''' Nothing are accepted, and Nothing gives 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Fixes all four values of the completed call at once. There is no other way to set them
        ''' later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer answer. A handler that must tell a real 0 from a missing value cannot do it
        ''' through this property alone.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Decimal goes through banker's rounding: 7.5 becomes 8 and 6.5 becomes 6,
                ' so fractional answers lose their fraction without an error.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same Boolean conversion as UpdateHtmlContentCompletedEventArgs, where Nothing becomes False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class checkExplnInsertOrNotCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The single slot read here must convert to Boolean. Numbers and the text forms of True
        ''' and False are accepted.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same constructor shape as the other wrappers. The base class decides what Error and
        ''' Cancelled report.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean answer, so a handler cannot tell False sent by the service from Nothing in
        ''' element 0.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Integer converts by zero test: 0 gives False, and 1 or -1 give True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for UpdateExplanation, whose Result converts element 0 to Integer, with
    ''' Nothing read as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateExplanationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the UpdateExplanation call. Index 0 is the only one Result uses.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend constructor. Handlers outside this assembly only read the values it stored.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Throws instead of returning when the call failed or was cancelled, so a handler reading
        ''' it unguarded needs its own exception handling.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Double 2.5 gives 2 and 3.5 gives 4 under banker's rounding. A
                ' non-numeric String throws InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for UpdateHTMLExplanation, with an Integer Result read from element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateHTMLExplanationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 feeds the Integer conversion. An array of length 0 fails with
        ''' IndexOutOfRangeException once the error check passes.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Error, Cancelled and UserState come straight from these arguments through the base
        ''' class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Recomputed on every read, with no caching between reads, so the cost and any exception
        ''' repeat each time.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in element 0 gives 0, the same value a real 0 would give.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for InsertUpdateSummaryV2, reporting an Integer through Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUpdateSummaryV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the InsertUpdateSummaryV2 call, read only at index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The results reference is stored as received, together with the base-class values.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer answer, with the error and cancellation check first.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Long outside Integer range, such as 2147483648, throws OverflowException
                ' rather than wrapping around.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetSummaryByID51, whose Result is a DataTable taken from element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSummaryByID51CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Expected to hold a DataTable or Nothing at index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same four-argument Friend constructor as the other wrappers.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The table is returned by reference. Clear or Dispose on it affects every later read of
        ''' Result on this object.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast succeeds for a DataTable or for any class derived from DataTable, and
                ' the object keeps its runtime type.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for UpdateSummary, with an Integer Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the UpdateSummary call. Only index 0 is consulted.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the call's outcome. The base class keeps the error and the cancelled flag.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer answer. Read it only after checking Error and Cancelled if the handler must not
        ''' throw.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A numeric string such as "-3" is parsed to -3, and text such as "abc" throws
                ' InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for InsertQuestions, which reports a DataTable rather than a count or a
    ''' flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertQuestionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 is expected to be a DataTable or Nothing.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same constructor pattern as the other wrappers. Nothing here checks the arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' DataTable answer. A Nothing result reaches the handler as Nothing, not as an empty
        ''' table.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Reference cast. Any value other than a DataTable or Nothing throws
                ' InvalidCastException here.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetAllTopicsBySubjectAndGroupID51, with a DataTable Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllTopicsBySubjectAndGroupID51CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the call. Index 0 holds the table.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Keeps the outcome of one completed call. The same object then goes to the handler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the stored table after the standard check, or Nothing when element 0 is Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast does not copy the table, so edits to the result are edits to the stored
                ' object.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetAllSubjectsByGroupID51, with a DataTable Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllSubjectsByGroupID51CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 carries the table, or Nothing.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend constructor shared in shape with every other wrapper here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reading this after a cancelled call throws InvalidOperationException, even if a table
        ''' was stored.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Succeeds only for a DataTable or Nothing.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for InsertSubject, with an Integer Result converted from element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertSubjectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the InsertSubject call. Only index 0 is used.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the outcome. The base class answers Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer answer, with Nothing read as 0, so 0 alone does not show whether the service
        ''' sent a value.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Short or Byte widens to Integer without loss, so a Short 12 gives 12.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for UpdateSubject, with an Integer Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateSubjectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the UpdateSubject call, read only at index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same four arguments as every wrapper. Construction is limited to this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Throws rather than returning 0 when the call failed, so a zero here always comes from
        ''' element 0.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Boolean converts too: True gives -1 and False gives 0 under VB
                ' conversion rules.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for DeleteSubject, with an Integer Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteSubjectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 holds the value that Result converts.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the completed call's outcome for the handler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer answer, given out after the error and cancellation check.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Fractional numbers round to even, so a Single 0.5 gives 0 and 1.5 gives 2.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetAllVelriNixSubjects, with a DataTable Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllVelriNixSubjectsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 is expected to hold the table.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same Friend constructor as the other wrappers.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' DataTable answer, which may be Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' The table is handed out as the same object that was stored.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Returns a Long, with Nothing converting to 0L as in the count wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertFileInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the InsertFileInfo call, where index 0 converts to Long.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the outcome. The base class keeps the error, the flag and the state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Long answer, so values above 2147483647 are returned without overflow.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Integer widens to Long, so 42 gives 42L. A Decimal with a fraction
                ' rounds to even, so 2.5 gives 2L.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Boolean answer, where Nothing converts to False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUsageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 is expected to convert to Boolean.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same constructor shape as every wrapper in this namespace.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean answer, which throws on a failed or cancelled call instead of returning False.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A numeric zero of any type gives False, and any non-zero number, such as 0.1,
                ' gives True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetAllStreamUnderCollegeRegisteredByID, with a DataTable Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllStreamUnderCollegeRegisteredByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the call. Index 0 is the table.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the outcome for the handler. Nothing is validated here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' DataTable answer, returned by reference.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws InvalidCastException for a non-table value in element 0.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetAllState51, with a DataTable Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllState51CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 carries the table.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same Friend constructor pattern.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' May return Nothing, which is different from a table with zero rows.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Reference cast. No new table is created.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetAllCityByStateIDs, with a DataTable Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllCityByStateIDsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the call, read only at index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the completed call's values.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' DataTable answer after the error and cancellation check.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A DataTable or Nothing passes. Anything else throws.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Reports GetUniversalDateTime with a Date answer. Only element 0 is read, and it goes through
    ''' VB date conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUniversalDateTimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 must convert to Date. A Date passes through unchanged, and a String is parsed.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same four-argument constructor. The base class keeps the error and cancellation state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Raises the call's error or cancellation before converting element 0.
        ''' </summary>
        Public ReadOnly Property Result() As Date
            Get
                ' Throws for a failed or cancelled call, so Date.MinValue from Nothing is only
                ' seen when the call succeeded.
                Me.RaiseExceptionIfNecessary
                ' Nothing gives Date.MinValue, midnight on 1 January 0001, rather than an error.
                ' That value cannot be told apart from a real answer of that date.
                Return CType(Me.results(0),Date)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetAllTopicsByGroupID51, with a DataTable Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllTopicsByGroupID51CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 holds the table, or Nothing.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the outcome of one call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' DataTable answer, returned as the stored object.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws InvalidCastException for anything but a DataTable or Nothing.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for UpdateTopic, with an Integer Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateTopicCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the UpdateTopic call. Index 0 is converted.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend constructor with the same shape as the other wrappers.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer answer. Nothing reads as 0.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A numeric string such as "7" gives 7, and a boxed Double 7.5 gives 8.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Boolean answer, where Nothing converts to False, unlike the Integer answers of InsertTopic
    ''' and UpdateTopic.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteTopic51CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 is expected to convert to Boolean.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the outcome of the DeleteTopic51 call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean answer, checked for error and cancellation first.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing, 0 and 0.0 all give False, so False alone does not show which of them
                ' the service sent.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for InsertTopic, with an Integer Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertTopicCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the InsertTopic call. Only index 0 matters.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same Friend constructor as the other wrappers.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer answer, given out after the standard check.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Values beyond Integer range throw OverflowException rather than being truncated.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for DeleteTopic, with a Boolean Result, like DeleteTopic51.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteTopicCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 converts to Boolean.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the outcome. Error and Cancelled come from the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean answer. A failed call throws here rather than giving False.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing gives False here, the same as an explicit False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetAllTopicsByCollegeID, with a DataTable Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllTopicsByCollegeIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 carries the table.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same constructor pattern as the other wrappers.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' DataTable answer, which may be Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Reference cast, with no copy.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetAllTopicsByGroupID, with a DataTable Result, the same shape as
    ''' GetAllTopicsByGroupID51.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllTopicsByGroupIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the call. Index 0 is read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores one call's outcome.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' DataTable answer after the error and cancellation check.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws InvalidCastException for a non-table value.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Returns a whole DataSet rather than one DataTable, so handlers must pick the table
    ''' themselves.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserDetails7CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 is expected to be a DataSet, not a DataTable.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same four-argument Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Raises the call's error or cancellation before the cast.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' A cancelled call throws InvalidOperationException here before the DataSet is
                ' ever examined.
                Me.RaiseExceptionIfNecessary
                ' This is a reference cast to DataSet. A DataTable in element 0 throws
                ' InvalidCastException, because the two shapes are not interchangeable, and
                ' Nothing stays Nothing.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Reports GetQuestionForTest with a String answer, which may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetQuestionForTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 converts to String. Nothing stays Nothing.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the GetQuestionForTest outcome.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Raises the call's error or cancellation before converting element 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled call, so a Nothing returned below comes from
                ' element 0 itself.
                Me.RaiseExceptionIfNecessary
                ' Nothing stays Nothing, not an empty string, so callers must test for Nothing
                ' before using string members. A value of another type is converted to its text
                ' form, so an Integer 5 becomes "5".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetQuestionByID, with a DataTable Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetQuestionByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the call, read only at index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same Friend constructor pattern.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' DataTable answer, returned by reference, or Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws InvalidCastException for anything but a DataTable or Nothing.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Long answer, where Nothing converts to 0L.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertTAAppErrorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 converts to Long.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the InsertTAAppError outcome.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Long answer after the standard check.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' A numeric string such as "100" gives 100L, and non-numeric text throws
                ' InvalidCastException.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String answer, where Nothing stays Nothing, as in GetQuestionForTestCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetEntityCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 converts to String.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same four-argument constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String answer, which may be Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Boolean True gives the text "True". A String in element 0 is returned as
                ' is.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Returns a DataSet, not a DataTable, unlike the doubts status call below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllQuestionDoubtsByUserIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 is expected to be a DataSet.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the outcome of the GetAllQuestionDoubtsByUserID call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Raises the call's error or cancellation before the cast. A DataTable in element 0 would
        ''' throw InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Error first, then cancellation, as in every wrapper here.
                Me.RaiseExceptionIfNecessary
                ' Nothing stays Nothing. The returned DataSet is the stored object, not a copy.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetAllQuestionDoubtsStatus, with a DataTable Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllQuestionDoubtsStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Index 0 holds the table.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same Friend constructor pattern.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' DataTable answer, which may be Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A DataSet here would throw InvalidCastException, unlike the DataSet-returning
                ' doubts call above.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Handler signature for the DeleteQuestion completion. The event data arrives as the typed
    ''' argument named in the second parameter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub DeleteQuestionCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteQuestionCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for the GetExplanationByID51 completion, which receives its own typed
    ''' argument.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetExplanationByID51CompletedEventHandler(ByVal sender As Object, ByVal e As GetExplanationByID51CompletedEventArgs)

    ''' <summary>
    ''' Handler for InsertQuestion completion. e.Result is a DataTable and throws unless e.Error is
    ''' Nothing and e.Cancelled is False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub InsertQuestionCompletedEventHandler(ByVal sender As Object, ByVal e As InsertQuestionCompletedEventArgs)

    ''' <summary>
    ''' Handler for InsertQuestionV2 completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub InsertQuestionV2CompletedEventHandler(ByVal sender As Object, ByVal e As InsertQuestionV2CompletedEventArgs)

    ''' <summary>
    ''' Handler for UpdateHtmlContent completion, whose e.Result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UpdateHtmlContentCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateHtmlContentCompletedEventArgs)

    ''' <summary>
    ''' Handler for UpdateQuestion completion, whose e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UpdateQuestionCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateQuestionCompletedEventArgs)

    ''' <summary>
    ''' Handler for the count call's completion, whose e.Result is a Long.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllAddEditQuestionsByGroupID51CountCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllAddEditQuestionsByGroupID51CountCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllAddEditQuestionsByGroupID51 completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllAddEditQuestionsByGroupID51CompletedEventHandler(ByVal sender As Object, ByVal e As GetAllAddEditQuestionsByGroupID51CompletedEventArgs)

    ''' <summary>
    ''' Handler for GetMarksList completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetMarksListCompletedEventHandler(ByVal sender As Object, ByVal e As GetMarksListCompletedEventArgs)

    ''' <summary>
    ''' Handler for UpdateHTMLQuestion completion, whose e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UpdateHTMLQuestionCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateHTMLQuestionCompletedEventArgs)

    ''' <summary>
    ''' Handler for checkExplnInsertOrNot completion, whose e.Result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub checkExplnInsertOrNotCompletedEventHandler(ByVal sender As Object, ByVal e As checkExplnInsertOrNotCompletedEventArgs)

    ''' <summary>
    ''' Handler for UpdateExplanation completion, whose e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UpdateExplanationCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateExplanationCompletedEventArgs)

    ''' <summary>
    ''' Handler for UpdateHTMLExplanation completion, whose e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UpdateHTMLExplanationCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateHTMLExplanationCompletedEventArgs)

    ''' <summary>
    ''' Handler for InsertUpdateSummaryV2 completion, whose e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub InsertUpdateSummaryV2CompletedEventHandler(ByVal sender As Object, ByVal e As InsertUpdateSummaryV2CompletedEventArgs)

    ''' <summary>
    ''' Handler for GetSummaryByID51 completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetSummaryByID51CompletedEventHandler(ByVal sender As Object, ByVal e As GetSummaryByID51CompletedEventArgs)

    ''' <summary>
    ''' Handler for UpdateSummary completion, whose e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UpdateSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSummaryCompletedEventArgs)

    ''' <summary>
    ''' Handler for InsertQuestions completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub InsertQuestionsCompletedEventHandler(ByVal sender As Object, ByVal e As InsertQuestionsCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllTopicsBySubjectAndGroupID51 completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllTopicsBySubjectAndGroupID51CompletedEventHandler(ByVal sender As Object, ByVal e As GetAllTopicsBySubjectAndGroupID51CompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllSubjectsByGroupID51 completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllSubjectsByGroupID51CompletedEventHandler(ByVal sender As Object, ByVal e As GetAllSubjectsByGroupID51CompletedEventArgs)

    ''' <summary>
    ''' Handler for InsertSubject completion, whose e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub InsertSubjectCompletedEventHandler(ByVal sender As Object, ByVal e As InsertSubjectCompletedEventArgs)

    ''' <summary>
    ''' Handler for UpdateSubject completion, whose e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UpdateSubjectCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSubjectCompletedEventArgs)

    ''' <summary>
    ''' Handler for DeleteSubject completion, whose e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub DeleteSubjectCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteSubjectCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllVelriNixSubjects completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllVelriNixSubjectsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllVelriNixSubjectsCompletedEventArgs)

    ''' <summary>
    ''' Handler for InsertFileInfo completion, whose e.Result is a Long.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub InsertFileInfoCompletedEventHandler(ByVal sender As Object, ByVal e As InsertFileInfoCompletedEventArgs)

    ''' <summary>
    ''' Takes the plain AsyncCompletedEventArgs, so an UploadImage handler has no Result and learns
    ''' only Error, Cancelled and UserState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UploadImageCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Handler for UpdateUsage completion, whose e.Result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UpdateUsageCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUsageCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllStreamUnderCollegeRegisteredByID completion, whose e.Result is a
    ''' DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllStreamUnderCollegeRegisteredByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllStreamUnderCollegeRegisteredByIDCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllState51 completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllState51CompletedEventHandler(ByVal sender As Object, ByVal e As GetAllState51CompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllCityByStateIDs completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllCityByStateIDsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllCityByStateIDsCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetUniversalDateTime completion, whose e.Result is a Date.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetUniversalDateTimeCompletedEventHandler(ByVal sender As Object, ByVal e As GetUniversalDateTimeCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllTopicsByGroupID51 completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllTopicsByGroupID51CompletedEventHandler(ByVal sender As Object, ByVal e As GetAllTopicsByGroupID51CompletedEventArgs)

    ''' <summary>
    ''' Handler for UpdateTopic completion, whose e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UpdateTopicCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateTopicCompletedEventArgs)

    ''' <summary>
    ''' Handler for DeleteTopic51 completion, whose e.Result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub DeleteTopic51CompletedEventHandler(ByVal sender As Object, ByVal e As DeleteTopic51CompletedEventArgs)

    ''' <summary>
    ''' Handler for InsertTopic completion, whose e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub InsertTopicCompletedEventHandler(ByVal sender As Object, ByVal e As InsertTopicCompletedEventArgs)

    ''' <summary>
    ''' Handler for DeleteTopic completion, whose e.Result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub DeleteTopicCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteTopicCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllTopicsByCollegeID completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllTopicsByCollegeIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllTopicsByCollegeIDCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllTopicsByGroupID completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllTopicsByGroupIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllTopicsByGroupIDCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetUserDetails7 completion, whose e.Result is a whole DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetUserDetails7CompletedEventHandler(ByVal sender As Object, ByVal e As GetUserDetails7CompletedEventArgs)

    ''' <summary>
    ''' Handler for GetQuestionForTest completion, whose e.Result is a String that may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetQuestionForTestCompletedEventHandler(ByVal sender As Object, ByVal e As GetQuestionForTestCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetQuestionByID completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetQuestionByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetQuestionByIDCompletedEventArgs)

    ''' <summary>
    ''' Handler for InsertTAAppError completion, whose e.Result is a Long.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub InsertTAAppErrorCompletedEventHandler(ByVal sender As Object, ByVal e As InsertTAAppErrorCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetEntity completion, whose e.Result is a String that may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetEntityCompletedEventHandler(ByVal sender As Object, ByVal e As GetEntityCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllQuestionDoubtsByUserID completion, whose e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllQuestionDoubtsByUserIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllQuestionDoubtsByUserIDCompletedEventArgs)

    ''' <summary>
    ''' Handler for GetAllQuestionDoubtsStatus completion, whose e.Result is a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllQuestionDoubtsStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllQuestionDoubtsStatusCompletedEventArgs)

    ''' <summary>
    ''' Handler for SaveTAComments completion, whose argument class below gives a Long Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub SaveTACommentsCompletedEventHandler(ByVal sender As Object, ByVal e As SaveTACommentsCompletedEventArgs)

    ''' <summary>
    ''' Handler for InsertStatus completion, whose argument class below gives a Long Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub InsertStatusCompletedEventHandler(ByVal sender As Object, ByVal e As InsertStatusCompletedEventArgs)

    ''' <summary>
    ''' Completion arguments for SaveTAComments. Result converts element 0 to Long, with Nothing
    ''' read as 0L.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveTACommentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the SaveTAComments call. Only index 0 is read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same four-argument Friend constructor as the other wrappers.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Long answer, so values past Integer.MaxValue fit without overflow.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Double 2.5 gives 2L under banker's rounding, and a non-numeric String
                ' throws InvalidCastException.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for InsertStatus, with a Long Result converted from element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the InsertStatus call, read only at index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the outcome. The base class keeps the error, the cancelled flag and the user
        ''' state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Long answer, with Nothing read as 0L, so 0 alone does not show what the service sent.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' Runs only after the error check passes. A boxed Integer 9 widens to 9L without
                ' loss.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class

End Namespace

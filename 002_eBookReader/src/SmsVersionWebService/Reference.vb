Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SmsVersionWebService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://www.unlockvendor.example/unlockservice")>  _
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each web method has one SendOrPostCallback field, matched by name to a Completed event
        ''' below. SendOrPostCallback is the delegate type that SynchronizationContext.Post runs.
        ''' </summary>
        Private UninstallUpdateUnlockCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs by name with UninstallTryUnlockCodeCompleted. It has no initializer and the
        ''' constructor below does not assign it, so it holds Nothing until something assigns it.
        ''' </summary>
        Private UninstallTryUnlockCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' These fields are instance members, so two Service objects each keep their own callbacks
        ''' and share no completion state.
        ''' </summary>
        Private TestGetByCustomerIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lower-case test2 prefix is kept as it stands. VB ignores case in names, but the
        ''' digit still keeps test2OperationCompleted apart from TestOperationCompleted further
        ''' down.
        ''' </summary>
        Private test2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AdjustResellerLicence and AdjustIPadLicence each have a separate field. Renaming one web
        ''' method means renaming its field and its Completed event together, so the name pairing
        ''' still holds.
        ''' </summary>
        Private AdjustResellerLicenceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Field and event names pair by their exact text, including the capital P in IPad here
        ''' against Ipad in DeleteInstalledIpadBook below.
        ''' </summary>
        Private AdjustIPadLicenceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Its Completed event is declared below, but this file declares no args class named for
        ''' DeleteInstalledIpadBook, unlike the other web methods it lists.
        ''' </summary>
        Private DeleteInstalledIpadBookOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three IMO fields keep IMO followed by a lower-case verb. Use that exact spelling
        ''' when pairing them with their events.
        ''' </summary>
        Private IMOadjustLicencesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IMOreportLicencesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IMOreportHistoryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetUnlockCode keeps a field of its own even though its reply has the same single-String
        ''' shape as many methods around it.
        ''' </summary>
        Private GetUnlockCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field and the next differ only by the CompanySpecific suffix, so a text search for
        ''' IsProductCurrent finds both.
        ''' </summary>
        Private IsProductCurrentCompanySpecificOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsProductCurrentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' NotifyNewOrderInMagento and NotifyOrderIssueInMagento are separate operations with
        ''' separate fields, so a callback for one is kept apart from the other.
        ''' </summary>
        Private NotifyNewOrderInMagentoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NotifyOrderIssueInMagentoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Seven GetBoxCode fields appear in all: five in a row here and two IMO ones further down,
        ''' each variant keeping its own callback.
        ''' </summary>
        Private GetBoxCode3POperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBoxCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBoxCodeWebOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBoxCodeWebDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBoxCodeWebTestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Test, TestWithQuery and TestCOM follow the same one-field-per-method pattern as every
        ''' other web method in this class.
        ''' </summary>
        Private TestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestWithQueryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestCOMOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBoxCodeIMOWithCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBoxCodeIMOOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Starts as False, the Boolean default, since neither its declaration nor the constructor
        ''' assigns it. It is the only field in Service that is not a SendOrPostCallback.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Only the base SoapHttpClientProtocol constructor runs here; this constructor sets no
        ''' Url, timeout or credentials of its own.
        ''' </summary>
        Public Sub New()
            ' MyBase.New with no argument list calls the parameterless SoapHttpClientProtocol
            ' constructor, and VB requires that call to be the first statement here. With
            ' DebuggerStepThrough on the class, the debugger steps over this constructor and every
            ' other member of Service.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' CA1726 is the code-analysis rule for preferred terms in names. It is suppressed on every
        ''' Completed event so the event names can keep following the web method names.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event UninstallUpdateUnlockCodeCompleted As eBook_Reader.SmsVersionWebService.UninstallUpdateUnlockCodeCompletedEventHandler
        
        ''' <summary>
        ''' A VB Event declared with a delegate type gets a hidden backing field of that type.
        ''' Callers attach handlers with AddHandler, or with a WithEvents variable and a Handles
        ''' clause.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event UninstallTryUnlockCodeCompleted As eBook_Reader.SmsVersionWebService.UninstallTryUnlockCodeCompletedEventHandler
        
        ''' <summary>
        ''' RaiseEvent on an event with no attached handlers does nothing in VB, so a completion
        ''' that nobody listens for passes without error.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event TestGetByCustomerIDCompleted As eBook_Reader.SmsVersionWebService.TestGetByCustomerIDCompletedEventHandler
        
        ''' <summary>
        ''' Handles clauses must name this event. Because VB ignores case, Test2Completed binds here
        ''' too, while TestCompleted is a different event.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event test2Completed As eBook_Reader.SmsVersionWebService.test2CompletedEventHandler
        
        ''' <summary>
        ''' Attaching the same handler twice with AddHandler makes VB call it twice per raise, and
        ''' RemoveHandler detaches one attachment at a time.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event AdjustResellerLicenceCompleted As eBook_Reader.SmsVersionWebService.AdjustResellerLicenceCompletedEventHandler
        
        ''' <summary>
        ''' The handler types are written with the eBook_Reader prefix, the fully qualified form of
        ''' the SmsVersionWebService namespace this class is declared in.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event AdjustIPadLicenceCompleted As eBook_Reader.SmsVersionWebService.AdjustIPadLicenceCompletedEventHandler
        
        ''' <summary>
        ''' No args class in this file is named for this event, so none of the Result getters
        ''' declared below belong to it.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event DeleteInstalledIpadBookCompleted As eBook_Reader.SmsVersionWebService.DeleteInstalledIpadBookCompletedEventHandler
        
        ''' <summary>
        ''' Each event is an instance event, so a handler attached to one Service object is not
        ''' called for completions on another.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event IMOadjustLicencesCompleted As eBook_Reader.SmsVersionWebService.IMOadjustLicencesCompletedEventHandler
        
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event IMOreportLicencesCompleted As eBook_Reader.SmsVersionWebService.IMOreportLicencesCompletedEventHandler
        
        ''' <summary>
        ''' IMOreportLicences and IMOreportHistory have separate events, so a handler meant for both
        ''' must be attached to each.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event IMOreportHistoryCompleted As eBook_Reader.SmsVersionWebService.IMOreportHistoryCompletedEventHandler
        
        ''' <summary>
        ''' Check e.Error and e.Cancelled first. Reading e.Result on a failed or cancelled call
        ''' throws instead of returning a value.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event GetUnlockCodeCompleted As eBook_Reader.SmsVersionWebService.GetUnlockCodeCompletedEventHandler
        
        ''' <summary>
        ''' Both product-currency events report three values, exposed as Result, sTextToDisplay and
        ''' sLinkForUpdate at indexes 0, 1 and 2.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event IsProductCurrentCompanySpecificCompleted As eBook_Reader.SmsVersionWebService.IsProductCurrentCompanySpecificCompletedEventHandler
        
        ''' <summary>
        ''' Its args class reads three array slots, so a handler that reads all three properties
        ''' runs the failure check three times.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event IsProductCurrentCompleted As eBook_Reader.SmsVersionWebService.IsProductCurrentCompletedEventHandler
        
        ''' <summary>
        ''' The two order notifications complete with an Integer result, not a String.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event NotifyNewOrderInMagentoCompleted As eBook_Reader.SmsVersionWebService.NotifyNewOrderInMagentoCompletedEventHandler
        
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event NotifyOrderIssueInMagentoCompleted As eBook_Reader.SmsVersionWebService.NotifyOrderIssueInMagentoCompletedEventHandler
        
        ''' <summary>
        ''' Each GetBoxCode variant has its own event, so a handler attached only to
        ''' GetBoxCodeCompleted is not called through GetBoxCode3PCompleted or the Web variants.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event GetBoxCode3PCompleted As eBook_Reader.SmsVersionWebService.GetBoxCode3PCompletedEventHandler
        
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event GetBoxCodeCompleted As eBook_Reader.SmsVersionWebService.GetBoxCodeCompletedEventHandler
        
        ''' <summary>
        ''' GetBoxCodeWebCompleted, GetBoxCodeWebDeviceCompleted and GetBoxCodeWebTestCompleted are
        ''' three separate events, even though their names share a prefix.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event GetBoxCodeWebCompleted As eBook_Reader.SmsVersionWebService.GetBoxCodeWebCompletedEventHandler
        
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event GetBoxCodeWebDeviceCompleted As eBook_Reader.SmsVersionWebService.GetBoxCodeWebDeviceCompletedEventHandler
        
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event GetBoxCodeWebTestCompleted As eBook_Reader.SmsVersionWebService.GetBoxCodeWebTestCompletedEventHandler
        
        ''' <summary>
        ''' TestCompleted is a different event from test2Completed and TestGetByCustomerIDCompleted,
        ''' even though all three names start with test in some case.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event TestCompleted As eBook_Reader.SmsVersionWebService.TestCompletedEventHandler
        
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event TestWithQueryCompleted As eBook_Reader.SmsVersionWebService.TestWithQueryCompletedEventHandler
        
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event TestCOMCompleted As eBook_Reader.SmsVersionWebService.TestCOMCompletedEventHandler
        
        ''' <summary>
        ''' The events follow the same order as the callback fields above, which makes each pair
        ''' easy to find. The order has no effect on behavior.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event GetBoxCodeIMOWithCommentCompleted As eBook_Reader.SmsVersionWebService.GetBoxCodeIMOWithCommentCompletedEventHandler
        
        ''' <summary>
        ''' Every event here is Public, so code outside the assembly can attach handlers even though
        ''' it cannot build the args, whose constructors are Friend.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming","CA1726")>  _
        Public Event GetBoxCodeIMOCompleted As eBook_Reader.SmsVersionWebService.GetBoxCodeIMOCompletedEventHandler
        
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UninstallUpdateUnlockCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values arrive in this array in order. Index 0 is the method's return value, and
        ''' further indexes hold extra values, as the IsProductCurrent classes below show.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly. AsyncCompletedEventArgs exposes
        ''' exception and cancelled as Error and Cancelled, and userState as UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' VB allows the base constructor call only as the first statement, so Error, Cancelled
            ' and UserState are set before results is stored.
            MyBase.New(exception, cancelled, userState)
            ' The field points at the same array that was passed in. A change made to one of its
            ' elements after construction shows up on the next read of Result.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' There is no setter and no cached copy. The getter reads the stored array directly on
        ''' each call.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' This throws a TargetInvocationException wrapping Error when the call failed, and
                ' an InvalidOperationException when Cancelled is True. So the cast below runs only
                ' for a completed call.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element comes back as Nothing rather than throwing. A Nothing array
                ' throws NullReferenceException, and an empty one throws IndexOutOfRangeException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UninstallTryUnlockCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This has the same layout as the class above: a single String at index 0, guarded by the
        ''' same rethrow.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception may be Nothing for a completed call. The base class then reports Error as
        ''' Nothing, and Result can proceed past the check.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The parameter and the field share the name results, so Me. is what selects the field
            ' as the target of this assignment.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' When Error is set and Cancelled is also True, Error wins, and the check throws
                ' TargetInvocationException rather than InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String uses VB runtime conversion. A boxed Integer 7 at
                ' index 0 comes back as the text 7, and an object with no String conversion throws
                ' InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class TestGetByCustomerIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is read; any further elements stay in the array without being exposed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState is stored by the base class and returned unchanged through UserState. This
        ''' lets one handler tell apart overlapping calls that passed different state objects.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' An empty String reply stays empty rather than turning into Nothing, so callers
                ' testing for a missing value need to check for both.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class test2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Like every class here, Result rethrows the call's failure before touching the array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' cancelled is stored as given, and nothing here checks it against exception, so both can
        ''' be set at once.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Boolean True at index 0 converts to the text True, not to 1 or -1.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AdjustResellerLicenceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply is exposed as a String; this class does no parsing or validation of it.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Putting the check before the index means a failed call surfaces its own
                ' exception rather than an error from reading the array.
                Me.RaiseExceptionIfNecessary
                ' The cast adds no formatting, so whatever String the reply carried is handed back
                ' unchanged.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AdjustIPadLicenceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Each read of Result repeats the failure check, so reading it twice on a failed call
        ''' throws twice.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A handler that reads Result without a Try block lets the rethrown failure escape
                ' the handler, because these args do not swallow it.
                Me.RaiseExceptionIfNecessary
                ' A reply element that is already a String is returned as that same String
                ' instance, with no new String built.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class IMOadjustLicencesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The results reference is kept as given, so these args hold the reply array for their own
        ''' lifetime.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps these three values for the lifetime of the args, and no member
            ' shown here can change them afterwards.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A failure reaches the reader wrapped, so code that catches the service's own
                ' exception type has to look at InnerException of the TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class IMOreportLicencesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Cancelled calls also throw on Result, even when no exception object was recorded.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Char at index 0 converts to a one-character String under this cast.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class IMOreportHistoryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result is read-only; the reply cannot be replaced after these args are built.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result inside a Completed handler without checking Error first makes the
                ' handler itself throw on a failed call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetUnlockCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 is returned as received; this class applies no trimming or format check to the
        ''' code.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' As with each constructor here, Friend means only code in this assembly can build these
        ''' args with a chosen results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Because the value is not trimmed, spaces around the code in the reply stay part
                ' of the returned String, and any comparison must allow for them.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class IsProductCurrentCompanySpecificCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' A two-element reply still serves Result and sTextToDisplay. Only sLinkForUpdate then
        ''' throws, since index 2 is past the end.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' One array backs all three getters, and nothing splits the reply into separate fields
            ' at construction.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result, sTextToDisplay and sLinkForUpdate read indexes 0, 1 and 2. A reply array shorter
        ''' than three throws IndexOutOfRangeException on the missing index.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' On a failed call Result throws here before index 0 is read, even when all three
                ' slots hold values.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Each extra getter repeats the failure check, so a failed call throws here as well as on
        ''' Result.
        ''' </summary>
        Public ReadOnly Property sTextToDisplay() As String
            Get
                ' With Cancelled True and no Error, this throws InvalidOperationException before
                ' index 1 is touched.
                Me.RaiseExceptionIfNecessary
                ' A Nothing at index 1 comes back as Nothing, so code that shows this text must
                ' handle a missing message.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Index 2 is returned as plain text; nothing here checks that it is a well-formed link.
        ''' </summary>
        Public ReadOnly Property sLinkForUpdate() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing at index 2 also comes back as Nothing, so a caller that opens the link
                ' must test for it first.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class IsProductCurrentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array layout is independent of the company-specific class, so a change to one
        ''' class's indexes leaves the other as it is.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This uses the same three-slot layout as the company-specific class: 0 is Result, 1 is
        ''' sTextToDisplay, 2 is sLinkForUpdate.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Result is typed String even though the method name reads like a yes-or-no
                ' question, so any test of it is a String comparison.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property sTextToDisplay() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        Public ReadOnly Property sLinkForUpdate() As String
            Get
                ' The three getters each index the same stored array. Reading all of them costs
                ' three checks but no extra copying.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class NotifyNewOrderInMagentoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply is read at index 0 and converted to Integer on every read, with no stored
        ''' converted value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The stored array is the same kind of Object array the String-result classes keep;
            ' only the getter's target type differs.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result is an Integer here, unlike the String results elsewhere in this file.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                ' The check runs before the conversion. After it, CType to Integer follows VB
                ' rules: a String 42 becomes 42, a Double 2.5 becomes 2 and 3.5 becomes 4, since
                ' halves round to the even integer.
                Me.RaiseExceptionIfNecessary
                ' CType of a Nothing element to Integer gives 0, so a missing value reads the same
                ' as a real 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class NotifyOrderIssueInMagentoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' The same Integer conversion applies: a Nothing element reads as 0.
                Me.RaiseExceptionIfNecessary
                ' A non-numeric String such as abc at index 0 throws InvalidCastException, and a
                ' Long beyond Integer range throws OverflowException, both after the failure check
                ' has passed.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetBoxCode3PCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Each GetBoxCode variant has its own args class, though all expose one String at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' These getters rethrow on failure instead of returning Nothing, so a handler
                ' cannot detect failure by a Nothing Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetBoxCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast does not check content. A reply of a number type is turned into its
                ' text form rather than rejected.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetBoxCodeWebCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetBoxCodeWeb and its Device and Test variants share this single-String shape; a change
        ''' to one leaves the others as they are.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetBoxCodeWebDeviceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The constructor signature matches every args class here: results first, then exception,
        ''' cancelled and userState, in that order.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetBoxCodeWebTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result is the only way to reach the reply, because results itself is Private and
        ''' not exposed.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class TestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Date at index 0 converts to text through VB's date formatting rather
                ' than being rejected.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class TestWithQueryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' TestWithQuery returns its reply as a String through the same one-slot layout, and no
        ''' query text is kept in these args.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class TestCOMCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result on this class behaves like every String Result above: the check, then index 0,
        ''' then a VB String conversion.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetBoxCodeIMOWithCommentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The rethrow does not clear the recorded exception, so Error still holds it after
                ' a read of Result has thrown.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetBoxCodeIMOCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Only the reference is stored. The constructor reads and checks no element, so an
            ' empty or Nothing array is accepted here and fails only when Result is read.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The last args class ends the file with the same single-String layout: one check,
                ' one index, one cast.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace

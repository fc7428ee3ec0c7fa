Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BrateDex
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SerCBMSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class SerCBM
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Sub New()
            ' The base SoapHttpClientProtocol constructor has to run before any property of the
            ' proxy is set, which is why it comes ahead of the Url assignment.
            MyBase.New
            ' The endpoint is read from the application settings each time an instance is built,
            ' so a later settings change reaches only proxies created afterwards. A caller can
            ' still overwrite Url on an instance before its first call.
            Me.Url = Global.eExportForms.My.MySettings.Default.eExportForms_BrateDex_SerCBM
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertTSSUserWithProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertTSSUserWithProduct(ByVal UserEmail As String, ByVal UserPass As String, ByVal DisplayName As String, ByVal ProductName As String) As System.Data.DataSet
            ' Invoke finds this proxy method by the name given, so the string must match the VB
            ' method name exactly. It sends the four values in this array order as the wrapped
            ' SOAP body and blocks the calling thread until a reply or an error arrives. A SOAP
            ' fault comes back as a SoapException and a transport failure as a WebException, both
            ' thrown straight to the caller.
            Dim results() As Object = Me.Invoke("InsertTSSUserWithProduct", New Object() {UserEmail, UserPass, DisplayName, ProductName})
            ' Element 0 of the reply array is the operation's return value. A reply that carries
            ' no DataSet gives Nothing here, so callers must test for Nothing before reading
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UserVerificationWithProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserVerificationWithProduct(ByVal UserEmail As String, ByVal UserPass As String, ByVal ProductName As String) As System.Data.DataSet
            ' This is the same blocking call as InsertTSSUserWithProduct, with three arguments.
            ' Their order here must stay in step with the parameter list, since values are matched
            ' to the SOAP elements by position.
            Dim results() As Object = Me.Invoke("UserVerificationWithProduct", New Object() {UserEmail, UserPass, ProductName})
            ' The outcome of the check comes back only inside the DataSet. Nothing here interprets
            ' it, so callers read the tables themselves.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ForgetPasswordWithProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ForgetPasswordWithProduct(ByVal UserEmail As String, ByVal ProductName As String) As System.Data.DataSet
            ' The two arguments are sent by position. Swapping UserEmail and ProductName in this
            ' array would send each value under the other's element, and no error would be raised.
            Dim results() As Object = Me.Invoke("ForgetPasswordWithProduct", New Object() {UserEmail, ProductName})
            ' This returns whatever DataSet the service sent, or Nothing when the reply holds
            ' none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveAndValidateProcessor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveAndValidateProcessor(ByVal UserID As Decimal, ByVal VolSerial As String, ByVal MacID As String, ByVal ProcID As String, ByVal SysName As String) As System.Data.DataSet
            ' UserID is a Decimal, so it is written as an XML decimal. The four identifier strings
            ' follow it in the given order.
            Dim results() As Object = Me.Invoke("SaveAndValidateProcessor", New Object() {UserID, VolSerial, MacID, ProcID, SysName})
            ' As in the other calls, the cast throws InvalidCastException only if element 0 is
            ' neither Nothing nor a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SerZENREMEXSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class SerZENREMEX
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Sub New()
            ' The base protocol constructor runs before the endpoint is set, in the same order as
            ' in SerCBM.
            MyBase.New
            ' This proxy uses its own settings entry, separate from SerCBM's, so the two proxies
            ' can point at different endpoints. Each instance fixes its Url at construction.
            Me.Url = Global.eExportForms.My.MySettings.Default.eExportForms_BrateDex_SerZENREMEX
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReadUserTable", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReadUserTable(ByVal UserEmail As String) As System.Data.DataSet
            ' This call takes one argument and waits synchronously, like every call in these
            ' proxies. Calling it on a UI thread freezes that thread for the whole round trip.
            Dim results() As Object = Me.Invoke("ReadUserTable", New Object() {UserEmail})
            ' The DataSet is passed through unchanged, so a caller must handle a Nothing reply as
            ' well as empty tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReSendVerificationEmailProductWise", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReSendVerificationEmailProductWise(ByVal UserEmail As String, ByVal ProductName As String) As System.Data.DataSet
            ' The email and product name are sent in that order. The operation name string must
            ' match this method's name for Invoke to find it.
            Dim results() As Object = Me.Invoke("ReSendVerificationEmailProductWise", New Object() {UserEmail, ProductName})
            ' Element 0 is cast as it is, and nothing in the reply is checked here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VerifyUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerifyUser(ByVal UserEmail As String, ByVal ActivationCode As String) As System.Data.DataSet
            ' ActivationCode goes second, matching the parameter order. The code is sent as given,
            ' with no trimming or case change in this proxy.
            Dim results() As Object = Me.Invoke("VerifyUser", New Object() {UserEmail, ActivationCode})
            ' The verification result is whatever the DataSet holds. No Boolean or status is
            ' derived from it here.
            Return CType(results(0),System.Data.DataSet)
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertTSSUserWithProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw reply values of the call. Only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly. Exception, cancelled and userState go to
        ''' the base class, so Error, Cancelled and UserState report them unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState is the caller's own token, handed back unchanged, so one handler can tell
            ' overlapping requests for the same operation apart.
            MyBase.New(exception, cancelled, userState)
            ' The array reference is kept as passed, not copied, so element 0 is read each time
            ' Result is asked for.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Reading Result after a failed call rethrows the stored Error wrapped in a
                ' TargetInvocationException, and after a cancelled call throws
                ' InvalidOperationException, so a handler must check Error and Cancelled before it
                ' reads Result.
                Me.RaiseExceptionIfNecessary
                ' The DataSet is expected at index 0. A Nothing element gives a Nothing Result,
                ' any other type throws InvalidCastException, and an empty or Nothing array fails
                ' here rather than in the constructor.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field has the same role as the results field of
        ''' InsertTSSUserWithProductCompletedEventArgs: it holds the reply values, of which Result
        ''' reads only index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only this assembly can build it, and it takes the same four arguments as every other
        ''' completion holder in this file.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps exception, cancelled and userState, and exposes them as Error,
            ' Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' Nothing is accepted here without complaint. It only fails later, when Result is
            ' read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' As with the other result holders, this throws when Error is set or Cancelled is
                ' True, so check both first.
                Me.RaiseExceptionIfNecessary
                ' This is a cast, not a conversion, so every read returns the same DataSet object.
                ' Changes one handler makes to it are seen by every later reader of Result.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsDuplicateEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the reply values for the duplicate-email operation, and index 0 is the
        ''' only element Result uses.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The Friend constructor has the same shape as the other completion holders, so a single
        ''' completion path can build any of them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A non-Nothing exception makes Result throw. A True cancelled flag also makes it
            ' throw, even when exception is Nothing.
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as passed, and its length is not checked until Result reads index
            ' 0.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' The duplicate check comes back as a DataSet, not a Boolean. Check Error and
                ' Cancelled first, because a failed call throws here instead of answering.
                Me.RaiseExceptionIfNecessary
                ' Element 0 must be a DataSet or Nothing. Any other type throws
                ' InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReadUserTableCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the DataSet that a ReadUserTable reply returns, the same value the
        ''' synchronous ReadUserTable in SerZENREMEX gives back.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly can create these arguments and
        ''' decide their error and cancel state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The userState token passes through the base class to UserState, so a handler can
            ' match this reply to its request.
            MyBase.New(exception, cancelled, userState)
            ' The reference is stored without a copy, so the holder sees any later change to the
            ' array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' This throws for a failed or cancelled call, so check Error and Cancelled before
                ' reading the table.
                Me.RaiseExceptionIfNecessary
                ' Nothing at index 0 passes through as a Nothing Result rather than an empty
                ' DataSet.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReSendVerificationEmailProductWiseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the reply values of ReSendVerificationEmailProductWise, and Result
        ''' reads only element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' It takes the same arguments in the same order as the other holders: results, exception,
        ''' cancelled, then userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error and Cancelled are fixed here at construction and never change afterwards,
            ' since the base class is given them only once.
            MyBase.New(exception, cancelled, userState)
            ' The results array is stored for later reading, with no validation at construction.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' This throws when Error is set or Cancelled is True, so check both before reading
                ' the reply.
                Me.RaiseExceptionIfNecessary
                ' The reply DataSet is returned as sent, whether or not the resend succeeded on
                ' the service side. Any status must be read from its tables.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReSendVerificationEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the reply values for the resend operation without a product, and index
        ''' 0 is the only element read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Creation is limited to this assembly, as with every completion holder here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passing a non-Nothing exception marks the call as failed for every later read of
            ' Result.
            MyBase.New(exception, cancelled, userState)
            ' This keeps the caller's array, so reading Result twice reads the same element each
            ' time.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' This throws when Error is set or Cancelled is True, so check both before reading
                ' the reply.
                Me.RaiseExceptionIfNecessary
                ' The cast fails with InvalidCastException only for a non-DataSet element. Nothing
                ' passes through.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LogoutCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the reply values of the logout operation, of which only index 0 matters
        ''' to Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend and has the same signature as the other holders in this file.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class receives the cancelled flag, and a True value there blocks Result
            ' even when results is filled.
            MyBase.New(exception, cancelled, userState)
            ' The reply is stored as given, and any empty array surfaces only when Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' A failed or cancelled logout throws here rather than returning Nothing, so check
                ' Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' The logout reply is a DataSet like every other reply here, and no Boolean
                ' success value is derived from it.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserVerificationWithProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the reply values that match the synchronous UserVerificationWithProduct
        ''' in SerCBM, and Result reads only element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only this assembly builds it, and the argument order matches every other completion
        ''' holder.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The userState passed here lets one handler tell overlapping verification requests
            ' apart through UserState.
            MyBase.New(exception, cancelled, userState)
            ' The array is stored by reference and is not checked until Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' This throws when Error is set or Cancelled is True, so check both before reading
                ' the reply.
                Me.RaiseExceptionIfNecessary
                ' This returns the same DataSet object on every read, so a handler that changes it
                ' affects later readers.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserVerificationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the reply values of the verification operation without a product name,
        ''' with index 0 as the return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend and has the same four parameters as the other holders.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error, Cancelled and UserState are fixed here through the base class.
            MyBase.New(exception, cancelled, userState)
            ' The array is kept without copying, and its contents are read only when Result is
            ' asked for.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' This throws when Error is set or Cancelled is True, so check both before reading
                ' the reply.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element gives a Nothing Result, so a handler must check for it before
                ' reading tables.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VerifyUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the reply values matching VerifyUser in SerZENREMEX, and only element 0
        ''' is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only this assembly can create it, and its argument order is the same as the other
        ''' holders.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A non-Nothing exception here makes every later read of Result throw.
            MyBase.New(exception, cancelled, userState)
            ' The array is stored as passed and is not checked until Result reads index 0.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' This throws when Error is set or Cancelled is True, so check both before reading
                ' the reply.
                Me.RaiseExceptionIfNecessary
                ' No verification outcome is derived here, so the handler reads it from the
                ' returned DataSet.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUserPasswordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the reply values of the password update, and Result reads index 0
        ''' alone.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend and has the same signature as every completion holder in this
        ''' file.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The cancelled and exception values given here decide whether Result can be read at
            ' all.
            MyBase.New(exception, cancelled, userState)
            ' The reference is stored unchanged, so the array is not copied or validated here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' A failed or cancelled password update throws here, so check Error and Cancelled
                ' before reading the reply.
                Me.RaiseExceptionIfNecessary
                ' This returns the reply DataSet as sent, or Nothing, and no success flag is
                ' derived here.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ForgetPasswordWithProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the reply values matching ForgetPasswordWithProduct in SerCBM, and only
        ''' index 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only this assembly can build it, with the same parameter order as the other holders.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error, cancel flag and user token, which Result and the
            ' handler read later.
            MyBase.New(exception, cancelled, userState)
            ' The array is stored by reference and is not checked until Result reads index 0.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' This throws when Error is set or Cancelled is True, so check both before reading
                ' the reply.
                Me.RaiseExceptionIfNecessary
                ' An element that is not a DataSet throws InvalidCastException, while Nothing
                ' passes through as a Nothing Result.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ForgetPasswordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the reply values of the password-reminder operation without a product,
        ''' with only element 0 read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, and its four arguments come in the same order as in every
        ''' other holder.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The state passed to the base class here cannot be changed afterwards.
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as passed, and an empty one fails only when Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' This throws when Error is set or Cancelled is True, so check both before reading
                ' the reply.
                Me.RaiseExceptionIfNecessary
                ' Every read returns the same DataSet object, with no copy made.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveAndValidateProcessorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This field holds the reply values matching SaveAndValidateProcessor in SerCBM, and
        ''' Result reads only index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only this assembly creates it, and it has the same signature as the other completion
        ''' holders.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A non-Nothing exception or a True cancelled flag makes Result throw instead of
            ' returning the validation DataSet.
            MyBase.New(exception, cancelled, userState)
            ' The reference is stored without a copy, and it is not checked until Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' A failed or cancelled validation throws here rather than returning an empty
                ' DataSet, so check Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' The validation outcome comes back only inside the DataSet, which is returned as
                ' sent or as Nothing.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub InsertTSSUserWithProductCompletedEventHandler(ByVal sender As Object, ByVal e As InsertTSSUserWithProductCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub InsertUserCompletedEventHandler(ByVal sender As Object, ByVal e As InsertUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub IsDuplicateEmailCompletedEventHandler(ByVal sender As Object, ByVal e As IsDuplicateEmailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ReadUserTableCompletedEventHandler(ByVal sender As Object, ByVal e As ReadUserTableCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ReSendVerificationEmailProductWiseCompletedEventHandler(ByVal sender As Object, ByVal e As ReSendVerificationEmailProductWiseCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ReSendVerificationEmailCompletedEventHandler(ByVal sender As Object, ByVal e As ReSendVerificationEmailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub LogoutCompletedEventHandler(ByVal sender As Object, ByVal e As LogoutCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub UserVerificationWithProductCompletedEventHandler(ByVal sender As Object, ByVal e As UserVerificationWithProductCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub UserVerificationCompletedEventHandler(ByVal sender As Object, ByVal e As UserVerificationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub VerifyUserCompletedEventHandler(ByVal sender As Object, ByVal e As VerifyUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub UpdateUserPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUserPasswordCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ForgetPasswordWithProductCompletedEventHandler(ByVal sender As Object, ByVal e As ForgetPasswordWithProductCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ForgetPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As ForgetPasswordCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SaveAndValidateProcessorCompletedEventHandler(ByVal sender As Object, ByVal e As SaveAndValidateProcessorCompletedEventArgs)
    
End Namespace

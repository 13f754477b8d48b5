Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Proxy for the "Service1Soap" binding in the "chkclkey" XML namespace. The binding name and
''' namespace must match the service description, or requests will not be recognised by the
''' server.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="chkclkey")>  _
Public Class Service1
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' One callback field per operation. Each is filled lazily by its Async sub and reused by
    ''' every later call of that operation.
    ''' </summary>
    Private pwdChkOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the delegate for unRegisterPwdAsync completions. It stays Nothing until the first
    ''' unRegisterPwdAsync call on this instance, and nothing in this class clears it afterwards, so
    ''' each client object creates it at most once.
    ''' </summary>
    Private unRegisterPwdOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Filled by pwdUpdPwdAsync. The delegate it holds points at OnpwdUpdPwdOperationCompleted on
    ''' this same instance, so a completion raises the event of the client object that started the
    ''' call.
    ''' </summary>
    Private pwdUpdPwdOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' getVersion and getVersionSt have separate fields. A getVersion completion therefore can
    ''' never be routed to the getVersionSt event.
    ''' </summary>
    Private getVersionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getExpirationDateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getlnrOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Filled by pwdRegAsync, the only asynchronous entry point here that sends three operation
    ''' values.
    ''' </summary>
    Private pwdRegOperationCompleted As System.Threading.SendOrPostCallback
    
    Private unRegKeyOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' getVerEP has a field in the plain set but no St counterpart in this class.
    ''' </summary>
    Private getVerEPOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The fields for the St operations start here. Each St operation has its own field, so
    ''' starting pwdChkSt neither fills nor reuses the pwdChk field, and the two kinds of completion
    ''' stay routed to different events.
    ''' </summary>
    Private pwdChkStOperationCompleted As System.Threading.SendOrPostCallback
    
    Private unRegisterPwdStOperationCompleted As System.Threading.SendOrPostCallback
    
    Private pwdUpdPwdStOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getExpirationDateStOperationCompleted As System.Threading.SendOrPostCallback
    
    Private pwdRegStOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getlnrStOperationCompleted As System.Threading.SendOrPostCallback
    
    Private unRegKeyStOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getVersionStOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Last of the callback fields. chkExpirySt appears only in the St set, so no plain-set field
    ''' pairs with it.
    ''' </summary>
    Private chkExpiryStOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Records whether UseDefaultCredentials was chosen by a caller or set implicitly by the
    ''' constructor. Only an implicit True may be undone by the Url setter.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' Traces of the branch below: a settings value on localhost port 8080 ends with
    ''' UseDefaultCredentials True and the flag False. A value on another host, or on localhost with
    ''' no port (port 80 for http), leaves UseDefaultCredentials as the base class holds it and sets
    ''' the flag True.
    ''' </summary>
    Public Sub New()
        ' The base constructor must finish before Me.Url is assigned, because the Url setter reads
        ' MyBase.Url and may write MyBase.UseDefaultCredentials.
        MyBase.New
        ' The endpoint comes from the application settings value. Pointing the client at
        ' another server means changing that setting or assigning Url afterwards.
        Me.Url = Global.My.MySettings.Default.bVirtualKeyLib_com_caldebex_www_Service1
        ' The localhost test runs on the value just assigned. That value only becomes
        ' MyBase.Url inside the Url setter, and that setter reads the old MyBase.Url first. So
        ' this check must follow the assignment above.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' Default credentials are turned on here only for a localhost endpoint on port
            ' 1024 or above. This assignment goes through the shadowing property below, which
            ' marks the choice as explicit.
            Me.UseDefaultCredentials = true
            ' This resets the flag that the line above just set, so the credentials count as
            ' implicit. It must come after that line. Otherwise a later move of Url to a
            ' remote host would keep sending default credentials.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For any other starting endpoint the flag is marked explicit. Later Url changes
            ' then never clear UseDefaultCredentials, which keeps whatever the base class
            ' holds.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows, not Overrides: code that holds this object through a SoapHttpClientProtocol
    ''' reference reaches the base Url directly. Such code skips the credential handling in this
    ''' setter.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            ' Reads straight through to the base. The value seen here therefore also reflects
            ' assignments made through a SoapHttpClientProtocol reference that bypassed the setter
            ' below.
            Return MyBase.Url
        End Get
        Set
            ' Default credentials are cleared only in one case: the old endpoint was local,
            ' they were turned on implicitly by the constructor, and the new endpoint is not
            ' local. An explicit choice by the caller, true or false, is never undone. Because
            ' AndAlso short-circuits, the new value is parsed as a Uri only when the first two
            ' conditions hold.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Only the base value is cleared, and useDefaultCredentialsSetExplicitly stays
                ' False. Trace: a client constructed on localhost:8080 starts with True. Assigning
                ' a remote Url turns it False. Assigning localhost:8080 again leaves it False,
                ' since this setter never turns credentials back on.
                MyBase.UseDefaultCredentials = false
            End If
            ' The old MyBase.Url must be read above before this assignment replaces it.
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows, not Overrides: setting the property through a base-class reference does not
    ''' mark the choice as explicit. The Url setter may then still clear it.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            ' Reports the base value. After the Url setter has cleared implicit credentials, this
            ' returns False even though the flag still records the choice as implicit.
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            ' The base is written before the flag is set. Both steps run on every assignment, even
            ' one that repeats the current value.
            MyBase.UseDefaultCredentials = value
            ' Any explicit assignment, including False, pins the value. From then on the Url
            ' setter leaves it alone.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    ''' <summary>
    ''' Each operation has its own Completed event, raised only from that operation's
    ''' On...OperationCompleted sub. The handler check there happens at completion time. A handler
    ''' attached after an Async call starts but before its reply arrives still receives that result.
    ''' </summary>
    Public Event pwdChkCompleted As pwdChkCompletedEventHandler
    
    Public Event unRegisterPwdCompleted As unRegisterPwdCompletedEventHandler
    
    Public Event pwdUpdPwdCompleted As pwdUpdPwdCompletedEventHandler
    
    Public Event getVersionCompleted As getVersionCompletedEventHandler
    
    Public Event getExpirationDateCompleted As getExpirationDateCompletedEventHandler
    
    Public Event getlnrCompleted As getlnrCompletedEventHandler
    
    Public Event pwdRegCompleted As pwdRegCompletedEventHandler
    
    Public Event unRegKeyCompleted As unRegKeyCompletedEventHandler
    
    Public Event getVerEPCompleted As getVerEPCompletedEventHandler
    
    ''' <summary>
    ''' The St events are separate from the plain ones. A handler on pwdChkCompleted never hears
    ''' about pwdChkStAsync calls, and a handler on pwdChkStCompleted never hears about pwdChkAsync
    ''' calls.
    ''' </summary>
    Public Event pwdChkStCompleted As pwdChkStCompletedEventHandler
    
    Public Event unRegisterPwdStCompleted As unRegisterPwdStCompletedEventHandler
    
    Public Event pwdUpdPwdStCompleted As pwdUpdPwdStCompletedEventHandler
    
    Public Event getExpirationDateStCompleted As getExpirationDateStCompletedEventHandler
    
    Public Event pwdRegStCompleted As pwdRegStCompletedEventHandler
    
    Public Event getlnrStCompleted As getlnrStCompletedEventHandler
    
    Public Event unRegKeyStCompleted As unRegKeyStCompletedEventHandler
    
    Public Event getVersionStCompleted As getVersionStCompletedEventHandler
    
    ''' <summary>
    ''' Last event of the class. Like its callback field, it has no plain-set counterpart.
    ''' </summary>
    Public Event chkExpiryStCompleted As chkExpiryStCompletedEventHandler
    
    ''' <summary>
    ''' "chkclkey/pwdChk" is sent as the SOAPAction header. With Wrapped and Literal, each
    ''' parameter travels as a child element named after the parameter. Renaming srt therefore
    ''' changes the request the server receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/pwdChk", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function pwdChk(ByVal srt As String) As String
        ' The string passed to Invoke must be the name of the method that carries the SOAP
        ' attribute. The array must list the arguments in the same order as the signature.
        Dim results() As Object = Me.Invoke("pwdChk", New Object() {srt})
        ' The response holds one return value at index 0, converted to String. The call blocks
        ' the calling thread until the reply arrives or Timeout elapses. A SOAP fault is
        ' raised as SoapException, and a transport failure as WebException.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState. Every call started through this overload therefore carries the
    ''' same userState, so handlers cannot tell concurrent pwdChk calls apart by UserState, and
    ''' CancelAsync has no distinct object to target them by.
    ''' </summary>
    Public Overloads Sub pwdChkAsync(ByVal srt As String)
        Me.pwdChkAsync(srt, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is handed back unchanged in the Completed event. CancelAsync uses it to find
    ''' this call, so concurrent calls that need to be told apart or cancelled should each pass
    ''' a distinct object.
    ''' </summary>
    Public Overloads Sub pwdChkAsync(ByVal srt As String, ByVal userState As Object)
        ' The delegate is created on first use. AddressOf binds it to this instance, and later
        ' calls pass the same delegate object instead of building a new one each time.
        If (Me.pwdChkOperationCompleted Is Nothing) Then
            Me.pwdChkOperationCompleted = AddressOf Me.OnpwdChkOperationCompleted
        End If
        ' The call starts in the background and this sub returns at once. Completion is posted
        ' through the synchronization context captured here. In a Windows Forms caller, the
        ' event therefore arrives on the thread that started the call.
        Me.InvokeAsync("pwdChk", New Object() {srt}, Me.pwdChkOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the completion that InvokeAsync posts. arg is the InvokeCompletedEventArgs the base
    ''' class built, holding the response array, any exception, the cancellation flag and the
    ''' caller's userState.
    ''' </summary>
    Private Sub OnpwdChkOperationCompleted(ByVal arg As Object)
        ' The event is raised only when a handler is attached. With no handler, the result,
        ' any error and the cancellation flag are dropped without notice.
        If (Not (Me.pwdChkCompletedEvent) Is Nothing) Then
            ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs to this callback.
            ' The object is unwrapped only so that its four parts can be copied into the typed
            ' pwdChkCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The error and cancellation state travel inside the event arguments instead of
            ' being thrown. A handler should look at them before reading the result.
            RaiseEvent pwdChkCompleted(Me, New pwdChkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same request shape as pwdChk, with its own SOAPAction value. The single return value comes
    ''' back in results(0) in the same way.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/unRegisterPwd", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function unRegisterPwd(ByVal srt As String) As String
        Dim results() As Object = Me.Invoke("unRegisterPwd", New Object() {srt})
        ' If results(0) is Nothing, CType returns Nothing rather than throwing. Callers of
        ' unRegisterPwd should therefore be ready for a Nothing result as well as a string.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Shorthand for the two-argument form with a Nothing userState.
    ''' </summary>
    Public Overloads Sub unRegisterPwdAsync(ByVal srt As String)
        Me.unRegisterPwdAsync(srt, Nothing)
    End Sub
    
    ''' <summary>
    ''' Several unRegisterPwdAsync calls can be in flight at once. They share the one cached
    ''' callback, and only their userState tells their completions apart.
    ''' </summary>
    Public Overloads Sub unRegisterPwdAsync(ByVal srt As String, ByVal userState As Object)
        If (Me.unRegisterPwdOperationCompleted Is Nothing) Then
            Me.unRegisterPwdOperationCompleted = AddressOf Me.OnunRegisterPwdOperationCompleted
        End If
        ' The array is built at call time and holds the string srt referred to then. Reassigning
        ' the caller's variable after this returns does not change the request.
        Me.InvokeAsync("unRegisterPwd", New Object() {srt}, Me.unRegisterPwdOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' unRegisterPwdCompletedEvent is the hidden backing field that Visual Basic creates for the
    ''' unRegisterPwdCompleted event. Testing it for Nothing is how this sub tells whether any
    ''' handler is attached.
    ''' </summary>
    Private Sub OnunRegisterPwdOperationCompleted(ByVal arg As Object)
        If (Not (Me.unRegisterPwdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed on unchanged. The typed arguments
            ' only add a String Result on top of them.
            RaiseEvent unRegisterPwdCompleted(Me, New unRegisterPwdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' pwdUpdPwd sends two child elements in the request wrapper, srt followed by lnr.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/pwdUpdPwd", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function pwdUpdPwd(ByVal srt As String, ByVal lnr As String) As String
        ' Worked case: pwdUpdPwd(a, b) sends srt=a and lnr=b. An array written as {lnr, srt} would
        ' send srt=b and lnr=a without any error on either side.
        Dim results() As Object = Me.Invoke("pwdUpdPwd", New Object() {srt, lnr})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub pwdUpdPwdAsync(ByVal srt As String, ByVal lnr As String)
        Me.pwdUpdPwdAsync(srt, lnr, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is the third argument, after the two operation values. It stays on the client and
    ''' is not part of the request.
    ''' </summary>
    Public Overloads Sub pwdUpdPwdAsync(ByVal srt As String, ByVal lnr As String, ByVal userState As Object)
        If (Me.pwdUpdPwdOperationCompleted Is Nothing) Then
            Me.pwdUpdPwdOperationCompleted = AddressOf Me.OnpwdUpdPwdOperationCompleted
        End If
        ' Uses the same two-element array shape as the blocking call, so the async and blocking
        ' forms send identical requests.
        Me.InvokeAsync("pwdUpdPwd", New Object() {srt, lnr}, Me.pwdUpdPwdOperationCompleted, userState)
    End Sub
    
    Private Sub OnpwdUpdPwdOperationCompleted(ByVal arg As Object)
        If (Not (Me.pwdUpdPwdCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The handler receives pwdUpdPwdCompletedEventArgs. Its Result throws instead of
            ' returning when Error is set or Cancelled is true.
            RaiseEvent pwdUpdPwdCompleted(Me, New pwdUpdPwdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' getVersion has no parameters, so its request wrapper carries no child elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/getVersion", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getVersion() As String
        ' An empty array, because the operation takes no parameters. The response still
        ' carries the version string at index 0.
        Dim results() As Object = Me.Invoke("getVersion", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub getVersionAsync()
        Me.getVersionAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is the only argument here. Passing Nothing is the same as calling
    ''' getVersionAsync().
    ''' </summary>
    Public Overloads Sub getVersionAsync(ByVal userState As Object)
        If (Me.getVersionOperationCompleted Is Nothing) Then
            Me.getVersionOperationCompleted = AddressOf Me.OngetVersionOperationCompleted
        End If
        ' New Object(-1) {} is a zero-length array, matching the blocking call, so both forms send
        ' the same empty request.
        Me.InvokeAsync("getVersion", New Object(-1) {}, Me.getVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OngetVersionOperationCompleted(ByVal arg As Object)
        If (Not (Me.getVersionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A getVersion completion reaches only getVersionCompleted handlers. getVersionSt
            ' completions go to getVersionStCompleted.
            RaiseEvent getVersionCompleted(Me, New getVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The request element is named clActivationCode, the one parameter of this operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/getExpirationDate", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getExpirationDate(ByVal clActivationCode As String) As String
        Dim results() As Object = Me.Invoke("getExpirationDate", New Object() {clActivationCode})
        ' The reply is returned as a String, not as a DateTime. Any date parsing, and its handling
        ' of formats or a Nothing reply, is left to the caller.
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub getExpirationDateAsync(ByVal clActivationCode As String)
        Me.getExpirationDateAsync(clActivationCode, Nothing)
    End Sub
    
    Public Overloads Sub getExpirationDateAsync(ByVal clActivationCode As String, ByVal userState As Object)
        If (Me.getExpirationDateOperationCompleted Is Nothing) Then
            Me.getExpirationDateOperationCompleted = AddressOf Me.OngetExpirationDateOperationCompleted
        End If
        ' Sends the same single-element array as getExpirationDate. The String result arrives
        ' later through getExpirationDateCompletedEventArgs.Result.
        Me.InvokeAsync("getExpirationDate", New Object() {clActivationCode}, Me.getExpirationDateOperationCompleted, userState)
    End Sub
    
    Private Sub OngetExpirationDateOperationCompleted(ByVal arg As Object)
        If (Not (Me.getExpirationDateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getExpirationDateCompleted(Me, New getExpirationDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' getlnr sends srt and returns one String.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/getlnr", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getlnr(ByVal srt As String) As String
        Dim results() As Object = Me.Invoke("getlnr", New Object() {srt})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub getlnrAsync(ByVal srt As String)
        Me.getlnrAsync(srt, Nothing)
    End Sub
    
    Public Overloads Sub getlnrAsync(ByVal srt As String, ByVal userState As Object)
        If (Me.getlnrOperationCompleted Is Nothing) Then
            Me.getlnrOperationCompleted = AddressOf Me.OngetlnrOperationCompleted
        End If
        ' Sends the same request as the blocking getlnr. Only the way the result comes back
        ' differs.
        Me.InvokeAsync("getlnr", New Object() {srt}, Me.getlnrOperationCompleted, userState)
    End Sub
    
    Private Sub OngetlnrOperationCompleted(ByVal arg As Object)
        If (Not (Me.getlnrCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getlnrCompleted(Me, New getlnrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' pwdReg is the only operation here with three parameters, sent as keyCode, psw and lnr in
    ''' that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/pwdReg", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function pwdReg(ByVal keyCode As String, ByVal psw As String, ByVal lnr As String) As String
        Dim results() As Object = Me.Invoke("pwdReg", New Object() {keyCode, psw, lnr})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub pwdRegAsync(ByVal keyCode As String, ByVal psw As String, ByVal lnr As String)
        Me.pwdRegAsync(keyCode, psw, lnr, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is the fourth argument, after the three operation values. It is not sent to the
    ''' server.
    ''' </summary>
    Public Overloads Sub pwdRegAsync(ByVal keyCode As String, ByVal psw As String, ByVal lnr As String, ByVal userState As Object)
        If (Me.pwdRegOperationCompleted Is Nothing) Then
            Me.pwdRegOperationCompleted = AddressOf Me.OnpwdRegOperationCompleted
        End If
        ' The array order keyCode, psw, lnr matches the blocking call, so both forms send the
        ' elements in the same order.
        Me.InvokeAsync("pwdReg", New Object() {keyCode, psw, lnr}, Me.pwdRegOperationCompleted, userState)
    End Sub
    
    Private Sub OnpwdRegOperationCompleted(ByVal arg As Object)
        If (Not (Me.pwdRegCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent pwdRegCompleted(Me, New pwdRegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' unRegKey sends two elements, srt then psw.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/unRegKey", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function unRegKey(ByVal srt As String, ByVal psw As String) As String
        Dim results() As Object = Me.Invoke("unRegKey", New Object() {srt, psw})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub unRegKeyAsync(ByVal srt As String, ByVal psw As String)
        Me.unRegKeyAsync(srt, psw, Nothing)
    End Sub
    
    Public Overloads Sub unRegKeyAsync(ByVal srt As String, ByVal psw As String, ByVal userState As Object)
        If (Me.unRegKeyOperationCompleted Is Nothing) Then
            Me.unRegKeyOperationCompleted = AddressOf Me.OnunRegKeyOperationCompleted
        End If
        ' Same two-element array as unRegKey. A cancelled or failed call still reaches
        ' OnunRegKeyOperationCompleted, carrying those states in its arguments.
        Me.InvokeAsync("unRegKey", New Object() {srt, psw}, Me.unRegKeyOperationCompleted, userState)
    End Sub
    
    Private Sub OnunRegKeyOperationCompleted(ByVal arg As Object)
        If (Not (Me.unRegKeyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent unRegKeyCompleted(Me, New unRegKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' getVerEP takes no parameters and has no St counterpart in this class.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/getVerEP", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getVerEP() As String
        Dim results() As Object = Me.Invoke("getVerEP", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub getVerEPAsync()
        Me.getVerEPAsync(Nothing)
    End Sub
    
    Public Overloads Sub getVerEPAsync(ByVal userState As Object)
        If (Me.getVerEPOperationCompleted Is Nothing) Then
            Me.getVerEPOperationCompleted = AddressOf Me.OngetVerEPOperationCompleted
        End If
        ' Zero-length argument array, as in getVerEP. Only the SOAPAction and the completion event
        ' set it apart from getVersionAsync.
        Me.InvokeAsync("getVerEP", New Object(-1) {}, Me.getVerEPOperationCompleted, userState)
    End Sub
    
    Private Sub OngetVerEPOperationCompleted(ByVal arg As Object)
        If (Not (Me.getVerEPCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getVerEPCompleted(Me, New getVerEPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The "St" operations are separate server actions with their own SOAPAction. They are not
    ''' an alternate encoding of the operations above. Each has its own callback field and
    ''' event.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/pwdChkSt", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function pwdChkSt(ByVal srt As String) As String
        ' Same argument shape as pwdChk, but the server receives the pwdChkSt action and element
        ' names under that operation.
        Dim results() As Object = Me.Invoke("pwdChkSt", New Object() {srt})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub pwdChkStAsync(ByVal srt As String)
        Me.pwdChkStAsync(srt, Nothing)
    End Sub
    
    Public Overloads Sub pwdChkStAsync(ByVal srt As String, ByVal userState As Object)
        If (Me.pwdChkStOperationCompleted Is Nothing) Then
            Me.pwdChkStOperationCompleted = AddressOf Me.OnpwdChkStOperationCompleted
        End If
        ' Completions of this call go to OnpwdChkStOperationCompleted, never to the pwdChk path,
        ' even when both are in flight on one client.
        Me.InvokeAsync("pwdChkSt", New Object() {srt}, Me.pwdChkStOperationCompleted, userState)
    End Sub
    
    Private Sub OnpwdChkStOperationCompleted(ByVal arg As Object)
        If (Not (Me.pwdChkStCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent pwdChkStCompleted(Me, New pwdChkStCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' unRegisterPwdSt mirrors unRegisterPwd in its one srt parameter but sends its own SOAPAction.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/unRegisterPwdSt", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function unRegisterPwdSt(ByVal srt As String) As String
        Dim results() As Object = Me.Invoke("unRegisterPwdSt", New Object() {srt})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub unRegisterPwdStAsync(ByVal srt As String)
        Me.unRegisterPwdStAsync(srt, Nothing)
    End Sub
    
    Public Overloads Sub unRegisterPwdStAsync(ByVal srt As String, ByVal userState As Object)
        If (Me.unRegisterPwdStOperationCompleted Is Nothing) Then
            Me.unRegisterPwdStOperationCompleted = AddressOf Me.OnunRegisterPwdStOperationCompleted
        End If
        Me.InvokeAsync("unRegisterPwdSt", New Object() {srt}, Me.unRegisterPwdStOperationCompleted, userState)
    End Sub
    
    Private Sub OnunRegisterPwdStOperationCompleted(ByVal arg As Object)
        If (Not (Me.unRegisterPwdStCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent unRegisterPwdStCompleted(Me, New unRegisterPwdStCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' pwdUpdPwdSt sends srt then lnr, in the same order as pwdUpdPwd.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/pwdUpdPwdSt", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function pwdUpdPwdSt(ByVal srt As String, ByVal lnr As String) As String
        Dim results() As Object = Me.Invoke("pwdUpdPwdSt", New Object() {srt, lnr})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub pwdUpdPwdStAsync(ByVal srt As String, ByVal lnr As String)
        Me.pwdUpdPwdStAsync(srt, lnr, Nothing)
    End Sub
    
    Public Overloads Sub pwdUpdPwdStAsync(ByVal srt As String, ByVal lnr As String, ByVal userState As Object)
        If (Me.pwdUpdPwdStOperationCompleted Is Nothing) Then
            Me.pwdUpdPwdStOperationCompleted = AddressOf Me.OnpwdUpdPwdStOperationCompleted
        End If
        Me.InvokeAsync("pwdUpdPwdSt", New Object() {srt, lnr}, Me.pwdUpdPwdStOperationCompleted, userState)
    End Sub
    
    Private Sub OnpwdUpdPwdStOperationCompleted(ByVal arg As Object)
        If (Not (Me.pwdUpdPwdStCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent pwdUpdPwdStCompleted(Me, New pwdUpdPwdStCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' getExpirationDateSt takes clActivationCode, like getExpirationDate, and also returns a
    ''' String rather than a date.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/getExpirationDateSt", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getExpirationDateSt(ByVal clActivationCode As String) As String
        Dim results() As Object = Me.Invoke("getExpirationDateSt", New Object() {clActivationCode})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub getExpirationDateStAsync(ByVal clActivationCode As String)
        Me.getExpirationDateStAsync(clActivationCode, Nothing)
    End Sub
    
    Public Overloads Sub getExpirationDateStAsync(ByVal clActivationCode As String, ByVal userState As Object)
        If (Me.getExpirationDateStOperationCompleted Is Nothing) Then
            Me.getExpirationDateStOperationCompleted = AddressOf Me.OngetExpirationDateStOperationCompleted
        End If
        Me.InvokeAsync("getExpirationDateSt", New Object() {clActivationCode}, Me.getExpirationDateStOperationCompleted, userState)
    End Sub
    
    Private Sub OngetExpirationDateStOperationCompleted(ByVal arg As Object)
        If (Not (Me.getExpirationDateStCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getExpirationDateStCompleted(Me, New getExpirationDateStCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' pwdRegSt takes two values, keyCode and lnr, where pwdReg takes three. No psw element is
    ''' sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/pwdRegSt", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function pwdRegSt(ByVal keyCode As String, ByVal lnr As String) As String
        Dim results() As Object = Me.Invoke("pwdRegSt", New Object() {keyCode, lnr})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub pwdRegStAsync(ByVal keyCode As String, ByVal lnr As String)
        Me.pwdRegStAsync(keyCode, lnr, Nothing)
    End Sub
    
    Public Overloads Sub pwdRegStAsync(ByVal keyCode As String, ByVal lnr As String, ByVal userState As Object)
        If (Me.pwdRegStOperationCompleted Is Nothing) Then
            Me.pwdRegStOperationCompleted = AddressOf Me.OnpwdRegStOperationCompleted
        End If
        ' The array has two entries, keyCode and lnr, matching the blocking pwdRegSt call rather
        ' than pwdRegAsync.
        Me.InvokeAsync("pwdRegSt", New Object() {keyCode, lnr}, Me.pwdRegStOperationCompleted, userState)
    End Sub
    
    Private Sub OnpwdRegStOperationCompleted(ByVal arg As Object)
        If (Not (Me.pwdRegStCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent pwdRegStCompleted(Me, New pwdRegStCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' getlnrSt sends srt and returns one String, like getlnr.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/getlnrSt", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getlnrSt(ByVal srt As String) As String
        Dim results() As Object = Me.Invoke("getlnrSt", New Object() {srt})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub getlnrStAsync(ByVal srt As String)
        Me.getlnrStAsync(srt, Nothing)
    End Sub
    
    Public Overloads Sub getlnrStAsync(ByVal srt As String, ByVal userState As Object)
        If (Me.getlnrStOperationCompleted Is Nothing) Then
            Me.getlnrStOperationCompleted = AddressOf Me.OngetlnrStOperationCompleted
        End If
        Me.InvokeAsync("getlnrSt", New Object() {srt}, Me.getlnrStOperationCompleted, userState)
    End Sub
    
    Private Sub OngetlnrStOperationCompleted(ByVal arg As Object)
        If (Not (Me.getlnrStCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getlnrStCompleted(Me, New getlnrStCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' unRegKeySt sends srt then psw, like unRegKey.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/unRegKeySt", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function unRegKeySt(ByVal srt As String, ByVal psw As String) As String
        Dim results() As Object = Me.Invoke("unRegKeySt", New Object() {srt, psw})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub unRegKeyStAsync(ByVal srt As String, ByVal psw As String)
        Me.unRegKeyStAsync(srt, psw, Nothing)
    End Sub
    
    Public Overloads Sub unRegKeyStAsync(ByVal srt As String, ByVal psw As String, ByVal userState As Object)
        If (Me.unRegKeyStOperationCompleted Is Nothing) Then
            Me.unRegKeyStOperationCompleted = AddressOf Me.OnunRegKeyStOperationCompleted
        End If
        Me.InvokeAsync("unRegKeySt", New Object() {srt, psw}, Me.unRegKeyStOperationCompleted, userState)
    End Sub
    
    Private Sub OnunRegKeyStOperationCompleted(ByVal arg As Object)
        If (Not (Me.unRegKeyStCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent unRegKeyStCompleted(Me, New unRegKeyStCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' getVersionSt takes no parameters and sends an empty request wrapper under its own action.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/getVersionSt", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getVersionSt() As String
        Dim results() As Object = Me.Invoke("getVersionSt", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub getVersionStAsync()
        Me.getVersionStAsync(Nothing)
    End Sub
    
    Public Overloads Sub getVersionStAsync(ByVal userState As Object)
        If (Me.getVersionStOperationCompleted Is Nothing) Then
            Me.getVersionStOperationCompleted = AddressOf Me.OngetVersionStOperationCompleted
        End If
        Me.InvokeAsync("getVersionSt", New Object(-1) {}, Me.getVersionStOperationCompleted, userState)
    End Sub
    
    Private Sub OngetVersionStOperationCompleted(ByVal arg As Object)
        If (Not (Me.getVersionStCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getVersionStCompleted(Me, New getVersionStCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' chkExpirySt sends a single element named psd. No other operation in this class uses that
    ''' parameter name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("chkclkey/chkExpirySt", RequestNamespace:="chkclkey", ResponseNamespace:="chkclkey", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function chkExpirySt(ByVal psd As String) As String
        Dim results() As Object = Me.Invoke("chkExpirySt", New Object() {psd})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub chkExpiryStAsync(ByVal psd As String)
        Me.chkExpiryStAsync(psd, Nothing)
    End Sub
    
    Public Overloads Sub chkExpiryStAsync(ByVal psd As String, ByVal userState As Object)
        If (Me.chkExpiryStOperationCompleted Is Nothing) Then
            Me.chkExpiryStOperationCompleted = AddressOf Me.OnchkExpiryStOperationCompleted
        End If
        ' Like the other Async subs, this returns before the server replies. The String result is
        ' read later from chkExpiryStCompletedEventArgs.Result.
        Me.InvokeAsync("chkExpirySt", New Object() {psd}, Me.chkExpiryStOperationCompleted, userState)
    End Sub
    
    Private Sub OnchkExpiryStOperationCompleted(ByVal arg As Object)
        If (Not (Me.chkExpiryStCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent chkExpiryStCompleted(Me, New chkExpiryStCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Cancels the pending background call that was started with this same userState. A
    ''' cancelled call still raises its Completed event, with Cancelled set. Because this method
    ''' shadows the base method, a base-class reference reaches the base method directly.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Only a call started through an overload that took a userState can be singled out here.
        ' The shorter overloads start their calls with Nothing.
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Worked cases: a localhost URL on port 8080 gives True. Localhost with no port, which Uri
    ''' reports as 80 for http, gives False. A remote host on any port gives False.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Nothing returns False without parsing.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' System.Uri throws UriFormatException for a relative or malformed string. That
        ' exception then escapes from the constructor or from the Url setter.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        ' Reached for every parsed URL that is not on localhost or uses a port below 1024.
        Return false
    End Function
End Class

''' <summary>
''' Signature that handlers of pwdChkCompleted must have. sender is the Service1 instance that
''' raised the event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub pwdChkCompletedEventHandler(ByVal sender As Object, ByVal e As pwdChkCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class pwdChkCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The whole response array from the base class. Only index 0 is ever read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend: code outside this assembly receives these objects in handlers but cannot create
    ''' them. exception, cancelled and userState go to AsyncCompletedEventArgs, which exposes them
    ''' as Error, Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Reading Result first calls RaiseExceptionIfNecessary. If Error is set, it throws a
    ''' TargetInvocationException wrapping that error. If Cancelled is true, it throws
    ''' InvalidOperationException. Only when neither applies is results(0) read, so handlers should
    ''' check Error and Cancelled before touching Result.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for unRegisterPwdCompleted, with the typed arguments below as e.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub unRegisterPwdCompletedEventHandler(ByVal sender As Object, ByVal e As unRegisterPwdCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class unRegisterPwdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Kept as given. The array is stored by reference, not copied.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Same order as every Result here: the error or cancellation check runs before the array is
    ''' indexed. A cancelled call therefore throws rather than reading an empty or Nothing array.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for pwdUpdPwdCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub pwdUpdPwdCompletedEventHandler(ByVal sender As Object, ByVal e As pwdUpdPwdCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class pwdUpdPwdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Stores the response array after handing the status parts to the base constructor. The order
    ''' of these two steps does not affect the outcome.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the single String that pwdUpdPwd produced, or throws when the call failed or was
    ''' cancelled.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for getVersionCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub getVersionCompletedEventHandler(ByVal sender As Object, ByVal e As getVersionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The version string sits at index 0, even though the request carried no arguments.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for getExpirationDateCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub getExpirationDateCompletedEventHandler(ByVal sender As Object, ByVal e As getExpirationDateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getExpirationDateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the reply as a String without parsing it. A failed call throws here instead.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for getlnrCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub getlnrCompletedEventHandler(ByVal sender As Object, ByVal e As getlnrCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getlnrCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Reading Result inside a handler for a failed getlnr call throws. Reading Error first avoids
    ''' an exception escaping the handler.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for pwdRegCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub pwdRegCompletedEventHandler(ByVal sender As Object, ByVal e As pwdRegCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class pwdRegCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Built only by OnpwdRegOperationCompleted in this class, with the values copied from
    ''' InvokeCompletedEventArgs.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the single String reply to pwdReg. The three values sent are not available here; the
    ''' caller should keep them, or pass them in userState, if the handler needs them.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for unRegKeyCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub unRegKeyCompletedEventHandler(ByVal sender As Object, ByVal e As unRegKeyCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class unRegKeyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Index 0 holds the unRegKey reply. The error and cancellation check comes first.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for getVerEPCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub getVerEPCompletedEventHandler(ByVal sender As Object, ByVal e As getVerEPCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getVerEPCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the String reply to getVerEP. It is a separate result from getVersion even though
    ''' both requests are empty.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for pwdChkStCompleted, distinct from the pwdChk handler type, so one method
''' cannot be attached to both events.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub pwdChkStCompletedEventHandler(ByVal sender As Object, ByVal e As pwdChkStCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class pwdChkStCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the pwdChkSt reply, or throws when the call failed or was cancelled.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for unRegisterPwdStCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub unRegisterPwdStCompletedEventHandler(ByVal sender As Object, ByVal e As unRegisterPwdStCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class unRegisterPwdStCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Same check-then-read order as the other Result properties, applied to the unRegisterPwdSt
    ''' reply.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for pwdUpdPwdStCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub pwdUpdPwdStCompletedEventHandler(ByVal sender As Object, ByVal e As pwdUpdPwdStCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class pwdUpdPwdStCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the String reply to pwdUpdPwdSt.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for getExpirationDateStCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub getExpirationDateStCompletedEventHandler(ByVal sender As Object, ByVal e As getExpirationDateStCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getExpirationDateStCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Like the plain getExpirationDate result, this is a String that the caller must interpret.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for pwdRegStCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub pwdRegStCompletedEventHandler(ByVal sender As Object, ByVal e As pwdRegStCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class pwdRegStCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the reply to the two-value pwdRegSt call, not to pwdReg.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for getlnrStCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub getlnrStCompletedEventHandler(ByVal sender As Object, ByVal e As getlnrStCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getlnrStCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the getlnrSt reply after the error and cancellation check.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for unRegKeyStCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub unRegKeyStCompletedEventHandler(ByVal sender As Object, ByVal e As unRegKeyStCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class unRegKeyStCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the String reply to unRegKeySt.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for getVersionStCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub getVersionStCompletedEventHandler(ByVal sender As Object, ByVal e As getVersionStCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getVersionStCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the getVersionSt string at index 0, after the same check as the other Result
    ''' properties.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for chkExpiryStCompleted, the last operation event type of the file.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366")>  _
Public Delegate Sub chkExpiryStCompletedEventHandler(ByVal sender As Object, ByVal e As chkExpiryStCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.36366"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class chkExpiryStCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the response array for one chkExpirySt call. Each completion gets a new instance, so
    ''' results from concurrent calls are not mixed.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns the String reply to chkExpirySt. It throws when Error is set or Cancelled is true,
    ''' so a handler should check both first.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

' Forwards calls to the operations of one remote SOAP service over HTTP: messages, users, devices,
' friends, files and a version query. Each operation can be called three ways: a blocking call
' through Invoke, a Begin/End pair over BeginInvoke and EndInvoke, or an event-based ...Async call
' whose outcome arrives through the matching ...Completed event. Every call packs its arguments
' into an Object array in declared order and reads the reply from a results array, where index 0
' is the return value and index 1 is any ByRef value. The Url and UseDefaultCredentials properties
' share one flag, set by the constructor, that decides whether credentials switched on for a local
' endpoint are switched off when the endpoint moves elsewhere.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace GLServer
    
    ''' <summary>
    ''' The binding name and namespace here, together with each method's SOAP action and request and
    ''' response namespaces, must match what the service publishes, or the server cannot route the
    ''' request. DebuggerStepThrough makes the debugger step over these members, so breakpoints have
    ''' to be set inside a method to stop here. DesignerCategory code keeps the designer from
    ''' opening the class as a component surface. The base class supplies Invoke, BeginInvoke,
    ''' EndInvoke, InvokeAsync, CancelAsync and the Url and credential handling, plus timeout and
    ''' proxy settings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MessagesSoap", [Namespace]:="http://tempuri.org/Rec/Messages")>  _
    Public Class Messages
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate for DeleteMessageAsync, created on first use and then reused. Each
        ''' OperationCompleted field down to DownLoadFileOperationCompleted plays the same role for
        ''' its own operation. InvokeAsync calls the delegate once the reply or error is in, and the
        ''' delegate turns the framework's InvokeCompletedEventArgs into that operation's own event.
        ''' A field that is still Nothing only means its Async method has not yet been called on
        ''' this instance.
        ''' </summary>
        Private DeleteMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private hasMessagesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SecuredHandshakeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private HeaderReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MessagesReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFullMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AttachFilesToMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMessageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMessageToDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterNewUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AuthenticateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UserExistOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllDevicesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFriendsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddFriendOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveFriendOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FindPersonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLatestVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDevicePriorityOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the completion delegate for UploadFileAsync, whose request can be large because
        ''' the whole buffer travels in one message. The delegate is cached here on the first
        ''' UploadFileAsync call.
        ''' </summary>
        Private UploadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveSavedFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownLoadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically because the endpoint
        ''' looked local at construction. Any assignment through the UseDefaultCredentials property
        ''' sets it True, and so does a non-local endpoint at construction. The Url setter reads it
        ''' to decide whether moving to a remote endpoint should switch the automatic credentials
        ''' back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The endpoint comes from the application settings value Velriren_GLServer_Messages, so
        ''' every call goes wherever that setting points. A malformed value makes this constructor
        ''' throw, because IsLocalFileSystemWebService parses it as a Uri.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigns through the shadowed Url setter, so the starting endpoint is stored by the
            ' same path that later reassignments use.
            Me.Url = My.MySettings.Default.Velriren_GLServer_Messages
            ' A host of localhost with a port of 1024 or above counts as local. For example, host
            ' localhost on port 8080 takes this branch and turns default credentials on. The same
            ' host on port 80 does not, so credentials stay at the base default.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the assignment above, because the shadowed UseDefaultCredentials
                ' setter marks the flag True. Resetting it to False records that the credentials
                ' were switched on automatically rather than by the caller.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote or low-port endpoint the flag is marked explicit. A later Url
                ' change then never turns default credentials off by itself.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides, so the credential check runs only when the client is used
        ''' through a Messages reference. Code that holds the same object as SoapHttpClientProtocol
        ''' or WebClientProtocol reaches the base property directly and skips the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the current endpoint is local, credentials were
                ' enabled automatically, and the new endpoint is not local. For example, a client
                ' built with host localhost on port 8080 and then given a remote host switches
                ' default credentials back off. A move from one local port to another leaves them
                ' on, and so does any move after the caller has set UseDefaultCredentials. Because
                ' AndAlso short-circuits, the new value is parsed as a Uri only when the first two
                ' tests pass, and a malformed value then throws before anything is stored.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays False, since
                    ' going through Me.UseDefaultCredentials would mark it explicit. Only the
                    ' constructor ever turns credentials on automatically, so a later move back to
                    ' a local endpoint does not re-enable them.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored after the check because the check needs the previous endpoint, which is
                ' still in MyBase.Url at this point.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed so that any caller assignment, True or False, counts as explicit. Once set this
        ''' way, the Url setter never undoes it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each ...Completed event fires once per matching ...Async call. Error is set if the call
        ''' failed and Cancelled is set if CancelAsync stopped it, so handlers should check both
        ''' before trusting the results. VB backs each event with a hidden field named after it plus
        ''' Event, and the On...OperationCompleted methods test that field.
        ''' </summary>
        Public Event DeleteMessageCompleted As DeleteMessageCompletedEventHandler
        
        Public Event hasMessagesCompleted As hasMessagesCompletedEventHandler
        
        Public Event SecuredHandshakeCompleted As SecuredHandshakeCompletedEventHandler
        
        Public Event HeaderReportCompleted As HeaderReportCompletedEventHandler
        
        Public Event MessagesReportCompleted As MessagesReportCompletedEventHandler
        
        Public Event GetFullMessageCompleted As GetFullMessageCompletedEventHandler
        
        Public Event UpdateCodeCompleted As UpdateCodeCompletedEventHandler
        
        Public Event AttachFilesToMessageCompleted As AttachFilesToMessageCompletedEventHandler
        
        Public Event SendMessageCompleted As SendMessageCompletedEventHandler
        
        Public Event SendMessageToDeviceCompleted As SendMessageToDeviceCompletedEventHandler
        
        Public Event GetAllUsersCompleted As GetAllUsersCompletedEventHandler
        
        Public Event RegisterNewUserCompleted As RegisterNewUserCompletedEventHandler
        
        Public Event RegisterDeviceCompleted As RegisterDeviceCompletedEventHandler
        
        Public Event AuthenticateUserCompleted As AuthenticateUserCompletedEventHandler
        
        Public Event UserExistCompleted As UserExistCompletedEventHandler
        
        Public Event GetAllDevicesCompleted As GetAllDevicesCompletedEventHandler
        
        Public Event GetFriendsCompleted As GetFriendsCompletedEventHandler
        
        Public Event AddFriendCompleted As AddFriendCompletedEventHandler
        
        Public Event RemoveFriendCompleted As RemoveFriendCompletedEventHandler
        
        Public Event FindPersonCompleted As FindPersonCompletedEventHandler
        
        Public Event GetLatestVersionCompleted As GetLatestVersionCompletedEventHandler
        
        Public Event SetDevicePriorityCompleted As SetDevicePriorityCompletedEventHandler
        
        Public Event UploadFileCompleted As UploadFileCompletedEventHandler
        
        Public Event RemoveSavedFileCompleted As RemoveSavedFileCompletedEventHandler
        
        Public Event DownLoadFileCompleted As DownLoadFileCompletedEventHandler
        
        ''' <summary>
        ''' Blocking call. Invoke finds this method's SOAP attributes by the name passed, writes the
        ''' array as child elements of a wrapper element, posts the request and waits for the reply.
        ''' With Literal use and Wrapped style, element names come from the parameter names, so
        ''' renaming msgID changes the request the server receives. A SOAP fault from the server
        ''' surfaces as a SoapException thrown by Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/DeleteMessage", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteMessage(ByVal msgID As Long) As Boolean
            Dim results() As Object = Me.Invoke("DeleteMessage", New Object() {msgID})
            ' results(0) holds the deserialized Boolean. If it were Nothing, CType would yield
            ' False rather than throw, so False alone does not prove the server answered False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same DeleteMessage request without blocking. The callback runs when the
        ''' request completes, and asyncState comes back in IAsyncResult.AsyncState.
        ''' </summary>
        Public Function BeginDeleteMessage(ByVal msgID As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteMessage", New Object() {msgID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Needs the IAsyncResult returned by BeginDeleteMessage on this same client. EndInvoke
        ''' waits for the reply if it has not yet arrived and rethrows any error the call hit, so it
        ''' needs the same exception handling as the blocking call.
        ''' </summary>
        Public Function EndDeleteMessage(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. The handler then receives Nothing as UserState and cannot
        ''' tell concurrent DeleteMessage calls apart.
        ''' </summary>
        Public Overloads Sub DeleteMessageAsync(ByVal msgID As Long)
            Me.DeleteMessageAsync(msgID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is built once, cached in DeleteMessageOperationCompleted and handed to
        ''' InvokeAsync. InvokeAsync captures the caller's synchronization context and later calls
        ''' the delegate there, so a call started on a UI thread raises DeleteMessageCompleted on
        ''' that thread. userState identifies this call to the handler and to CancelAsync.
        ''' </summary>
        Public Overloads Sub DeleteMessageAsync(ByVal msgID As Long, ByVal userState As Object)
            If (Me.DeleteMessageOperationCompleted Is Nothing) Then
                Me.DeleteMessageOperationCompleted = AddressOf Me.OnDeleteMessageOperationCompleted
            End If
            Me.InvokeAsync("DeleteMessage", New Object() {msgID}, Me.DeleteMessageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes. Testing the hidden event field skips building event args
        ''' when nobody has subscribed. Results, Error, Cancelled and UserState are copied across
        ''' unchanged, and when Error is set, Results may not hold a usable value.
        ''' </summary>
        Private Sub OnDeleteMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteMessageCompleted(Me, New DeleteMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Invoke maps array entries to the method's parameters by position. The array must
        ''' therefore list userName and then DeviceDescription, in the same order as the signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/hasMessages", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function hasMessages(ByVal userName As String, ByVal DeviceDescription As String) As Boolean
            Dim results() As Object = Me.Invoke("hasMessages", New Object() {userName, DeviceDescription})
            ' The Boolean reply sits at index 0, the only entry for an operation with no ByRef
            ' parameters.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginhasMessages(ByVal userName As String, ByVal DeviceDescription As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("hasMessages", New Object() {userName, DeviceDescription}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be paired with BeginhasMessages; handing it the IAsyncResult of a different
        ''' operation's Begin call makes EndInvoke fail rather than return this operation's value.
        ''' </summary>
        Public Function EndhasMessages(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub hasMessagesAsync(ByVal userName As String, ByVal DeviceDescription As String)
            Me.hasMessagesAsync(userName, DeviceDescription, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares its pattern with DeleteMessageAsync; only the operation name, the argument array
        ''' and the cached field differ, and these three must name the same operation.
        ''' </summary>
        Public Overloads Sub hasMessagesAsync(ByVal userName As String, ByVal DeviceDescription As String, ByVal userState As Object)
            If (Me.hasMessagesOperationCompleted Is Nothing) Then
                Me.hasMessagesOperationCompleted = AddressOf Me.OnhasMessagesOperationCompleted
            End If
            Me.InvokeAsync("hasMessages", New Object() {userName, DeviceDescription}, Me.hasMessagesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises hasMessagesCompleted only when a handler is attached, wrapping the framework's
        ''' results in hasMessagesCompletedEventArgs.
        ''' </summary>
        Private Sub OnhasMessagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.hasMessagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent hasMessagesCompleted(Me, New hasMessagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends UserID, Password and DeviceDescription, in that order, as elements of the SOAP
        ''' body. The reply is a DataSet whose schema and rows both come from the response, so its
        ''' table and column names are whatever the server sends.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/SecuredHandshake", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SecuredHandshake(ByVal UserID As String, ByVal Password As String, ByVal DeviceDescription As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("SecuredHandshake", New Object() {UserID, Password, DeviceDescription})
            ' If results(0) is Nothing, the cast yields Nothing, so callers must test the DataSet
            ' before reading its tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Begin and End keep the blocking method's argument order; EndSecuredHandshake applies the
        ''' same DataSet cast to the finished call.
        ''' </summary>
        Public Function BeginSecuredHandshake(ByVal UserID As String, ByVal Password As String, ByVal DeviceDescription As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SecuredHandshake", New Object() {UserID, Password, DeviceDescription}, callback, asyncState)
        End Function
        
        Public Function EndSecuredHandshake(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub SecuredHandshakeAsync(ByVal UserID As String, ByVal Password As String, ByVal DeviceDescription As String)
            Me.SecuredHandshakeAsync(UserID, Password, DeviceDescription, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each pending call started here should carry its own userState object, so handlers and
        ''' CancelAsync can tell overlapping handshakes apart.
        ''' </summary>
        Public Overloads Sub SecuredHandshakeAsync(ByVal UserID As String, ByVal Password As String, ByVal DeviceDescription As String, ByVal userState As Object)
            If (Me.SecuredHandshakeOperationCompleted Is Nothing) Then
                Me.SecuredHandshakeOperationCompleted = AddressOf Me.OnSecuredHandshakeOperationCompleted
            End If
            Me.InvokeAsync("SecuredHandshake", New Object() {UserID, Password, DeviceDescription}, Me.SecuredHandshakeOperationCompleted, userState)
        End Sub
        
        Private Sub OnSecuredHandshakeOperationCompleted(ByVal arg As Object)
            If (Not (Me.SecuredHandshakeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SecuredHandshakeCompleted(Me, New SecuredHandshakeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MSGUID is an array here, unlike MessagesReport, so it is written as one MSGUID element
        ''' containing a sequence of long items. The Boolean reply comes back at index 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/HeaderReport", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HeaderReport(ByVal MSGUID() As Long, ByVal DeviceDescription As String) As Boolean
            Dim results() As Object = Me.Invoke("HeaderReport", New Object() {MSGUID, DeviceDescription})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The array reference is placed in the argument array as is, so changing the array's
        ''' contents before the request is written may change what gets sent.
        ''' </summary>
        Public Function BeginHeaderReport(ByVal MSGUID() As Long, ByVal DeviceDescription As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("HeaderReport", New Object() {MSGUID, DeviceDescription}, callback, asyncState)
        End Function
        
        Public Function EndHeaderReport(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub HeaderReportAsync(ByVal MSGUID() As Long, ByVal DeviceDescription As String)
            Me.HeaderReportAsync(MSGUID, DeviceDescription, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same asynchronous pattern; the array goes to InvokeAsync together with DeviceDescription
        ''' in declared order.
        ''' </summary>
        Public Overloads Sub HeaderReportAsync(ByVal MSGUID() As Long, ByVal DeviceDescription As String, ByVal userState As Object)
            If (Me.HeaderReportOperationCompleted Is Nothing) Then
                Me.HeaderReportOperationCompleted = AddressOf Me.OnHeaderReportOperationCompleted
            End If
            Me.InvokeAsync("HeaderReport", New Object() {MSGUID, DeviceDescription}, Me.HeaderReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnHeaderReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.HeaderReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HeaderReportCompleted(Me, New HeaderReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single Long MSGUID where HeaderReport takes an array, and otherwise follows the
        ''' same pattern.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/MessagesReport", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MessagesReport(ByVal MSGUID As Long, ByVal DeviceDescription As String) As Boolean
            Dim results() As Object = Me.Invoke("MessagesReport", New Object() {MSGUID, DeviceDescription})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts MessagesReport without blocking; EndMessagesReport returns its Boolean.
        ''' </summary>
        Public Function BeginMessagesReport(ByVal MSGUID As Long, ByVal DeviceDescription As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("MessagesReport", New Object() {MSGUID, DeviceDescription}, callback, asyncState)
        End Function
        
        Public Function EndMessagesReport(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub MessagesReportAsync(ByVal MSGUID As Long, ByVal DeviceDescription As String)
            Me.MessagesReportAsync(MSGUID, DeviceDescription, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate for MessagesReport on first use, then starts the call.
        ''' </summary>
        Public Overloads Sub MessagesReportAsync(ByVal MSGUID As Long, ByVal DeviceDescription As String, ByVal userState As Object)
            If (Me.MessagesReportOperationCompleted Is Nothing) Then
                Me.MessagesReportOperationCompleted = AddressOf Me.OnMessagesReportOperationCompleted
            End If
            Me.InvokeAsync("MessagesReport", New Object() {MSGUID, DeviceDescription}, Me.MessagesReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnMessagesReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.MessagesReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MessagesReportCompleted(Me, New MessagesReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument order here is DeviceDescription, then MSGUID, the reverse of MessagesReport.
        ''' Under Option Strict Off a call with the two swapped still compiles and converts at run
        ''' time: a non-numeric device text then throws InvalidCastException, while a numeric one
        ''' silently becomes the message number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/GetFullMessage", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFullMessage(ByVal DeviceDescription As String, ByVal MSGUID As Long) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetFullMessage", New Object() {DeviceDescription, MSGUID})
            ' The full message comes back as a DataSet defined by the response; Nothing at index 0
            ' becomes a Nothing DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetFullMessage(ByVal DeviceDescription As String, ByVal MSGUID As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetFullMessage", New Object() {DeviceDescription, MSGUID}, callback, asyncState)
        End Function
        
        Public Function EndGetFullMessage(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFullMessageAsync(ByVal DeviceDescription As String, ByVal MSGUID As Long)
            Me.GetFullMessageAsync(DeviceDescription, MSGUID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetFullMessage asynchronously; GetFullMessageCompletedEventArgs receives the
        ''' results array holding the DataSet at index 0.
        ''' </summary>
        Public Overloads Sub GetFullMessageAsync(ByVal DeviceDescription As String, ByVal MSGUID As Long, ByVal userState As Object)
            If (Me.GetFullMessageOperationCompleted Is Nothing) Then
                Me.GetFullMessageOperationCompleted = AddressOf Me.OnGetFullMessageOperationCompleted
            End If
            Me.InvokeAsync("GetFullMessage", New Object() {DeviceDescription, MSGUID}, Me.GetFullMessageOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFullMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFullMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFullMessageCompleted(Me, New GetFullMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MSG is both sent and returned. Its current value goes out as the fourth element, and the
        ''' server's value in results(1) overwrites the caller's variable before the Boolean in
        ''' results(0) is returned. The overwrite happens whatever the Boolean is, so after a False
        ''' result MSG holds the server's text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/UpdateCode", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCode(ByVal userName As String, ByVal oldCode As String, ByVal newCode As String, ByRef MSG As String) As Boolean
            Dim results() As Object = Me.Invoke("UpdateCode", New Object() {userName, oldCode, newCode, MSG})
            MSG = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' MSG is ByVal here, so the value the server returns can only be recovered through
        ''' EndUpdateCode's ByRef argument.
        ''' </summary>
        Public Function BeginUpdateCode(ByVal userName As String, ByVal oldCode As String, ByVal newCode As String, ByVal MSG As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateCode", New Object() {userName, oldCode, newCode, MSG}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Copies results(1) into MSG before returning results(0), matching the blocking call's
        ''' order.
        ''' </summary>
        Public Function EndUpdateCode(ByVal asyncResult As System.IAsyncResult, ByRef MSG As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            MSG = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateCodeAsync(ByVal userName As String, ByVal oldCode As String, ByVal newCode As String, ByVal MSG As String)
            Me.UpdateCodeAsync(userName, oldCode, newCode, MSG, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Async form has no ByRef slot, so the returned MSG reaches the handler only inside
        ''' the results array given to UpdateCodeCompletedEventArgs, at index 1.
        ''' </summary>
        Public Overloads Sub UpdateCodeAsync(ByVal userName As String, ByVal oldCode As String, ByVal newCode As String, ByVal MSG As String, ByVal userState As Object)
            If (Me.UpdateCodeOperationCompleted Is Nothing) Then
                Me.UpdateCodeOperationCompleted = AddressOf Me.OnUpdateCodeOperationCompleted
            End If
            Me.InvokeAsync("UpdateCode", New Object() {userName, oldCode, newCode, MSG}, Me.UpdateCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCodeCompleted(Me, New UpdateCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FilesID is sent as a sequence of string items, and ErrMessage works like UpdateCode's
        ''' MSG. It is sent out with the request, then replaced by results(1) from the reply before
        ''' the Boolean is returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/AttachFilesToMessage", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AttachFilesToMessage(ByVal FilesID() As String, ByVal MessageID As Long, ByRef ErrMessage As String) As Boolean
            Dim results() As Object = Me.Invoke("AttachFilesToMessage", New Object() {FilesID, MessageID, ErrMessage})
            ErrMessage = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' ErrMessage is ByVal here, so the server's text is read back through
        ''' EndAttachFilesToMessage's ByRef parameter.
        ''' </summary>
        Public Function BeginAttachFilesToMessage(ByVal FilesID() As String, ByVal MessageID As Long, ByVal ErrMessage As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AttachFilesToMessage", New Object() {FilesID, MessageID, ErrMessage}, callback, asyncState)
        End Function
        
        Public Function EndAttachFilesToMessage(ByVal asyncResult As System.IAsyncResult, ByRef ErrMessage As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ErrMessage = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AttachFilesToMessageAsync(ByVal FilesID() As String, ByVal MessageID As Long, ByVal ErrMessage As String)
            Me.AttachFilesToMessageAsync(FilesID, MessageID, ErrMessage, Nothing)
        End Sub
        
        ''' <summary>
        ''' As with UpdateCodeAsync, the returned ErrMessage reaches the handler only through the
        ''' results array, at index 1.
        ''' </summary>
        Public Overloads Sub AttachFilesToMessageAsync(ByVal FilesID() As String, ByVal MessageID As Long, ByVal ErrMessage As String, ByVal userState As Object)
            If (Me.AttachFilesToMessageOperationCompleted Is Nothing) Then
                Me.AttachFilesToMessageOperationCompleted = AddressOf Me.OnAttachFilesToMessageOperationCompleted
            End If
            Me.InvokeAsync("AttachFilesToMessage", New Object() {FilesID, MessageID, ErrMessage}, Me.AttachFilesToMessageOperationCompleted, userState)
        End Sub
        
        Private Sub OnAttachFilesToMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.AttachFilesToMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AttachFilesToMessageCompleted(Me, New AttachFilesToMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The eight arguments are sent in exactly this order. MessageType is written as the enum
        ''' member's XML name. ExpirationTime goes out as an XML dateTime whose offset depends on
        ''' the Date's Kind: a Local value carries the local offset, a Utc value is marked UTC, and
        ''' an Unspecified one carries no offset. The Long reply is read from results(0), and
        ''' Nothing there would become 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/SendMessage", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMessage(ByVal MessageType As MessageTypeEnum, ByVal Recipient As String, ByVal Subject As String, ByVal SenderName As String, ByVal Body() As String, ByVal AdditionalData() As String, ByVal ExpirationTime As Date, ByVal Importance As Short) As Long
            Dim results() As Object = Me.Invoke("SendMessage", New Object() {MessageType, Recipient, Subject, SenderName, Body, AdditionalData, ExpirationTime, Importance})
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Starts SendMessage without blocking. Body and AdditionalData are arrays passed by
        ''' reference into the argument array, so they should not be changed until the call
        ''' completes.
        ''' </summary>
        Public Function BeginSendMessage(ByVal MessageType As MessageTypeEnum, ByVal Recipient As String, ByVal Subject As String, ByVal SenderName As String, ByVal Body() As String, ByVal AdditionalData() As String, ByVal ExpirationTime As Date, ByVal Importance As Short, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendMessage", New Object() {MessageType, Recipient, Subject, SenderName, Body, AdditionalData, ExpirationTime, Importance}, callback, asyncState)
        End Function
        
        Public Function EndSendMessage(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub SendMessageAsync(ByVal MessageType As MessageTypeEnum, ByVal Recipient As String, ByVal Subject As String, ByVal SenderName As String, ByVal Body() As String, ByVal AdditionalData() As String, ByVal ExpirationTime As Date, ByVal Importance As Short)
            Me.SendMessageAsync(MessageType, Recipient, Subject, SenderName, Body, AdditionalData, ExpirationTime, Importance, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts SendMessage asynchronously; the Long reply sits at index 0 of the results passed
        ''' to SendMessageCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub SendMessageAsync(ByVal MessageType As MessageTypeEnum, ByVal Recipient As String, ByVal Subject As String, ByVal SenderName As String, ByVal Body() As String, ByVal AdditionalData() As String, ByVal ExpirationTime As Date, ByVal Importance As Short, ByVal userState As Object)
            If (Me.SendMessageOperationCompleted Is Nothing) Then
                Me.SendMessageOperationCompleted = AddressOf Me.OnSendMessageOperationCompleted
            End If
            Me.InvokeAsync("SendMessage", New Object() {MessageType, Recipient, Subject, SenderName, Body, AdditionalData, ExpirationTime, Importance}, Me.SendMessageOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMessageOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendMessageCompleted(Me, New SendMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as SendMessage with DeviceName inserted third. Because Invoke maps by position,
        ''' DeviceName must stay between Recipient and Subject in every argument array of this
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/SendMessageToDevice", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMessageToDevice(ByVal MessageType As MessageTypeEnum, ByVal Recipient As String, ByVal DeviceName As String, ByVal Subject As String, ByVal SenderName As String, ByVal Body() As String, ByVal AdditionalData() As String, ByVal ExpirationTime As Date, ByVal Importance As Short) As Long
            Dim results() As Object = Me.Invoke("SendMessageToDevice", New Object() {MessageType, Recipient, DeviceName, Subject, SenderName, Body, AdditionalData, ExpirationTime, Importance})
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' The Begin form keeps the nine-argument order of the blocking call, followed by callback
        ''' and asyncState.
        ''' </summary>
        Public Function BeginSendMessageToDevice(ByVal MessageType As MessageTypeEnum, ByVal Recipient As String, ByVal DeviceName As String, ByVal Subject As String, ByVal SenderName As String, ByVal Body() As String, ByVal AdditionalData() As String, ByVal ExpirationTime As Date, ByVal Importance As Short, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendMessageToDevice", New Object() {MessageType, Recipient, DeviceName, Subject, SenderName, Body, AdditionalData, ExpirationTime, Importance}, callback, asyncState)
        End Function
        
        Public Function EndSendMessageToDevice(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub SendMessageToDeviceAsync(ByVal MessageType As MessageTypeEnum, ByVal Recipient As String, ByVal DeviceName As String, ByVal Subject As String, ByVal SenderName As String, ByVal Body() As String, ByVal AdditionalData() As String, ByVal ExpirationTime As Date, ByVal Importance As Short)
            Me.SendMessageToDeviceAsync(MessageType, Recipient, DeviceName, Subject, SenderName, Body, AdditionalData, ExpirationTime, Importance, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate cached in SendMessageToDeviceOperationCompleted serves every
        ''' SendMessageToDeviceAsync call on this instance.
        ''' </summary>
        Public Overloads Sub SendMessageToDeviceAsync(ByVal MessageType As MessageTypeEnum, ByVal Recipient As String, ByVal DeviceName As String, ByVal Subject As String, ByVal SenderName As String, ByVal Body() As String, ByVal AdditionalData() As String, ByVal ExpirationTime As Date, ByVal Importance As Short, ByVal userState As Object)
            If (Me.SendMessageToDeviceOperationCompleted Is Nothing) Then
                Me.SendMessageToDeviceOperationCompleted = AddressOf Me.OnSendMessageToDeviceOperationCompleted
            End If
            Me.InvokeAsync("SendMessageToDevice", New Object() {MessageType, Recipient, DeviceName, Subject, SenderName, Body, AdditionalData, ExpirationTime, Importance}, Me.SendMessageToDeviceOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMessageToDeviceOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendMessageToDeviceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendMessageToDeviceCompleted(Me, New SendMessageToDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments; New Object(-1) {} is a zero-length array, so only the empty wrapper
        ''' element is sent. The users come back as a DataSet at index 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/GetAllUsers", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllUsers() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetAllUsers", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetAllUsers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAllUsers", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetAllUsers(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAllUsersAsync()
            Me.GetAllUsersAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Parameterless apart from userState; the same zero-length array form is used for the
        ''' asynchronous request.
        ''' </summary>
        Public Overloads Sub GetAllUsersAsync(ByVal userState As Object)
            If (Me.GetAllUsersOperationCompleted Is Nothing) Then
                Me.GetAllUsersOperationCompleted = AddressOf Me.OnGetAllUsersOperationCompleted
            End If
            Me.InvokeAsync("GetAllUsers", New Object(-1) {}, Me.GetAllUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllUsersCompleted(Me, New GetAllUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven values travel in this order, with MSG last as an in/out value whose returned text
        ''' arrives in results(1). DeviceType is a Short and is written as an XML short.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/RegisterNewUser", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterNewUser(ByVal userName As String, ByVal PW As String, ByVal DeviceDescription As String, ByVal DeviceType As Short, ByVal FirstName As String, ByVal LastName As String, ByRef MSG As String) As Boolean
            Dim results() As Object = Me.Invoke("RegisterNewUser", New Object() {userName, PW, DeviceDescription, DeviceType, FirstName, LastName, MSG})
            MSG = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' MSG is passed ByVal to BeginRegisterNewUser; EndRegisterNewUser hands back the server's
        ''' version through its ByRef argument.
        ''' </summary>
        Public Function BeginRegisterNewUser(ByVal userName As String, ByVal PW As String, ByVal DeviceDescription As String, ByVal DeviceType As Short, ByVal FirstName As String, ByVal LastName As String, ByVal MSG As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegisterNewUser", New Object() {userName, PW, DeviceDescription, DeviceType, FirstName, LastName, MSG}, callback, asyncState)
        End Function
        
        Public Function EndRegisterNewUser(ByVal asyncResult As System.IAsyncResult, ByRef MSG As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            MSG = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RegisterNewUserAsync(ByVal userName As String, ByVal PW As String, ByVal DeviceDescription As String, ByVal DeviceType As Short, ByVal FirstName As String, ByVal LastName As String, ByVal MSG As String)
            Me.RegisterNewUserAsync(userName, PW, DeviceDescription, DeviceType, FirstName, LastName, MSG, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends all seven values asynchronously; the returned MSG is available to the handler only
        ''' at index 1 of the results array.
        ''' </summary>
        Public Overloads Sub RegisterNewUserAsync(ByVal userName As String, ByVal PW As String, ByVal DeviceDescription As String, ByVal DeviceType As Short, ByVal FirstName As String, ByVal LastName As String, ByVal MSG As String, ByVal userState As Object)
            If (Me.RegisterNewUserOperationCompleted Is Nothing) Then
                Me.RegisterNewUserOperationCompleted = AddressOf Me.OnRegisterNewUserOperationCompleted
            End If
            Me.InvokeAsync("RegisterNewUser", New Object() {userName, PW, DeviceDescription, DeviceType, FirstName, LastName, MSG}, Me.RegisterNewUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterNewUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegisterNewUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterNewUserCompleted(Me, New RegisterNewUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameters deviceType and msg are lower-case. Literal Wrapped serialization uses
        ''' parameter names as element names, so the letter case of these names is part of the
        ''' request format. The returned msg comes from results(1).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/RegisterDevice", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterDevice(ByVal userName As String, ByVal DeviceName As String, ByVal deviceType As Short, ByVal Priority As Integer, ByRef msg As String) As Boolean
            Dim results() As Object = Me.Invoke("RegisterDevice", New Object() {userName, DeviceName, deviceType, Priority, msg})
            msg = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginRegisterDevice(ByVal userName As String, ByVal DeviceName As String, ByVal deviceType As Short, ByVal Priority As Integer, ByVal msg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegisterDevice", New Object() {userName, DeviceName, deviceType, Priority, msg}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads msg from results(1) before returning the Boolean from results(0).
        ''' </summary>
        Public Function EndRegisterDevice(ByVal asyncResult As System.IAsyncResult, ByRef msg As String) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            msg = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RegisterDeviceAsync(ByVal userName As String, ByVal DeviceName As String, ByVal deviceType As Short, ByVal Priority As Integer, ByVal msg As String)
            Me.RegisterDeviceAsync(userName, DeviceName, deviceType, Priority, msg, Nothing)
        End Sub
        
        Public Overloads Sub RegisterDeviceAsync(ByVal userName As String, ByVal DeviceName As String, ByVal deviceType As Short, ByVal Priority As Integer, ByVal msg As String, ByVal userState As Object)
            If (Me.RegisterDeviceOperationCompleted Is Nothing) Then
                Me.RegisterDeviceOperationCompleted = AddressOf Me.OnRegisterDeviceOperationCompleted
            End If
            Me.InvokeAsync("RegisterDevice", New Object() {userName, DeviceName, deviceType, Priority, msg}, Me.RegisterDeviceOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterDeviceOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegisterDeviceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterDeviceCompleted(Me, New RegisterDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends userName and PW in that order and returns the Long at index 0, which becomes 0 if
        ''' the reply holds Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/AuthenticateUser", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AuthenticateUser(ByVal userName As String, ByVal PW As String) As Long
            Dim results() As Object = Me.Invoke("AuthenticateUser", New Object() {userName, PW})
            Return CType(results(0),Long)
        End Function
        
        Public Function BeginAuthenticateUser(ByVal userName As String, ByVal PW As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AuthenticateUser", New Object() {userName, PW}, callback, asyncState)
        End Function
        
        Public Function EndAuthenticateUser(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub AuthenticateUserAsync(ByVal userName As String, ByVal PW As String)
            Me.AuthenticateUserAsync(userName, PW, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts AuthenticateUser asynchronously; the Long reply sits at index 0 of the results
        ''' given to the event args.
        ''' </summary>
        Public Overloads Sub AuthenticateUserAsync(ByVal userName As String, ByVal PW As String, ByVal userState As Object)
            If (Me.AuthenticateUserOperationCompleted Is Nothing) Then
                Me.AuthenticateUserOperationCompleted = AddressOf Me.OnAuthenticateUserOperationCompleted
            End If
            Me.InvokeAsync("AuthenticateUser", New Object() {userName, PW}, Me.AuthenticateUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnAuthenticateUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.AuthenticateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AuthenticateUserCompleted(Me, New AuthenticateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one string and returns the Boolean at index 0, or False if that entry is Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/UserExist", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserExist(ByVal userName As String) As Boolean
            Dim results() As Object = Me.Invoke("UserExist", New Object() {userName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUserExist(ByVal userName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UserExist", New Object() {userName}, callback, asyncState)
        End Function
        
        Public Function EndUserExist(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UserExistAsync(ByVal userName As String)
            Me.UserExistAsync(userName, Nothing)
        End Sub
        
        Public Overloads Sub UserExistAsync(ByVal userName As String, ByVal userState As Object)
            If (Me.UserExistOperationCompleted Is Nothing) Then
                Me.UserExistOperationCompleted = AddressOf Me.OnUserExistOperationCompleted
            End If
            Me.InvokeAsync("UserExist", New Object() {userName}, Me.UserExistOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserExistOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserExistCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UserExistCompleted(Me, New UserExistCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the DataSet built from the response for the given userName; the cast yields
        ''' Nothing when results(0) is Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/GetAllDevices", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllDevices(ByVal userName As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetAllDevices", New Object() {userName})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetAllDevices(ByVal userName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAllDevices", New Object() {userName}, callback, asyncState)
        End Function
        
        Public Function EndGetAllDevices(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAllDevicesAsync(ByVal userName As String)
            Me.GetAllDevicesAsync(userName, Nothing)
        End Sub
        
        Public Overloads Sub GetAllDevicesAsync(ByVal userName As String, ByVal userState As Object)
            If (Me.GetAllDevicesOperationCompleted Is Nothing) Then
                Me.GetAllDevicesOperationCompleted = AddressOf Me.OnGetAllDevicesOperationCompleted
            End If
            Me.InvokeAsync("GetAllDevices", New Object() {userName}, Me.GetAllDevicesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllDevicesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllDevicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllDevicesCompleted(Me, New GetAllDevicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-string request as GetAllDevices, for the GetFriends operation; the reply
        ''' DataSet is defined by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/GetFriends", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFriends(ByVal userName As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetFriends", New Object() {userName})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetFriends(ByVal userName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetFriends", New Object() {userName}, callback, asyncState)
        End Function
        
        Public Function EndGetFriends(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFriendsAsync(ByVal userName As String)
            Me.GetFriendsAsync(userName, Nothing)
        End Sub
        
        Public Overloads Sub GetFriendsAsync(ByVal userName As String, ByVal userState As Object)
            If (Me.GetFriendsOperationCompleted Is Nothing) Then
                Me.GetFriendsOperationCompleted = AddressOf Me.OnGetFriendsOperationCompleted
            End If
            Me.InvokeAsync("GetFriends", New Object() {userName}, Me.GetFriendsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFriendsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFriendsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFriendsCompleted(Me, New GetFriendsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UID and FID are Integers here, while FindPerson takes UID as a String and
        ''' SetDevicePriority takes it as a Long. Under Option Strict Off, callers passing a Long
        ''' into this Integer parameter compile but throw OverflowException at run time when the
        ''' value exceeds the Integer range.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/AddFriend", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddFriend(ByVal UID As Integer, ByVal FID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("AddFriend", New Object() {UID, FID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginAddFriend(ByVal UID As Integer, ByVal FID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddFriend", New Object() {UID, FID}, callback, asyncState)
        End Function
        
        Public Function EndAddFriend(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub AddFriendAsync(ByVal UID As Integer, ByVal FID As Integer)
            Me.AddFriendAsync(UID, FID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts AddFriend asynchronously with UID and FID in declared order; the reply DataSet
        ''' arrives at index 0.
        ''' </summary>
        Public Overloads Sub AddFriendAsync(ByVal UID As Integer, ByVal FID As Integer, ByVal userState As Object)
            If (Me.AddFriendOperationCompleted Is Nothing) Then
                Me.AddFriendOperationCompleted = AddressOf Me.OnAddFriendOperationCompleted
            End If
            Me.InvokeAsync("AddFriend", New Object() {UID, FID}, Me.AddFriendOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddFriendOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddFriendCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddFriendCompleted(Me, New AddFriendCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Sub, so the results array from Invoke is discarded. The call still waits for the reply
        ''' and still throws on a fault, so a return without an exception means the server answered
        ''' without a fault.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/RemoveFriend", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub RemoveFriend(ByVal UID As Integer, ByVal FriendName As String)
            Me.Invoke("RemoveFriend", New Object() {UID, FriendName})
        End Sub
        
        Public Function BeginRemoveFriend(ByVal UID As Integer, ByVal FriendName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RemoveFriend", New Object() {UID, FriendName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Calls EndInvoke only to wait for completion and surface any error; there is no value to
        ''' return.
        ''' </summary>
        Public Sub EndRemoveFriend(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub RemoveFriendAsync(ByVal UID As Integer, ByVal FriendName As String)
            Me.RemoveFriendAsync(UID, FriendName, Nothing)
        End Sub
        
        Public Overloads Sub RemoveFriendAsync(ByVal UID As Integer, ByVal FriendName As String, ByVal userState As Object)
            If (Me.RemoveFriendOperationCompleted Is Nothing) Then
                Me.RemoveFriendOperationCompleted = AddressOf Me.OnRemoveFriendOperationCompleted
            End If
            Me.InvokeAsync("RemoveFriend", New Object() {UID, FriendName}, Me.RemoveFriendOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoveFriendOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveFriendCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the plain AsyncCompletedEventArgs because there is no return value to
                ' carry, so handlers get only Error, Cancelled and UserState.
                RaiseEvent RemoveFriendCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UID is a String in this operation, sent as a text element, unlike the numeric UID of
        ''' AddFriend and RemoveFriend.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/FindPerson", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindPerson(ByVal UID As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("FindPerson", New Object() {UID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginFindPerson(ByVal UID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FindPerson", New Object() {UID}, callback, asyncState)
        End Function
        
        Public Function EndFindPerson(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub FindPersonAsync(ByVal UID As String)
            Me.FindPersonAsync(UID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts FindPerson asynchronously; the DataSet reply is at index 0 of the results handed
        ''' to FindPersonCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub FindPersonAsync(ByVal UID As String, ByVal userState As Object)
            If (Me.FindPersonOperationCompleted Is Nothing) Then
                Me.FindPersonOperationCompleted = AddressOf Me.OnFindPersonOperationCompleted
            End If
            Me.InvokeAsync("FindPerson", New Object() {UID}, Me.FindPersonOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindPersonOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindPersonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindPersonCompleted(Me, New FindPersonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No arguments. The String reply at index 0 is returned as is, and CType leaves a Nothing
        ''' value as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/GetLatestVersion", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLatestVersion() As String
            Dim results() As Object = Me.Invoke("GetLatestVersion", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetLatestVersion(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLatestVersion", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetLatestVersion(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetLatestVersionAsync()
            Me.GetLatestVersionAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the zero-length argument array again; the version text arrives at index 0 of the
        ''' results.
        ''' </summary>
        Public Overloads Sub GetLatestVersionAsync(ByVal userState As Object)
            If (Me.GetLatestVersionOperationCompleted Is Nothing) Then
                Me.GetLatestVersionOperationCompleted = AddressOf Me.OnGetLatestVersionOperationCompleted
            End If
            Me.InvokeAsync("GetLatestVersion", New Object(-1) {}, Me.GetLatestVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLatestVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLatestVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLatestVersionCompleted(Me, New GetLatestVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UID is a Long here and Device a String, in that order. The reply is a String at index 0,
        ''' not a Boolean like most of the other update operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/SetDevicePriority", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDevicePriority(ByVal UID As Long, ByVal Device As String) As String
            Dim results() As Object = Me.Invoke("SetDevicePriority", New Object() {UID, Device})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginSetDevicePriority(ByVal UID As Long, ByVal Device As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetDevicePriority", New Object() {UID, Device}, callback, asyncState)
        End Function
        
        Public Function EndSetDevicePriority(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SetDevicePriorityAsync(ByVal UID As Long, ByVal Device As String)
            Me.SetDevicePriorityAsync(UID, Device, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts SetDevicePriority asynchronously; the String reply is carried in the results
        ''' array at index 0.
        ''' </summary>
        Public Overloads Sub SetDevicePriorityAsync(ByVal UID As Long, ByVal Device As String, ByVal userState As Object)
            If (Me.SetDevicePriorityOperationCompleted Is Nothing) Then
                Me.SetDevicePriorityOperationCompleted = AddressOf Me.OnSetDevicePriorityOperationCompleted
            End If
            Me.InvokeAsync("SetDevicePriority", New Object() {UID, Device}, Me.SetDevicePriorityOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetDevicePriorityOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDevicePriorityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDevicePriorityCompleted(Me, New SetDevicePriorityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DataType base64Binary makes the serializer write buffer as one base64 text element,
        ''' which grows the payload by about a third: 3,000 bytes become 4,000 characters. The whole
        ''' buffer is held in memory and sent in a single request. The String reply at index 0 is
        ''' returned unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/UploadFile", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFile(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal fileName As String) As String
            Dim results() As Object = Me.Invoke("UploadFile", New Object() {buffer, fileName})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload carries no base64Binary attribute of its own. BeginInvoke looks up
        ''' UploadFile's attributes by the name given, so the encoding still applies.
        ''' </summary>
        Public Function BeginUploadFile(ByVal buffer() As Byte, ByVal fileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadFile", New Object() {buffer, fileName}, callback, asyncState)
        End Function
        
        Public Function EndUploadFile(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UploadFileAsync(ByVal buffer() As Byte, ByVal fileName As String)
            Me.UploadFileAsync(buffer, fileName, Nothing)
        End Sub
        
        ''' <summary>
        ''' The buffer goes into the argument array by reference. Changing its contents before the
        ''' request is written may alter what is uploaded.
        ''' </summary>
        Public Overloads Sub UploadFileAsync(ByVal buffer() As Byte, ByVal fileName As String, ByVal userState As Object)
            If (Me.UploadFileOperationCompleted Is Nothing) Then
                Me.UploadFileOperationCompleted = AddressOf Me.OnUploadFileOperationCompleted
            End If
            Me.InvokeAsync("UploadFile", New Object() {buffer, fileName}, Me.UploadFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadFileCompleted(Me, New UploadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one fileName string and returns the Boolean at index 0, or False if that entry is
        ''' Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/RemoveSavedFile", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveSavedFile(ByVal fileName As String) As Boolean
            Dim results() As Object = Me.Invoke("RemoveSavedFile", New Object() {fileName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginRemoveSavedFile(ByVal fileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RemoveSavedFile", New Object() {fileName}, callback, asyncState)
        End Function
        
        Public Function EndRemoveSavedFile(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RemoveSavedFileAsync(ByVal fileName As String)
            Me.RemoveSavedFileAsync(fileName, Nothing)
        End Sub
        
        Public Overloads Sub RemoveSavedFileAsync(ByVal fileName As String, ByVal userState As Object)
            If (Me.RemoveSavedFileOperationCompleted Is Nothing) Then
                Me.RemoveSavedFileOperationCompleted = AddressOf Me.OnRemoveSavedFileOperationCompleted
            End If
            Me.InvokeAsync("RemoveSavedFile", New Object() {fileName}, Me.RemoveSavedFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoveSavedFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveSavedFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveSavedFileCompleted(Me, New RemoveSavedFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base64Binary attribute on the return value makes the serializer decode the response
        ''' element back into bytes. results(0) then holds a Byte array, or Nothing if no content
        ''' came back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Messages/DownLoadFile", RequestNamespace:="http://tempuri.org/Rec/Messages", ResponseNamespace:="http://tempuri.org/Rec/Messages", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownLoadFile(ByVal fileName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("DownLoadFile", New Object() {fileName})
            Return CType(results(0),Byte())
        End Function
        
        Public Function BeginDownLoadFile(ByVal fileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DownLoadFile", New Object() {fileName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The decoding rules come from DownLoadFile's attributes, found by the operation name, so
        ''' this method only casts results(0) to Byte().
        ''' </summary>
        Public Function EndDownLoadFile(ByVal asyncResult As System.IAsyncResult) As Byte()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub DownLoadFileAsync(ByVal fileName As String)
            Me.DownLoadFileAsync(fileName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts DownLoadFile asynchronously; the decoded bytes reach the handler at index 0 of
        ''' the results array.
        ''' </summary>
        Public Overloads Sub DownLoadFileAsync(ByVal fileName As String, ByVal userState As Object)
            If (Me.DownLoadFileOperationCompleted Is Nothing) Then
                Me.DownLoadFileOperationCompleted = AddressOf Me.OnDownLoadFileOperationCompleted
            End If
            Me.InvokeAsync("DownLoadFile", New Object() {fileName}, Me.DownLoadFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownLoadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownLoadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownLoadFileCompleted(Me, New DownLoadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending ...Async call that was started with this same userState object, and
        ''' the matching Completed event then reports Cancelled. Blocking calls and Begin/End calls
        ''' are not tracked by userState, so this does not reach them.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' A Nothing URL counts as not local and is never parsed.
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw UriFormatException,
            ' which reaches whoever set the Url.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri.Port fills in the scheme's default when no port is written. A localhost URL
            ' without a port therefore gives 80 for http or 443 for https, and both fail the 1024
            ' test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace

' Acts as a SOAP client for a remote games service whose one operation, GetAvailableGames, sends
' an ID and a platform string and gets back a DataSet. A caller can use it synchronously, through
' the Begin/End pair, or through the Async overloads, which route completion through a cached
' callback that raises GetAvailableGamesCompleted with a GetAvailableGamesCompletedEventArgs. The
' constructor takes the endpoint from application settings. The shadowed Url and
' UseDefaultCredentials properties share a flag, so default credentials switched on automatically
' for a localhost endpoint are switched off again when the URL moves elsewhere, unless the caller
' set them on purpose.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace GamesServer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="GamesSoap", [Namespace]:="http://tempuri.org/Rec/Games")>  _
    Public Class Games
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Private GetAvailableGamesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes true once the caller sets UseDefaultCredentials, or when the starting URL is not
        ''' local; the Url setter reads it before clearing credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowing setter rather than writing the base
            ' property directly.
            Me.Url = My.MySettings.Default.Velriren_GamesServer_Games
            ' A localhost endpoint gets default credentials, but they are marked as not chosen by
            ' the caller so that a later move to a remote URL can undo them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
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
                MyBase.UseDefaultCredentials = value
                ' Once the caller picks a value, later Url changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event GetAvailableGamesCompleted As GetAvailableGamesCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Rec/Games/GetAvailableGames", RequestNamespace:="http://tempuri.org/Rec/Games", ResponseNamespace:="http://tempuri.org/Rec/Games", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAvailableGames(ByVal ID As String, ByVal Platform As String) As System.Data.DataSet
            ' Invoke returns the response parts in order, and element 0 holds the DataSet return
            ' value.
            Dim results() As Object = Me.Invoke("GetAvailableGames", New Object() {ID, Platform})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetAvailableGames(ByVal ID As String, ByVal Platform As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAvailableGames", New Object() {ID, Platform}, callback, asyncState)
        End Function
        
        Public Function EndGetAvailableGames(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAvailableGamesAsync(ByVal ID As String, ByVal Platform As String)
            Me.GetAvailableGamesAsync(ID, Platform, Nothing)
        End Sub
        
        Public Overloads Sub GetAvailableGamesAsync(ByVal ID As String, ByVal Platform As String, ByVal userState As Object)
            ' The completion delegate is created once and reused for every later asynchronous
            ' call.
            If (Me.GetAvailableGamesOperationCompleted Is Nothing) Then
                Me.GetAvailableGamesOperationCompleted = AddressOf Me.OnGetAvailableGamesOperationCompleted
            End If
            Me.InvokeAsync("GetAvailableGames", New Object() {ID, Platform}, Me.GetAvailableGamesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAvailableGamesOperationCompleted(ByVal arg As Object)
            ' The result arguments are built only when a handler is attached; otherwise the
            ' completed call's result is dropped.
            If (Not (Me.GetAvailableGamesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAvailableGamesCompleted(Me, New GetAvailableGamesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' userState picks which pending asynchronous call to cancel, matching the value passed to
        ''' GetAvailableGamesAsync.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAvailableGamesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw response array; element 0 is the DataSet.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws if the call failed or was cancelled, so data is returned only for a
                ' successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handlers receive the proxy as sender together with the completion arguments.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GetAvailableGamesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAvailableGamesCompletedEventArgs)
End Namespace

' Client proxy for a SOAP update service with four parameterless operations: NewFileFiles,
' ServerVer, Level and NewInfo. Each can be called synchronously or asynchronously. Synchronous
' calls go through Invoke and cast the first element of the returned array. Asynchronous calls go
' through InvokeAsync with a cached callback that wraps the completion data in a typed event-args
' class and raises the matching Completed event. The constructor takes the endpoint from
' application settings. The shadowed Url and UseDefaultCredentials properties share a flag, so
' default credentials are switched on automatically only for a localhost endpoint on a port of
' 1024 or above, and are dropped when the URL moves elsewhere unless the caller set them.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WsUpdateServer
    
    ''' <summary>
    ''' All network work is done by the SoapHttpClientProtocol base. This class maps each operation
    ''' name to a SOAP action and converts the object arrays it returns into typed results and
    ''' events.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="UploadServerSoap", [Namespace]:="http://updates.example/")>  _
    Public Class UploadServer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks for the four asynchronous operations start as Nothing. Each is
        ''' created on its first async call and reused afterwards.
        ''' </summary>
        Private NewFileFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ServerVerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LevelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NewInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen the credential setting. The Url setter then leaves
        ''' UseDefaultCredentials alone when the endpoint changes.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Assigning Url here goes through the shadowed setter, so the credential rule below is
        ''' applied to the configured endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.婚介管理系统_WsUpdateServer_UploadServer
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment runs the shadowed setter, which marks the choice as explicit.
                ' The next line must come after it to record that the choice was automatic.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving away from a local endpoint can undo credentials that
        ''' were turned on automatically.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so the explicit flag stays false and
                    ' the change is still treated as automatic.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment by a caller, even one that keeps the current value, stops the Url setter
        ''' from changing credentials later.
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
        ''' Each event fires on completion of its Async method, through the SendOrPostCallback
        ''' passed to InvokeAsync, and only when a handler is attached.
        ''' </summary>
        Public Event NewFileFilesCompleted As NewFileFilesCompletedEventHandler
        
        Public Event ServerVerCompleted As ServerVerCompletedEventHandler
        
        Public Event LevelCompleted As LevelCompletedEventHandler
        
        Public Event NewInfoCompleted As NewInfoCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://updates.example/NewFileFiles", RequestNamespace:="http://updates.example/", ResponseNamespace:="http://updates.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NewFileFiles() As String()
            ' Invoke blocks until the response arrives and returns the out values in order. An
            ' empty argument array matches the operation taking no parameters.
            Dim results() As Object = Me.Invoke("NewFileFiles", New Object(-1) {})
            ' Element 0 is the return value. Failures surface as exceptions from Invoke rather
            ' than as a missing result.
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Same as the overload below with no user state. A Nothing state also identifies the call
        ''' for CancelAsync.
        ''' </summary>
        Public Overloads Sub NewFileFilesAsync()
            Me.NewFileFilesAsync(Nothing)
        End Sub
        
        Public Overloads Sub NewFileFilesAsync(ByVal userState As Object)
            ' Creating the delegate once avoids a new allocation on every call. All NewFileFiles
            ' async calls share it.
            If (Me.NewFileFilesOperationCompleted Is Nothing) Then
                Me.NewFileFilesOperationCompleted = AddressOf Me.OnNewFileFilesOperationCompleted
            End If
            Me.InvokeAsync("NewFileFiles", New Object(-1) {}, Me.NewFileFilesOperationCompleted, userState)
        End Sub
        
        Private Sub OnNewFileFilesOperationCompleted(ByVal arg As Object)
            ' NewFileFilesCompletedEvent is the hidden backing field of the event. When no handler
            ' is attached, the results are dropped.
            If (Not (Me.NewFileFilesCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands this callback an InvokeCompletedEventArgs. The cast
                ' only unpacks it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, error, cancellation and user state are copied into the typed args. The
                ' Result property reads the value later.
                RaiseEvent NewFileFilesCompleted(Me, New NewFileFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://updates.example/ServerVer", RequestNamespace:="http://updates.example/", ResponseNamespace:="http://updates.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServerVer() As String
            ' Same pattern as NewFileFiles, except the single return value is a String.
            Dim results() As Object = Me.Invoke("ServerVer", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ServerVerAsync()
            Me.ServerVerAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Calls with the same userState can be told apart in the handler only through e.UserState,
        ''' so callers should pass distinct objects when several calls are in flight.
        ''' </summary>
        Public Overloads Sub ServerVerAsync(ByVal userState As Object)
            If (Me.ServerVerOperationCompleted Is Nothing) Then
                Me.ServerVerOperationCompleted = AddressOf Me.OnServerVerOperationCompleted
            End If
            Me.InvokeAsync("ServerVer", New Object(-1) {}, Me.ServerVerOperationCompleted, userState)
        End Sub
        
        Private Sub OnServerVerOperationCompleted(ByVal arg As Object)
            If (Not (Me.ServerVerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ServerVerCompleted(Me, New ServerVerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://updates.example/Level", RequestNamespace:="http://updates.example/", ResponseNamespace:="http://updates.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Level() As String
            ' Synchronous Level call. It blocks the calling thread for the whole round trip.
            Dim results() As Object = Me.Invoke("Level", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LevelAsync()
            Me.LevelAsync(Nothing)
        End Sub
        
        Public Overloads Sub LevelAsync(ByVal userState As Object)
            If (Me.LevelOperationCompleted Is Nothing) Then
                Me.LevelOperationCompleted = AddressOf Me.OnLevelOperationCompleted
            End If
            Me.InvokeAsync("Level", New Object(-1) {}, Me.LevelOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context captured by InvokeAsync, so handlers of a Windows Forms caller run
        ''' on the thread that started the call.
        ''' </summary>
        Private Sub OnLevelOperationCompleted(ByVal arg As Object)
            If (Not (Me.LevelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LevelCompleted(Me, New LevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://updates.example/NewInfo", RequestNamespace:="http://updates.example/", ResponseNamespace:="http://updates.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NewInfo() As String
            ' Synchronous NewInfo call. The first result element holds the string returned by the
            ' server.
            Dim results() As Object = Me.Invoke("NewInfo", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub NewInfoAsync()
            Me.NewInfoAsync(Nothing)
        End Sub
        
        Public Overloads Sub NewInfoAsync(ByVal userState As Object)
            If (Me.NewInfoOperationCompleted Is Nothing) Then
                Me.NewInfoOperationCompleted = AddressOf Me.OnNewInfoOperationCompleted
            End If
            Me.InvokeAsync("NewInfo", New Object(-1) {}, Me.NewInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnNewInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.NewInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any exception from the call reaches the handler in e.Error instead of being
                ' thrown here.
                RaiseEvent NewInfoCompleted(Me, New NewInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call started with this userState. Its Completed event
        ''' still fires with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether the endpoint counts as a local development service that gets default
        ''' credentials automatically. A Nothing URL counts as not local.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal serviceUrl As String) As Boolean
            If ((serviceUrl Is Nothing)  _
                        OrElse (serviceUrl Is String.Empty)) Then
                Return false
            End If
            ' Relative or malformed text makes the Uri constructor throw, and that exception
            ' reaches the Url setter or the constructor.
            Dim wsUri As System.Uri = New System.Uri(serviceUrl)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Handler signature for NewFileFilesCompleted. The sender is the proxy that made the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub NewFileFilesCompletedEventHandler(ByVal sender As Object, ByVal e As NewFileFilesCompletedEventArgs)
    
    ''' <summary>
    ''' Carries the outcome of one NewFileFiles async call. Reading Result rethrows any failure or
    ''' cancellation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class NewFileFilesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result array from the asynchronous invoke. Only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                ' Throws if the call failed or was cancelled, so handlers should check e.Error and
                ' e.Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ServerVerCompletedEventHandler(ByVal sender As Object, ByVal e As ServerVerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ServerVerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The server's string reply for ServerVer. Reading it is valid only when no error or
        ''' cancellation was reported.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub LevelCompletedEventHandler(ByVal sender As Object, ByVal e As LevelCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LevelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the Level reply after the same error and cancellation check as the other result
        ''' properties.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub NewInfoCompletedEventHandler(ByVal sender As Object, ByVal e As NewInfoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class NewInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the NewInfo reply. The cast from element 0 assumes the server sent a string, and
        ''' a Nothing value passes through unchanged.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace

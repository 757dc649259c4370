' Wraps a remote SMS web service as a SOAP client. Each operation is offered as a blocking call
' and as a pair of event-based asynchronous overloads with a matching Completed event. Blocking
' calls pass the operation name and an ordered argument array to the base Invoke, then cast its
' first result. Asynchronous calls pass the same array to InvokeAsync with a cached callback,
' which turns the framework's completion arguments into the operation's own event arguments. The
' endpoint address is read from application settings at construction. Url and
' UseDefaultCredentials are shadowed and share one flag, so default credentials switched on
' automatically for a local-machine endpoint are dropped when the address moves elsewhere.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com._jalvobex.sms
    
    ''' <summary>
    ''' Client proxy bound to the SmsServiceSoap binding. Transport, serialization and fault
    ''' reporting all come from SoapHttpClientProtocol, so this class only maps method names and
    ''' argument order onto the service contract. DebuggerStepThrough makes the debugger step over
    ''' these members rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SmsServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class SmsService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for asynchronous GetSmsState calls. Like each OperationCompleted
        ''' field below, it stays Nothing until the first asynchronous call of its operation creates
        ''' it, and the same delegate is then reused for every later call of that operation.
        ''' </summary>
        Private GetSmsStateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSmsStateExOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBatchSendIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBlackWordsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendExOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendEx2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendWapPushOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelScheduleSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBalanceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QuerySmsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QuerySmsExOperationCompleted As System.Threading.SendOrPostCallback
        
        Private QuerySmsExCompleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has assigned UseDefaultCredentials through this class, or when the
        ''' constructor found a non-local endpoint. False means that default credentials, if on,
        ''' were switched on automatically for a local-machine endpoint, and the Url setter may
        ''' switch them off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Loads the endpoint from settings and decides whether default credentials are switched on
        ''' automatically.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigns through the shadowing Url property, so its setter logic runs here too; at
            ' this point the credential flag still holds its initial False.
            Me.Url = Global.婚介管理系统.My.MySettings.Default.婚介管理系统_com_jalvobex_sms_SmsService
            ' A local-machine endpoint (host localhost on port 1024 or above) is given the current
            ' security context's default credentials without any setup by the caller.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the assignment above. The shadowed UseDefaultCredentials setter
                ' has just marked the flag True, and resetting it here records that the
                ' credentials were chosen automatically, which lets the Url setter remove them
                ' later.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint, the current credential setting counts as deliberate, so
                ' no later Url change alters it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that a move from a local to a remote endpoint can drop
        ''' automatically enabled credentials. Code holding this object through a
        ''' SoapHttpClientProtocol reference reaches the base property and skips that step.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old address is local, the credentials were
                ' not set by a caller, and the new address is not local. Example: after the
                ' constructor has set up localhost on port 8080, assigning a remote host turns
                ' credentials off, while assigning localhost on port 9000 leaves them on. AndAlso
                ' evaluates left to right, so the new value is parsed only when the first two
                ' conditions hold.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so that the flag stays False; going
                    ' through the shadowed property would mark the choice as explicit. Nothing in
                    ' this class turns the credentials back on if the address later returns to a
                    ' local one.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored last, so the checks above compare against the previous address.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that a caller made a choice; the value itself
        ''' is still kept by the base class.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, True or False, marks the setting as explicit and stops the Url
                ' setter from changing it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once for each asynchronous GetSmsState call that finishes, whether it succeeds,
        ''' fails or is cancelled. Each Completed event below does the same for its own operation,
        ''' and its arguments carry the error, cancellation flag and user state passed on by the
        ''' framework.
        ''' </summary>
        Public Event GetSmsStateCompleted As GetSmsStateCompletedEventHandler
        
        Public Event GetSmsStateExCompleted As GetSmsStateExCompletedEventHandler
        
        Public Event GetBatchSendIDCompleted As GetBatchSendIDCompletedEventHandler
        
        Public Event GetBlackWordsCompleted As GetBlackWordsCompletedEventHandler
        
        Public Event SendCompleted As SendCompletedEventHandler
        
        Public Event SendExCompleted As SendExCompletedEventHandler
        
        Public Event SendEx2Completed As SendEx2CompletedEventHandler
        
        Public Event SendWapPushCompleted As SendWapPushCompletedEventHandler
        
        Public Event CancelScheduleSMSCompleted As CancelScheduleSMSCompletedEventHandler
        
        Public Event GetBalanceCompleted As GetBalanceCompletedEventHandler
        
        Public Event QuerySmsCompleted As QuerySmsCompletedEventHandler
        
        Public Event QuerySmsExCompleted As QuerySmsExCompletedEventHandler
        
        Public Event QuerySmsExCompleteCompleted As QuerySmsExCompleteCompletedEventHandler
        
        Public Event SetPasswordCompleted As SetPasswordCompletedEventHandler
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces in this attribute select the
        ''' remote operation. With literal use and wrapped parameter style, each parameter is
        ''' serialized as a child element named after the VB parameter, so renaming a parameter
        ''' changes the message that is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSmsState", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSmsState(ByVal BatchSendID As String, ByVal BizType As Integer) As String
            ' Invoke locates this method by name, serializes the array in the order of the
            ' declared parameters and blocks until the response arrives. A SOAP fault from the
            ' service surfaces as a SoapException, and a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("GetSmsState", New Object() {BatchSendID, BizType})
            ' Element 0 holds the operation's return value; if that element is Nothing, the
            ' returned string is Nothing too.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState. The longer overload is the one to
        ''' use when the call needs a token for CancelAsync or for matching the Completed event to
        ''' its request.
        ''' </summary>
        Public Overloads Sub GetSmsStateAsync(ByVal BatchSendID As String, ByVal BizType As Integer)
            Me.GetSmsStateAsync(BatchSendID, BizType, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels unchanged into the Completed event's arguments and is the key
        ''' CancelAsync uses to find this call.
        ''' </summary>
        Public Overloads Sub GetSmsStateAsync(ByVal BatchSendID As String, ByVal BizType As Integer, ByVal userState As Object)
            ' Creating the delegate lazily keeps one delegate per operation instead of allocating
            ' a new one on each call.
            If (Me.GetSmsStateOperationCompleted Is Nothing) Then
                Me.GetSmsStateOperationCompleted = AddressOf Me.OnGetSmsStateOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback runs when the response arrives and is
            ' posted to the synchronization context captured at this call, so a call started on a
            ' Windows Forms UI thread has its handlers run on that thread.
            Me.InvokeAsync("GetSmsState", New Object() {BatchSendID, BizType}, Me.GetSmsStateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the framework's completion object and republishes it as the typed
        ''' GetSmsStateCompleted event.
        ''' </summary>
        Private Sub OnGetSmsStateOperationCompleted(ByVal arg As Object)
            ' GetSmsStateCompletedEvent is the hidden delegate field that VB creates for the
            ' event. When no handler is attached, the outcome is dropped, including any error.
            If (Not (Me.GetSmsStateCompletedEvent) Is Nothing) Then
                ' The callback parameter is typed Object, so the completion data must be cast back
                ' before its parts can be read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on as they are; turning
                ' Results into a typed value is left to the event-arguments class.
                RaiseEvent GetSmsStateCompleted(Me, New GetSmsStateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the account credentials rather than a batch identifier, and returns a
        ''' GetSmsStateExResp object instead of a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSmsStateEx", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSmsStateEx(ByVal UserId As String, ByVal Password As String) As GetSmsStateExResp
            Dim results() As Object = Me.Invoke("GetSmsStateEx", New Object() {UserId, Password})
            Return CType(results(0),GetSmsStateExResp)
        End Function
        
        Public Overloads Sub GetSmsStateExAsync(ByVal UserId As String, ByVal Password As String)
            Me.GetSmsStateExAsync(UserId, Password, Nothing)
        End Sub
        
        Public Overloads Sub GetSmsStateExAsync(ByVal UserId As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetSmsStateExOperationCompleted Is Nothing) Then
                Me.GetSmsStateExOperationCompleted = AddressOf Me.OnGetSmsStateExOperationCompleted
            End If
            Me.InvokeAsync("GetSmsStateEx", New Object() {UserId, Password}, Me.GetSmsStateExOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSmsStateExOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSmsStateExCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSmsStateExCompleted(Me, New GetSmsStateExCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments, so the request body carries only the wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBatchSendID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBatchSendID() As String
            ' New Object(-1) {} is a zero-length array: an upper bound of -1 gives no elements,
            ' matching the parameterless operation.
            Dim results() As Object = Me.Invoke("GetBatchSendID", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetBatchSendIDAsync()
            Me.GetBatchSendIDAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetBatchSendIDAsync(ByVal userState As Object)
            If (Me.GetBatchSendIDOperationCompleted Is Nothing) Then
                Me.GetBatchSendIDOperationCompleted = AddressOf Me.OnGetBatchSendIDOperationCompleted
            End If
            ' The asynchronous form sends the same empty array.
            Me.InvokeAsync("GetBatchSendID", New Object(-1) {}, Me.GetBatchSendIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBatchSendIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBatchSendIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBatchSendIDCompleted(Me, New GetBatchSendIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single Integer argument, which is boxed into the array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBlackWords", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBlackWords(ByVal BizType As Integer) As String
            Dim results() As Object = Me.Invoke("GetBlackWords", New Object() {BizType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetBlackWordsAsync(ByVal BizType As Integer)
            Me.GetBlackWordsAsync(BizType, Nothing)
        End Sub
        
        Public Overloads Sub GetBlackWordsAsync(ByVal BizType As Integer, ByVal userState As Object)
            If (Me.GetBlackWordsOperationCompleted Is Nothing) Then
                Me.GetBlackWordsOperationCompleted = AddressOf Me.OnGetBlackWordsOperationCompleted
            End If
            Me.InvokeAsync("GetBlackWords", New Object() {BizType}, Me.GetBlackWordsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBlackWordsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBlackWordsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBlackWordsCompleted(Me, New GetBlackWordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes eight arguments and forwards them in this exact order. SendTime and the other text
        ''' fields are sent as strings with no formatting or validation here, so any required format
        ''' is up to the caller and the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Send", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Send(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer) As String
            ' The order in this array must match the parameter list above, because the framework
            ' pairs array positions with declared parameters. Swapping two String arguments would
            ' still compile and would send the wrong values.
            Dim results() As Object = Me.Invoke("Send", New Object() {UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SendAsync(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer)
            Me.SendAsync(UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, Nothing)
        End Sub
        
        Public Overloads Sub SendAsync(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer, ByVal userState As Object)
            If (Me.SendOperationCompleted Is Nothing) Then
                Me.SendOperationCompleted = AddressOf Me.OnSendOperationCompleted
            End If
            ' Uses the same array as the blocking Send, so any change to one must be mirrored in
            ' the other.
            Me.InvokeAsync("Send", New Object() {UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType}, Me.SendOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendCompleted(Me, New SendCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends Send with WapURL as a ninth argument and returns a SendExResp object instead of
        ''' a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendEx", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendEx(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer, ByVal WapURL As String) As SendExResp
            Dim results() As Object = Me.Invoke("SendEx", New Object() {UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, WapURL})
            Return CType(results(0),SendExResp)
        End Function
        
        Public Overloads Sub SendExAsync(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer, ByVal WapURL As String)
            Me.SendExAsync(UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, WapURL, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same argument list as SendWapPushAsync but reports through SendExCompleted, so
        ''' a handler attached to the wrong event never sees the result.
        ''' </summary>
        Public Overloads Sub SendExAsync(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer, ByVal WapURL As String, ByVal userState As Object)
            If (Me.SendExOperationCompleted Is Nothing) Then
                Me.SendExOperationCompleted = AddressOf Me.OnSendExOperationCompleted
            End If
            Me.InvokeAsync("SendEx", New Object() {UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, WapURL}, Me.SendExOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendExOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendExCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendExCompleted(Me, New SendExCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as SendEx with ShortServiceNumber appended as a tenth, Integer, argument. It shares
        ''' SendExResp as its result type, but its asynchronous pair has its own callback and event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendEx2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendEx2(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer, ByVal WapURL As String, ByVal ShortServiceNumber As Integer) As SendExResp
            Dim results() As Object = Me.Invoke("SendEx2", New Object() {UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, WapURL, ShortServiceNumber})
            Return CType(results(0),SendExResp)
        End Function
        
        Public Overloads Sub SendEx2Async(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer, ByVal WapURL As String, ByVal ShortServiceNumber As Integer)
            Me.SendEx2Async(UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, WapURL, ShortServiceNumber, Nothing)
        End Sub
        
        Public Overloads Sub SendEx2Async(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer, ByVal WapURL As String, ByVal ShortServiceNumber As Integer, ByVal userState As Object)
            If (Me.SendEx2OperationCompleted Is Nothing) Then
                Me.SendEx2OperationCompleted = AddressOf Me.OnSendEx2OperationCompleted
            End If
            Me.InvokeAsync("SendEx2", New Object() {UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, WapURL, ShortServiceNumber}, Me.SendEx2OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendEx2OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendEx2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendEx2Completed(Me, New SendEx2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same nine arguments as SendEx but returns its result as a plain string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendWapPush", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendWapPush(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer, ByVal WapURL As String) As String
            Dim results() As Object = Me.Invoke("SendWapPush", New Object() {UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, WapURL})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SendWapPushAsync(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer, ByVal WapURL As String)
            Me.SendWapPushAsync(UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, WapURL, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion of this call raises SendWapPushCompleted only, never SendExCompleted.
        ''' </summary>
        Public Overloads Sub SendWapPushAsync(ByVal UserId As String, ByVal Password As String, ByVal MsgContent As String, ByVal DestNumber As String, ByVal SendTime As String, ByVal SubNumber As String, ByVal BatchSendID As String, ByVal BizType As Integer, ByVal WapURL As String, ByVal userState As Object)
            If (Me.SendWapPushOperationCompleted Is Nothing) Then
                Me.SendWapPushOperationCompleted = AddressOf Me.OnSendWapPushOperationCompleted
            End If
            Me.InvokeAsync("SendWapPush", New Object() {UserId, Password, MsgContent, DestNumber, SendTime, SubNumber, BatchSendID, BizType, WapURL}, Me.SendWapPushOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendWapPushOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendWapPushCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendWapPushCompleted(Me, New SendWapPushCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identifies its target by BatchSendID together with the account credentials, and returns
        ''' a CancelScheduleSMSResp object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CancelScheduleSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelScheduleSMS(ByVal UserId As String, ByVal Password As String, ByVal BatchSendID As String) As CancelScheduleSMSResp
            Dim results() As Object = Me.Invoke("CancelScheduleSMS", New Object() {UserId, Password, BatchSendID})
            Return CType(results(0),CancelScheduleSMSResp)
        End Function
        
        Public Overloads Sub CancelScheduleSMSAsync(ByVal UserId As String, ByVal Password As String, ByVal BatchSendID As String)
            Me.CancelScheduleSMSAsync(UserId, Password, BatchSendID, Nothing)
        End Sub
        
        Public Overloads Sub CancelScheduleSMSAsync(ByVal UserId As String, ByVal Password As String, ByVal BatchSendID As String, ByVal userState As Object)
            If (Me.CancelScheduleSMSOperationCompleted Is Nothing) Then
                Me.CancelScheduleSMSOperationCompleted = AddressOf Me.OnCancelScheduleSMSOperationCompleted
            End If
            Me.InvokeAsync("CancelScheduleSMS", New Object() {UserId, Password, BatchSendID}, Me.CancelScheduleSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelScheduleSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.CancelScheduleSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelScheduleSMSCompleted(Me, New CancelScheduleSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends BizType along with the credentials. The result comes back as a string and is not
        ''' parsed into a number here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBalance", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBalance(ByVal UserId As String, ByVal Password As String, ByVal BizType As Integer) As String
            Dim results() As Object = Me.Invoke("GetBalance", New Object() {UserId, Password, BizType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetBalanceAsync(ByVal UserId As String, ByVal Password As String, ByVal BizType As Integer)
            Me.GetBalanceAsync(UserId, Password, BizType, Nothing)
        End Sub
        
        Public Overloads Sub GetBalanceAsync(ByVal UserId As String, ByVal Password As String, ByVal BizType As Integer, ByVal userState As Object)
            If (Me.GetBalanceOperationCompleted Is Nothing) Then
                Me.GetBalanceOperationCompleted = AddressOf Me.OnGetBalanceOperationCompleted
            End If
            Me.InvokeAsync("GetBalance", New Object() {UserId, Password, BizType}, Me.GetBalanceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBalanceOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBalanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBalanceCompleted(Me, New GetBalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs only the credentials and returns a string result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/QuerySms", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QuerySms(ByVal UserId As String, ByVal Password As String) As String
            Dim results() As Object = Me.Invoke("QuerySms", New Object() {UserId, Password})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub QuerySmsAsync(ByVal UserId As String, ByVal Password As String)
            Me.QuerySmsAsync(UserId, Password, Nothing)
        End Sub
        
        Public Overloads Sub QuerySmsAsync(ByVal UserId As String, ByVal Password As String, ByVal userState As Object)
            If (Me.QuerySmsOperationCompleted Is Nothing) Then
                Me.QuerySmsOperationCompleted = AddressOf Me.OnQuerySmsOperationCompleted
            End If
            Me.InvokeAsync("QuerySms", New Object() {UserId, Password}, Me.QuerySmsOperationCompleted, userState)
        End Sub
        
        Private Sub OnQuerySmsOperationCompleted(ByVal arg As Object)
            If (Not (Me.QuerySmsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QuerySmsCompleted(Me, New QuerySmsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' IsSaveCopy is an Integer, not a Boolean, and is sent exactly as given; the result is a
        ''' QuerySmsExResp object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/QuerySmsEx", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QuerySmsEx(ByVal UserId As String, ByVal Password As String, ByVal IsSaveCopy As Integer) As QuerySmsExResp
            Dim results() As Object = Me.Invoke("QuerySmsEx", New Object() {UserId, Password, IsSaveCopy})
            Return CType(results(0),QuerySmsExResp)
        End Function
        
        Public Overloads Sub QuerySmsExAsync(ByVal UserId As String, ByVal Password As String, ByVal IsSaveCopy As Integer)
            Me.QuerySmsExAsync(UserId, Password, IsSaveCopy, Nothing)
        End Sub
        
        Public Overloads Sub QuerySmsExAsync(ByVal UserId As String, ByVal Password As String, ByVal IsSaveCopy As Integer, ByVal userState As Object)
            If (Me.QuerySmsExOperationCompleted Is Nothing) Then
                Me.QuerySmsExOperationCompleted = AddressOf Me.OnQuerySmsExOperationCompleted
            End If
            Me.InvokeAsync("QuerySmsEx", New Object() {UserId, Password, IsSaveCopy}, Me.QuerySmsExOperationCompleted, userState)
        End Sub
        
        Private Sub OnQuerySmsExOperationCompleted(ByVal arg As Object)
            If (Not (Me.QuerySmsExCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QuerySmsExCompleted(Me, New QuerySmsExCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One of four operations, together with GetSmsState, GetBatchSendID and GetBlackWords,
        ''' that take no UserId or Password. Its only argument is the UpSmsID string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/QuerySmsExComplete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QuerySmsExComplete(ByVal UpSmsID As String) As String
            Dim results() As Object = Me.Invoke("QuerySmsExComplete", New Object() {UpSmsID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub QuerySmsExCompleteAsync(ByVal UpSmsID As String)
            Me.QuerySmsExCompleteAsync(UpSmsID, Nothing)
        End Sub
        
        Public Overloads Sub QuerySmsExCompleteAsync(ByVal UpSmsID As String, ByVal userState As Object)
            If (Me.QuerySmsExCompleteOperationCompleted Is Nothing) Then
                Me.QuerySmsExCompleteOperationCompleted = AddressOf Me.OnQuerySmsExCompleteOperationCompleted
            End If
            Me.InvokeAsync("QuerySmsExComplete", New Object() {UpSmsID}, Me.QuerySmsExCompleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnQuerySmsExCompleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.QuerySmsExCompleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QuerySmsExCompleteCompleted(Me, New QuerySmsExCompleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The old and new passwords are both sent in the request. The result is a string, and
        ''' nothing in this class updates stored credentials or settings afterward.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetPassword(ByVal UserId As String, ByVal OldPassword As String, ByVal NewPassword As String) As String
            Dim results() As Object = Me.Invoke("SetPassword", New Object() {UserId, OldPassword, NewPassword})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SetPasswordAsync(ByVal UserId As String, ByVal OldPassword As String, ByVal NewPassword As String)
            Me.SetPasswordAsync(UserId, OldPassword, NewPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' As with every asynchronous overload, a SetPasswordCompleted handler must be attached
        ''' before the response arrives, or the outcome is discarded.
        ''' </summary>
        Public Overloads Sub SetPasswordAsync(ByVal UserId As String, ByVal OldPassword As String, ByVal NewPassword As String, ByVal userState As Object)
            If (Me.SetPasswordOperationCompleted Is Nothing) Then
                Me.SetPasswordOperationCompleted = AddressOf Me.OnSetPasswordOperationCompleted
            End If
            Me.InvokeAsync("SetPassword", New Object() {UserId, OldPassword, NewPassword}, Me.SetPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetPasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetPasswordCompleted(Me, New SetPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base method only to expose it on this type. It cancels the pending
        ''' asynchronous call whose userState matches, and the cancelled call still raises its
        ''' Completed event with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address points at this machine on a non-privileged port. It is used
        ''' both at construction and on each Url change.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Null or empty addresses count as not local and are never parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for a relative or malformed address, and neither caller
            ' catches it.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must pass. A numeric loopback address or a machine name does not match,
            ' and localhost on the default HTTP port 80 gives False while localhost on port 8080
            ' gives True. The host comparison ignores case.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace

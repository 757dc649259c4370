Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com._jalvobex.sms
    
    ''' <summary>
    ''' Reply of the extended delivery-state query. Result and ErrorDesc carry the outcome and Sms
    ''' carries the per-message states. Count is read as its own element and nothing here checks it
    ''' against the length of Sms, so loop over Sms itself rather than trusting Count.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetSmsStateExResp
        
        ''' <summary>
        ''' Integer fields fall back to 0 when the reply omits the element, so a missing Result
        ''' reads the same as a Result the server sent as 0.
        ''' </summary>
        Private resultField As Integer
        
        ''' <summary>
        ''' Stays Nothing when the reply has no ErrorDesc element, and becomes an empty string when
        ''' the element is present but empty. Nothing here ties it to Result, so read the two
        ''' together.
        ''' </summary>
        Private errorDescField As String
        
        ''' <summary>
        ''' Read from its own element and defaults to 0 when that element is absent. It is never
        ''' worked out from the Sms array.
        ''' </summary>
        Private countField As Integer
        
        ''' <summary>
        ''' The serializer fills this from the item elements inside the Sms wrapper element. Each
        ''' item takes its element name from the Message type, so renaming that class changes which
        ''' item elements are matched.
        ''' </summary>
        Private smsField() As Message
        
        ''' <summary>
        ''' Each property name is also the XML element name; renaming a property makes the
        ''' serializer skip that element and leave the default value.
        ''' </summary>
        Public Property Result() As Integer
            Get
                Return Me.resultField
            End Get
            Set
                ' The serializer calls this setter after parsing the element text as an integer.
                ' Text that is not a valid integer makes deserialization fail before it gets here.
                ' No range check is made, so negative or unexpected codes pass through as sent.
                Me.resultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read it alongside Result. The outcome code and its text arrive as separate elements and
        ''' are never checked against each other.
        ''' </summary>
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, a reply that says Count 3 but holds two item elements gives Sms.Length 2
        ''' while this property still returns 3.
        ''' </summary>
        Public Property Count() As Integer
            Get
                Return Me.countField
            End Get
            Set
                Me.countField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stays Nothing when the reply carries no Sms element, so check for Nothing before
        ''' looping.
        ''' </summary>
        Public Property Sms() As Message()
            Get
                Return Me.smsField
            End Get
            Set
                ' Keeps the array reference it is given without copying it. Changes a caller makes
                ' to the returned array are seen by every later reader of this object.
                Me.smsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One delivery-state record inside GetSmsStateExResp.Sms. Every field is kept as the text the
    ''' server sent. SubmitTime and DoneTime are not parsed here, so date conversion and its format
    ''' handling belong to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Message
        
        ''' <summary>
        ''' Kept as text, so leading zeros and any non-digit characters survive exactly as the
        ''' server sent them.
        ''' </summary>
        Private batchSendIDField As String
        
        ''' <summary>
        ''' Stored as a string rather than a number, so a leading plus sign or leading zeros are
        ''' kept.
        ''' </summary>
        Private mobileField As String
        
        ''' <summary>
        ''' Holds the message body as sent back in the reply. Its length and encoding are not
        ''' checked here.
        ''' </summary>
        Private contentField As String
        
        ''' <summary>
        ''' Nothing when the reply omits the element. Callers comparing codes need to handle Nothing
        ''' as well as unknown values.
        ''' </summary>
        Private statusField As String
        
        ''' <summary>
        ''' Raw text. Parsing it with a culture-dependent method can give different results on
        ''' machines with different regional settings.
        ''' </summary>
        Private submitTimeField As String
        
        Private doneTimeField As String
        
        ''' <summary>
        ''' No setter here validates or trims its value. What the serializer reads is exactly what
        ''' callers get back.
        ''' </summary>
        Public Property BatchSendID() As String
            Get
                Return Me.batchSendIDField
            End Get
            Set
                Me.batchSendIDField = value
            End Set
        End Property
        
        Public Property Mobile() As String
            Get
                Return Me.mobileField
            End Get
            Set
                Me.mobileField = value
            End Set
        End Property
        
        Public Property Content() As String
            Get
                Return Me.contentField
            End Get
            Set
                Me.contentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Status is a string, not an enum, so codes this client does not know pass through instead
        ''' of failing deserialization.
        ''' </summary>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns Nothing when the element is absent, so any date conversion must first check for
        ''' Nothing.
        ''' </summary>
        Public Property SubmitTime() As String
            Get
                Return Me.submitTimeField
            End Get
            Set
                Me.submitTimeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stays Nothing when the element is missing, so read a missing value as not yet recorded
        ''' rather than as a parse error.
        ''' </summary>
        Public Property DoneTime() As String
            Get
                Return Me.doneTimeField
            End Get
            Set
                Me.doneTimeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One incoming message inside QuerySmsExResp.Sms. As with Message, all fields stay server
    ''' text, including UpSmsDate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class UpSms
        
        ''' <summary>
        ''' Kept as a string. Any comparison or sorting on it is textual, so "10" sorts before "9".
        ''' </summary>
        Private upSmsIDField As String
        
        ''' <summary>
        ''' Text as delivered. No normalisation of prefixes or spacing happens in this class.
        ''' </summary>
        Private mobileNumField As String
        
        ''' <summary>
        ''' Stored untouched. Nothing here checks it against MobileNum or SubNumber.
        ''' </summary>
        Private destTermIDField As String
        
        ''' <summary>
        ''' Kept as a string, so an empty element yields an empty string, while a missing one yields
        ''' Nothing.
        ''' </summary>
        Private subNumberField As String
        
        ''' <summary>
        ''' Holds the incoming text body. Its size and content are not limited or checked by this
        ''' class.
        ''' </summary>
        Private msgContentField As String
        
        Private upSmsDateField As String
        
        ''' <summary>
        ''' Like every property in these reply types, it needs both a public getter and a public
        ''' setter. The serializer skips read-only properties.
        ''' </summary>
        Public Property UpSmsID() As String
            Get
                Return Me.upSmsIDField
            End Get
            Set
                Me.upSmsIDField = value
            End Set
        End Property
        
        Public Property MobileNum() As String
            Get
                Return Me.mobileNumField
            End Get
            Set
                Me.mobileNumField = value
            End Set
        End Property
        
        Public Property DestTermID() As String
            Get
                Return Me.destTermIDField
            End Get
            Set
                Me.destTermIDField = value
            End Set
        End Property
        
        Public Property SubNumber() As String
            Get
                Return Me.subNumberField
            End Get
            Set
                Me.subNumberField = value
            End Set
        End Property
        
        Public Property MsgContent() As String
            Get
                Return Me.msgContentField
            End Get
            Set
                Me.msgContentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the date exactly as text. Parsing and time-zone handling are left to the code
        ''' that reads it.
        ''' </summary>
        Public Property UpSmsDate() As String
            Get
                Return Me.upSmsDateField
            End Get
            Set
                Me.upSmsDateField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of the extended incoming-message query. It has the same shape as GetSmsStateExResp but
    ''' carries UpSms records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class QuerySmsExResp
        
        ''' <summary>
        ''' Defaults to 0 when absent, so a missing element cannot be told apart from a zero the
        ''' server actually sent.
        ''' </summary>
        Private resultField As Integer
        
        Private errorDescField As String
        
        ''' <summary>
        ''' Read separately from the Sms array and never recomputed from its length.
        ''' </summary>
        Private countField As Integer
        
        ''' <summary>
        ''' Filled from item elements named after the UpSms type inside the Sms wrapper. Renaming
        ''' UpSms changes the expected element name.
        ''' </summary>
        Private smsField() As UpSms
        
        Public Property Result() As Integer
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, Count 5 with an array of 5 items, or Count 5 with Sms still Nothing, both
        ''' deserialize without error. Only the array shows what actually arrived.
        ''' </summary>
        Public Property Count() As Integer
            Get
                Return Me.countField
            End Get
            Set
                Me.countField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when the reply has no Sms element, and Count is not checked against this array.
        ''' </summary>
        Public Property Sms() As UpSms()
            Get
                Return Me.smsField
            End Get
            Set
                ' Stores the given array reference as is, with no copy and no check against Count.
                Me.smsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to cancelling a scheduled send. AddedBalance is an Integer, so a missing element reads
    ''' as 0, the same as nothing credited back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CancelScheduleSMSResp
        
        ''' <summary>
        ''' The text must parse as a whole integer. A value such as 1.5 makes deserialization fail
        ''' rather than being rounded.
        ''' </summary>
        Private addedBalanceField As Integer
        
        ''' <summary>
        ''' Integer outcome code. It defaults to 0 when missing, the same as AddedBalance.
        ''' </summary>
        Private resultField As Integer
        
        Private errorDescField As String
        
        ''' <summary>
        ''' There is no check that this value is consistent with Result, so a failed cancel can
        ''' still carry a nonzero amount if the server sends one.
        ''' </summary>
        Public Property AddedBalance() As Integer
            Get
                Return Me.addedBalanceField
            End Get
            Set
                Me.addedBalanceField = value
            End Set
        End Property
        
        Public Property Result() As Integer
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of SendEx and SendEx2. BlackWords, ErrorMobiles and BlackMobiles are single strings,
    ''' not lists. Any separator inside them comes from the server, and nothing here splits them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SendExResp
        
        ''' <summary>
        ''' Defaults to 0 if the reply omits the element.
        ''' </summary>
        Private payCountField As Integer
        
        ''' <summary>
        ''' A single string. An empty value and a missing element (Nothing) are different states for
        ''' any caller that tests them.
        ''' </summary>
        Private blackWordsField As String
        
        ''' <summary>
        ''' Not split into items here. Any parsing has to follow the separator the server actually
        ''' uses.
        ''' </summary>
        Private errorMobilesField As String
        
        ''' <summary>
        ''' Held as one string like BlackWords and ErrorMobiles, with the same Nothing versus empty
        ''' difference.
        ''' </summary>
        Private blackMobilesField As String
        
        ''' <summary>
        ''' Kept as text exactly as returned, with no numeric parsing, so leading zeros are kept.
        ''' </summary>
        Private batchSendIDField As String
        
        ''' <summary>
        ''' Defaults to 0 if the element is missing, which looks the same as a zero the server sent.
        ''' </summary>
        Private resultField As Integer
        
        Private errorDescField As String
        
        ''' <summary>
        ''' No check ties this to the number of mobiles sent or to ErrorMobiles. It reports only
        ''' what the server put in the element.
        ''' </summary>
        Public Property PayCount() As Integer
            Get
                Return Me.payCountField
            End Get
            Set
                Me.payCountField = value
            End Set
        End Property
        
        Public Property BlackWords() As String
            Get
                Return Me.blackWordsField
            End Get
            Set
                Me.blackWordsField = value
            End Set
        End Property
        
        Public Property ErrorMobiles() As String
            Get
                Return Me.errorMobilesField
            End Get
            Set
                Me.errorMobilesField = value
            End Set
        End Property
        
        Public Property BlackMobiles() As String
            Get
                Return Me.blackMobilesField
            End Get
            Set
                Me.blackMobilesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns Nothing if the reply has no BatchSendID element, so check before using it as a
        ''' key.
        ''' </summary>
        Public Property BatchSendID() As String
            Get
                Return Me.batchSendIDField
            End Get
            Set
                Me.batchSendIDField = value
            End Set
        End Property
        
        Public Property Result() As Integer
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        Public Property ErrorDesc() As String
            Get
                Return Me.errorDescField
            End Get
            Set
                Me.errorDescField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The handler receives the raising object as sender and the completion data as e. Attach it
    ''' before starting the call so the completion is not missed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetSmsStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetSmsStateCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for one asynchronous call. Check Error and Cancelled before reading Result,
    ''' since Result throws in either case.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSmsStateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the values of the finished call. Only index 0 is ever read, and any later entries
        ''' are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly. The proxy builds one per finished call
        ''' from the values of its InvokeCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the exception, the cancelled flag and userState. It exposes
            ' them as Error, Cancelled and UserState, and RaiseExceptionIfNecessary uses them
            ' later.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference itself, not a copy, so the array must not be altered
            ' after construction.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Under Option Strict Off, CType to String runs a runtime conversion. A string comes back
        ''' as is and Nothing comes back as Nothing. An empty results array throws
        ''' IndexOutOfRangeException here.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' This must run before the cast. After a failure, results may be Nothing, and this
                ' throws the wrapped exception first instead of a NullReferenceException. An error
                ' comes out as a TargetInvocationException and a cancel as an
                ' InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' The reply is returned as raw text; any structure inside it is left for the
                ' caller to parse.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same signature as the other handlers in this file, with e typed so Result returns a
    ''' GetSmsStateExResp directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetSmsStateExCompletedEventHandler(ByVal sender As Object, ByVal e As GetSmsStateExCompletedEventArgs)
    
    ''' <summary>
    ''' Its Result returns the structured reply instead of raw text, so callers get Result,
    ''' ErrorDesc, Count and Sms without parsing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSmsStateExCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only element 0 is read, and it is expected to hold a GetSmsStateExResp.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState is passed through untouched, so a caller running several requests at once can
        ''' tell which one finished by reading UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GetSmsStateExResp
            Get
                ' Runs before the cast, so a failed or cancelled call throws instead of reaching
                ' the cast.
                Me.RaiseExceptionIfNecessary
                ' Unlike the String conversions, this cast to a class type throws
                ' InvalidCastException when element 0 holds another type, and returns Nothing when
                ' it holds Nothing.
                Return CType(Me.results(0),GetSmsStateExResp)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetBatchSendIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetBatchSendIDCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBatchSendIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the reply as raw text with no parsing, so its format is for the caller to
        ''' interpret.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetBlackWordsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBlackWordsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBlackWordsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The reply comes back as one string. Nothing here splits it into separate words.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SendCompletedEventHandler(ByVal sender As Object, ByVal e As SendCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Gives the raw reply text of Send. The structured form comes from
        ''' SendExCompletedEventArgs instead.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SendExCompletedEventHandler(ByVal sender As Object, ByVal e As SendExCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendExCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' After the completion checks, casts element 0 to SendExResp, returning Nothing if the
        ''' value was Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As SendExResp
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),SendExResp)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SendEx2CompletedEventHandler(ByVal sender As Object, ByVal e As SendEx2CompletedEventArgs)
    
    ''' <summary>
    ''' SendEx2 shares the SendExResp reply type with SendEx, so one handler shape can read both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendEx2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the same SendExResp type as SendEx, so code reading PayCount or BatchSendID
        ''' works for both calls.
        ''' </summary>
        Public ReadOnly Property Result() As SendExResp
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),SendExResp)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SendWapPushCompletedEventHandler(ByVal sender As Object, ByVal e As SendWapPushCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendWapPushCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Raw string reply. Any status text inside it has to be read by the caller.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CancelScheduleSMSCompletedEventHandler(ByVal sender As Object, ByVal e As CancelScheduleSMSCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CancelScheduleSMSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Casts to CancelScheduleSMSResp, so AddedBalance, Result and ErrorDesc can be read
        ''' without parsing text.
        ''' </summary>
        Public ReadOnly Property Result() As CancelScheduleSMSResp
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CancelScheduleSMSResp)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetBalanceCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBalanceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The balance comes back as text, not a number, so any numeric conversion and its culture
        ''' rules belong to the caller.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub QuerySmsCompletedEventHandler(ByVal sender As Object, ByVal e As QuerySmsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QuerySmsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the raw text reply. QuerySmsExCompletedEventArgs gives the same kind of data as
        ''' typed UpSms records.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub QuerySmsExCompletedEventHandler(ByVal sender As Object, ByVal e As QuerySmsExCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QuerySmsExCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A wrong type in element 0 throws InvalidCastException, while Nothing passes through as
        ''' Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As QuerySmsExResp
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),QuerySmsExResp)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub QuerySmsExCompleteCompletedEventHandler(ByVal sender As Object, ByVal e As QuerySmsExCompleteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QuerySmsExCompleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Gives the reply as plain text even though the name resembles QuerySmsEx, so it cannot be
        ''' read as a QuerySmsExResp.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SetPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As SetPasswordCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetPasswordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Raw reply text. Whether the change succeeded has to be read from this string, because no
        ''' typed result exists for this call.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace

' Client-side SOAP access to a remote service. Service, derived from SoapHttpClientProtocol,
' exposes each remote operation as a blocking method plus a pair of asynchronous overloads, and
' the other classes and enums are the XML-serializable shapes sent and received. A blocking call
' passes its arguments to Invoke and casts element 0 of the returned array. An asynchronous call
' hands the same arguments to InvokeAsync with a cached callback, which wraps the outcome in a
' typed CompletedEventArgs and raises the matching event. Login yields a Token, and ProcessRequest
' takes a Token together with a Request whose RequestType and payload properties describe the
' work.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://www.mivovik.com/whirlwind")>  _
Partial Public Class Service
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion callback for Login, handed to InvokeAsync. It stays Nothing until LoginAsync
    ''' first runs, which fills it with AddressOf OnLoginOperationCompleted, and every later call
    ''' reuses it.
    ''' </summary>
    Private LoginOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for ProcessRequestAsync, created on its first use in the same way
    ''' as the Login one.
    ''' </summary>
    Private ProcessRequestOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for GetRequestObjectAsync. It is Nothing until the first
    ''' asynchronous call.
    ''' </summary>
    Private GetRequestObjectOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for GetFileListObjectAsync. It is Nothing until the first
    ''' asynchronous call.
    ''' </summary>
    Private GetFileListObjectOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for GetObjectSchemaAsync, created on the first asynchronous call.
    ''' </summary>
    Private GetObjectSchemaOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for GetTransformationAsync, created on the first asynchronous
    ''' call.
    ''' </summary>
    Private GetTransformationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for GetAuthorityObjectTypeAsync, created on the first
    ''' asynchronous call.
    ''' </summary>
    Private GetAuthorityObjectTypeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for getAppIDGivenSubmissionIDAsync, created on the first
    ''' asynchronous call.
    ''' </summary>
    Private getAppIDGivenSubmissionIDOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Sub New()
        ' Only the base constructor runs, so no endpoint address is assigned here. The caller must
        ' set the Url property before the first call.
        MyBase.New
    End Sub
    
    '''<remarks/>
    Public Event LoginCompleted As LoginCompletedEventHandler
    
    '''<remarks/>
    Public Event ProcessRequestCompleted As ProcessRequestCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRequestObjectCompleted As GetRequestObjectCompletedEventHandler
    
    '''<remarks/>
    Public Event GetFileListObjectCompleted As GetFileListObjectCompletedEventHandler
    
    '''<remarks/>
    Public Event GetObjectSchemaCompleted As GetObjectSchemaCompletedEventHandler
    
    '''<remarks/>
    Public Event GetTransformationCompleted As GetTransformationCompletedEventHandler
    
    '''<remarks/>
    Public Event GetAuthorityObjectTypeCompleted As GetAuthorityObjectTypeCompletedEventHandler
    
    '''<remarks/>
    Public Event getAppIDGivenSubmissionIDCompleted As getAppIDGivenSubmissionIDCompletedEventHandler
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.mivovik.com/whirlwind/Login", RequestNamespace:="http://www.mivovik.com/whirlwind", ResponseNamespace:="http://www.mivovik.com/whirlwind", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Login(ByVal userName As String, ByVal password As String) As Token
        ' Invoke finds the method with this name on the class and reads its SOAP attribute, so the
        ' string must stay equal to the method name. The arguments must follow the parameter
        ' order, userName then password, because they are serialized by position into the wrapped
        ' request element.
        Dim results() As Object = Me.Invoke("Login", New Object() {userName, password})
        ' Element 0 of the results is the return value. If the reply carries no Token element, the
        ' cast yields Nothing, so check the result before reading Key.
        Return CType(results(0),Token)
    End Function
    
    '''<remarks/>
    Public Overloads Sub LoginAsync(ByVal userName As String, ByVal password As String)
        ' Forwards with no user state. The LoginCompleted handler then sees UserState as Nothing
        ' and cannot tell overlapping Login calls apart by state.
        Me.LoginAsync(userName, password, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub LoginAsync(ByVal userName As String, ByVal password As String, ByVal userState As Object)
        ' The delegate is built once and kept in the field. Each later call passes the same
        ' instance instead of allocating a new one.
        If (Me.LoginOperationCompleted Is Nothing) Then
            Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
        End If
        ' InvokeAsync returns at once. When a reply, a fault or a cancellation arrives, the
        ' callback is posted through the synchronization context captured at this point, so on a
        ' UI thread the handlers run back on that thread.
        Me.InvokeAsync("Login", New Object() {userName, password}, Me.LoginOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Takes the base class's InvokeCompletedEventArgs as a plain Object, as the SendOrPostCallback
    ''' signature requires, and turns it into the typed LoginCompleted event.
    ''' </summary>
    Private Sub OnLoginOperationCompleted(ByVal arg As Object)
        ' LoginCompletedEvent is the hidden delegate field that VB creates for the LoginCompleted
        ' event. When no handler is attached, it is Nothing and the outcome, including any error,
        ' is dropped without building arguments.
        If (Not (Me.LoginCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw results array, the error, the cancelled flag and the caller's state pass
            ' through unchanged. No cast happens here, so a fault or cancellation surfaces only
            ' when a handler reads Result.
            RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.mivovik.com/whirlwind/ProcessRequest", RequestNamespace:="http://www.mivovik.com/whirlwind", ResponseNamespace:="http://www.mivovik.com/whirlwind", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ProcessRequest(ByVal token As Token, ByVal request As Request) As Response
        ' The token goes first and the request second, matching the parameter order. Each object
        ' is serialized through its public read/write properties, so only those reach the service.
        Dim results() As Object = Me.Invoke("ProcessRequest", New Object() {token, request})
        ' Only element 0 is read. The Response may still have any of Message, Dataset, FileName or
        ' ObjFile left as Nothing, depending on what the service filled in.
        Return CType(results(0),Response)
    End Function
    
    '''<remarks/>
    Public Overloads Sub ProcessRequestAsync(ByVal token As Token, ByVal request As Request)
        ' Convenience overload that starts ProcessRequest with no user state to identify it in the
        ' completion event.
        Me.ProcessRequestAsync(token, request, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub ProcessRequestAsync(ByVal token As Token, ByVal request As Request, ByVal userState As Object)
        ' Creates the ProcessRequest callback on the first asynchronous call only.
        If (Me.ProcessRequestOperationCompleted Is Nothing) Then
            Me.ProcessRequestOperationCompleted = AddressOf Me.OnProcessRequestOperationCompleted
        End If
        ' The argument array must mirror the synchronous ProcessRequest exactly, token then
        ' request, because both paths serialize by position against the same SOAP method.
        Me.InvokeAsync("ProcessRequest", New Object() {token, request}, Me.ProcessRequestOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Converts the base class's completion notice into the typed ProcessRequestCompleted event.
    ''' </summary>
    Private Sub OnProcessRequestOperationCompleted(ByVal arg As Object)
        ' Skips all work when no handler is attached to ProcessRequestCompleted, so an unobserved
        ' failure goes unnoticed.
        If (Not (Me.ProcessRequestCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A handler must check Error and Cancelled, or be ready for Result to throw, because
            ' the arguments are wrapped as they came.
            RaiseEvent ProcessRequestCompleted(Me, New ProcessRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.mivovik.com/whirlwind/GetRequestObject", RequestNamespace:="http://www.mivovik.com/whirlwind", ResponseNamespace:="http://www.mivovik.com/whirlwind", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRequestObject() As Request
        ' New Object(-1) {} is an empty array, since an upper bound of -1 means zero elements. The
        ' operation sends no parameters.
        Dim results() As Object = Me.Invoke("GetRequestObject", New Object(-1) {})
        ' The returned Request is the same class that ProcessRequest accepts, so it can be filled
        ' in and sent back.
        Return CType(results(0),Request)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetRequestObjectAsync()
        ' Starts GetRequestObject with Nothing as user state.
        Me.GetRequestObjectAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetRequestObjectAsync(ByVal userState As Object)
        ' Lazily binds the completion callback on the first GetRequestObjectAsync call.
        If (Me.GetRequestObjectOperationCompleted Is Nothing) Then
            Me.GetRequestObjectOperationCompleted = AddressOf Me.OnGetRequestObjectOperationCompleted
        End If
        ' Uses the same empty argument array as the blocking call. The result is delivered later
        ' through GetRequestObjectCompleted.
        Me.InvokeAsync("GetRequestObject", New Object(-1) {}, Me.GetRequestObjectOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Bridges the untyped base-class callback to GetRequestObjectCompleted.
    ''' </summary>
    Private Sub OnGetRequestObjectOperationCompleted(ByVal arg As Object)
        ' No event arguments are built when GetRequestObjectCompleted has no subscribers.
        If (Not (Me.GetRequestObjectCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result on these arguments rethrows any fault before casting to Request.
            RaiseEvent GetRequestObjectCompleted(Me, New GetRequestObjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.mivovik.com/whirlwind/GetFileListObject", RequestNamespace:="http://www.mivovik.com/whirlwind", ResponseNamespace:="http://www.mivovik.com/whirlwind", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetFileListObject() As FileList
        ' A call without parameters, so an empty argument array is sent.
        Dim results() As Object = Me.Invoke("GetFileListObject", New Object(-1) {})
        ' The FileList returned pairs a DataSet with a file name. Either may be Nothing if the
        ' reply omitted it.
        Return CType(results(0),FileList)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetFileListObjectAsync()
        ' Starts GetFileListObject with no user state.
        Me.GetFileListObjectAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetFileListObjectAsync(ByVal userState As Object)
        ' The callback field is filled once and then shared by all later GetFileListObjectAsync
        ' calls.
        If (Me.GetFileListObjectOperationCompleted Is Nothing) Then
            Me.GetFileListObjectOperationCompleted = AddressOf Me.OnGetFileListObjectOperationCompleted
        End If
        ' Returns immediately. The FileList arrives through GetFileListObjectCompleted.
        Me.InvokeAsync("GetFileListObject", New Object(-1) {}, Me.GetFileListObjectOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base completion notice into the typed GetFileListObjectCompleted event.
    ''' </summary>
    Private Sub OnGetFileListObjectOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the result and any error are discarded.
        If (Not (Me.GetFileListObjectCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Errors and cancellation travel inside the event arguments instead of being thrown
            ' here.
            RaiseEvent GetFileListObjectCompleted(Me, New GetFileListObjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.mivovik.com/whirlwind/GetObjectSchema", RequestNamespace:="http://www.mivovik.com/whirlwind", ResponseNamespace:="http://www.mivovik.com/whirlwind", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetObjectSchema(ByVal objectType As Integer) As String
        ' The objectType integer is boxed and sent unchanged. Nothing in this class limits its
        ' range, so any value reaches the service.
        Dim results() As Object = Me.Invoke("GetObjectSchema", New Object() {objectType})
        ' The schema comes back as plain text. A missing element casts to Nothing rather than an
        ' empty string.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetObjectSchemaAsync(ByVal objectType As Integer)
        ' Starts GetObjectSchema with no user state.
        Me.GetObjectSchemaAsync(objectType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetObjectSchemaAsync(ByVal objectType As Integer, ByVal userState As Object)
        ' Binds the GetObjectSchema callback on first use only.
        If (Me.GetObjectSchemaOperationCompleted Is Nothing) Then
            Me.GetObjectSchemaOperationCompleted = AddressOf Me.OnGetObjectSchemaOperationCompleted
        End If
        ' The single integer argument is wrapped the same way as in the blocking call.
        Me.InvokeAsync("GetObjectSchema", New Object() {objectType}, Me.GetObjectSchemaOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetObjectSchemaCompleted from the base-class callback.
    ''' </summary>
    Private Sub OnGetObjectSchemaOperationCompleted(ByVal arg As Object)
        ' Does nothing when GetObjectSchemaCompleted has no subscribers.
        If (Not (Me.GetObjectSchemaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The schema string stays inside the results array until a handler reads Result.
            RaiseEvent GetObjectSchemaCompleted(Me, New GetObjectSchemaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.mivovik.com/whirlwind/GetTransformation", RequestNamespace:="http://www.mivovik.com/whirlwind", ResponseNamespace:="http://www.mivovik.com/whirlwind", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTransformation(ByVal from As Integer, ByVal toType As Integer) As Response
        ' The from and toType values form the same pair that the Transformation class carries in
        ' From and ToType. They are sent in that order.
        Dim results() As Object = Me.Invoke("GetTransformation", New Object() {from, toType})
        ' The transformation comes back wrapped in a Response, so its data is read from the
        ' Response properties and not from a Transformation object.
        Return CType(results(0),Response)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetTransformationAsync(ByVal from As Integer, ByVal toType As Integer)
        ' Starts GetTransformation with no user state.
        Me.GetTransformationAsync(from, toType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetTransformationAsync(ByVal from As Integer, ByVal toType As Integer, ByVal userState As Object)
        ' Binds the GetTransformation callback once and keeps it for reuse.
        If (Me.GetTransformationOperationCompleted Is Nothing) Then
            Me.GetTransformationOperationCompleted = AddressOf Me.OnGetTransformationOperationCompleted
        End If
        ' Argument order must match the blocking call: from first, then toType.
        Me.InvokeAsync("GetTransformation", New Object() {from, toType}, Me.GetTransformationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetTransformationCompleted from the base-class callback.
    ''' </summary>
    Private Sub OnGetTransformationOperationCompleted(ByVal arg As Object)
        ' Skips building arguments when no handler is attached.
        If (Not (Me.GetTransformationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Response is cast only when Result is read, after any error has been rethrown.
            RaiseEvent GetTransformationCompleted(Me, New GetTransformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.mivovik.com/whirlwind/GetAuthorityObjectType", RequestNamespace:="http://www.mivovik.com/whirlwind", ResponseNamespace:="http://www.mivovik.com/whirlwind", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAuthorityObjectType() As Integer
        ' The call has no parameters and returns a single integer.
        Dim results() As Object = Me.Invoke("GetAuthorityObjectType", New Object(-1) {})
        ' Unboxes element 0 to Integer. If element 0 were Nothing, CType in VB would give 0 rather
        ' than throw, so 0 cannot be told apart from an absent value.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetAuthorityObjectTypeAsync()
        ' Starts GetAuthorityObjectType with no user state.
        Me.GetAuthorityObjectTypeAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetAuthorityObjectTypeAsync(ByVal userState As Object)
        ' Binds the GetAuthorityObjectType callback on first use.
        If (Me.GetAuthorityObjectTypeOperationCompleted Is Nothing) Then
            Me.GetAuthorityObjectTypeOperationCompleted = AddressOf Me.OnGetAuthorityObjectTypeOperationCompleted
        End If
        ' The integer reply is delivered later through GetAuthorityObjectTypeCompleted.
        Me.InvokeAsync("GetAuthorityObjectType", New Object(-1) {}, Me.GetAuthorityObjectTypeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetAuthorityObjectTypeCompleted from the base-class callback.
    ''' </summary>
    Private Sub OnGetAuthorityObjectTypeOperationCompleted(ByVal arg As Object)
        ' Drops the outcome when there are no subscribers.
        If (Not (Me.GetAuthorityObjectTypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The integer stays boxed inside the results array until Result unboxes it.
            RaiseEvent GetAuthorityObjectTypeCompleted(Me, New GetAuthorityObjectTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.mivovik.com/whirlwind/getAppIDGivenSubmissionID", RequestNamespace:="http://www.mivovik.com/whirlwind", ResponseNamespace:="http://www.mivovik.com/whirlwind", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getAppIDGivenSubmissionID(ByVal submissionID As String) As Integer
        ' The submission ID is sent as a string. Nothing here checks it, so Nothing or an empty
        ' value goes through as is.
        Dim results() As Object = Me.Invoke("getAppIDGivenSubmissionID", New Object() {submissionID})
        ' Unboxes the integer result. As with GetAuthorityObjectType, an absent value would read
        ' as 0.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub getAppIDGivenSubmissionIDAsync(ByVal submissionID As String)
        ' Starts getAppIDGivenSubmissionID with no user state.
        Me.getAppIDGivenSubmissionIDAsync(submissionID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getAppIDGivenSubmissionIDAsync(ByVal submissionID As String, ByVal userState As Object)
        ' The operation name starts with a lower-case letter, so the callback field, handler and
        ' event follow that spelling, and the Invoke string must match it exactly.
        If (Me.getAppIDGivenSubmissionIDOperationCompleted Is Nothing) Then
            Me.getAppIDGivenSubmissionIDOperationCompleted = AddressOf Me.OngetAppIDGivenSubmissionIDOperationCompleted
        End If
        ' Passes the single string argument in the same position as the blocking call.
        Me.InvokeAsync("getAppIDGivenSubmissionID", New Object() {submissionID}, Me.getAppIDGivenSubmissionIDOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises getAppIDGivenSubmissionIDCompleted from the base-class callback.
    ''' </summary>
    Private Sub OngetAppIDGivenSubmissionIDOperationCompleted(ByVal arg As Object)
        ' Skips the event when getAppIDGivenSubmissionIDCompleted has no subscribers.
        If (Not (Me.getAppIDGivenSubmissionIDCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Arguments pass through unchanged. Result rethrows a fault before unboxing the
            ' integer.
            RaiseEvent getAppIDGivenSubmissionIDCompleted(Me, New getAppIDGivenSubmissionIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' The base CancelAsync is not public, so this Shadows wrapper exposes it on Service. It
        ' targets the pending asynchronous call started with the same userState object, and that
        ' call's handler sees Cancelled set, so reading Result then throws.
        MyBase.CancelAsync(userState)
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class ReceiveXMLFile
    
    ''' <summary>
    ''' Selects which kind of XML document File holds. A new instance defaults to PaymentRequest,
    ''' the enum's first member with value 0.
    ''' </summary>
    Private fileTypeField As XMLFileType
    
    ''' <summary>
    ''' Raw file bytes. Because of the base64Binary attribute on File, they travel as base64 text
    ''' inside the XML, and an array left as Nothing is omitted from the message.
    ''' </summary>
    Private fileField() As Byte
    
    '''<remarks/>
    Public Property FileType() As XMLFileType
        Get
            ' Enum values are written by member name in the XML, so renaming a member changes what
            ' is sent.
            Return Me.fileTypeField
        End Get
        Set
            Me.fileTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property File() As Byte()
        Get
            ' Returns the stored array itself, not a copy, so changes made through the returned
            ' reference affect this object.
            Return Me.fileField
        End Get
        Set
            ' Keeps the caller's array reference. Later edits to that array change what gets
            ' serialized.
            Me.fileField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class CreateDownloadList
    
    ''' <summary>
    ''' Which kind of download list to build. A new instance defaults to Apps, the first
    ''' DownloadType member.
    ''' </summary>
    Private typeField As DownloadType
    
    '''<remarks/>
    Public Property Type() As DownloadType
        Get
            ' Returned as is. Being a value type, the enum is always written to the XML, even when
            ' never set.
            Return Me.typeField
        End Get
        Set
            ' Any value of the enum may be stored, including a number with no named member,
            ' because VB does not check enum ranges on assignment.
            Me.typeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class ValidateQueue
    
    ''' <summary>
    ''' Defaults to False. As a value type, it is always serialized, so the service cannot tell an
    ''' unset flag from an explicit False.
    ''' </summary>
    Private createNewListField As Boolean
    
    '''<remarks/>
    Public Property CreateNewList() As Boolean
        Get
            ' Returns the plain flag. No other state in ValidateQueue depends on it.
            Return Me.createNewListField
        End Get
        Set
            ' Assigning it has no side effect beyond the next serialization.
            Me.createNewListField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class FileList
    
    ''' <summary>
    ''' A DataSet serializes itself as an inline schema plus its data, so the XML for a FileList can
    ''' be far larger than its two properties suggest.
    ''' </summary>
    Private datasetField As System.Data.DataSet
    
    ''' <summary>
    ''' File name that accompanies the dataset. When it is Nothing, the element is left out of the
    ''' XML.
    ''' </summary>
    Private filenameField As String
    
    '''<remarks/>
    Public Property Dataset() As System.Data.DataSet
        Get
            ' Returns the same DataSet instance, so edits made through it show up in the next
            ' serialization.
            Return Me.datasetField
        End Get
        Set
            ' Stores the reference without copying the tables.
            Me.datasetField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Filename() As String
        Get
            ' Plain accessor for the file name.
            Return Me.filenameField
        End Get
        Set
            ' No validation is applied to the name.
            Me.filenameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class AddFileToApplication
    
    ''' <summary>
    ''' XML content carried as an ordinary string, so it is escaped as text inside the SOAP body
    ''' instead of being embedded as nested elements.
    ''' </summary>
    Private xmlDataField As String
    
    ''' <summary>
    ''' Integer identifier that defaults to 0 when never assigned. Because it is a value type, it is
    ''' always sent.
    ''' </summary>
    Private applicationIDField As Integer
    
    ''' <summary>
    ''' Document type as free text. Nothing in this class restricts its values.
    ''' </summary>
    Private docTypeField As String
    
    ''' <summary>
    ''' Free-text description. When it is Nothing, the element is omitted.
    ''' </summary>
    Private descriptionField As String
    
    ''' <summary>
    ''' Revision number kept as a string, so leading zeros or letters survive the round trip.
    ''' </summary>
    Private revNoField As String
    
    ''' <summary>
    ''' Sheet number kept as a string for the same reason as the revision number.
    ''' </summary>
    Private sheetNoField As String
    
    ''' <summary>
    ''' Document number as a string.
    ''' </summary>
    Private docNoField As String
    
    ''' <summary>
    ''' Target directory as a string. No path checks happen here.
    ''' </summary>
    Private directoryField As String
    
    '''<remarks/>
    Public Property XmlData() As String
        Get
            ' Returns the XML text exactly as stored.
            Return Me.xmlDataField
        End Get
        Set
            ' Any string is accepted. It is not parsed or validated as XML here.
            Me.xmlDataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ApplicationID() As Integer
        Get
            ' Plain accessor. 0 is indistinguishable from an unset value.
            Return Me.applicationIDField
        End Get
        Set
            ' Stores the integer unchanged.
            Me.applicationIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DocType() As String
        Get
            ' Plain accessor for the document type text.
            Return Me.docTypeField
        End Get
        Set
            ' Stored unchanged.
            Me.docTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Description() As String
        Get
            ' Plain accessor for the description.
            Return Me.descriptionField
        End Get
        Set
            ' Stored unchanged.
            Me.descriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RevNo() As String
        Get
            ' Plain accessor for the revision text.
            Return Me.revNoField
        End Get
        Set
            ' Stored unchanged.
            Me.revNoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SheetNo() As String
        Get
            ' Plain accessor for the sheet text.
            Return Me.sheetNoField
        End Get
        Set
            ' Stored unchanged.
            Me.sheetNoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DocNo() As String
        Get
            ' Plain accessor for the document number.
            Return Me.docNoField
        End Get
        Set
            ' Stored unchanged.
            Me.docNoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Directory() As String
        Get
            ' Plain accessor for the directory text.
            Return Me.directoryField
        End Get
        Set
            ' Stored unchanged.
            Me.directoryField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class AddObject
    
    ''' <summary>
    ''' Object content as an XML string, escaped as text in the message.
    ''' </summary>
    Private xmlDataField As String
    
    ''' <summary>
    ''' Integer that defaults to 0. It is always serialized.
    ''' </summary>
    Private physicalDocIdField As Integer
    
    ''' <summary>
    ''' Integer link to a parent object. An unset value is sent as 0.
    ''' </summary>
    Private parentObjectIDField As Integer
    
    ''' <summary>
    ''' Integer object type, of the same kind as the objectType parameter of GetObjectSchema.
    ''' </summary>
    Private objectTypeField As Integer
    
    '''<remarks/>
    Public Property XmlData() As String
        Get
            ' Returns the stored XML text.
            Return Me.xmlDataField
        End Get
        Set
            ' Stored without parsing.
            Me.xmlDataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PhysicalDocId() As Integer
        Get
            ' Plain accessor.
            Return Me.physicalDocIdField
        End Get
        Set
            ' Stored unchanged.
            Me.physicalDocIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ParentObjectID() As Integer
        Get
            ' Plain accessor.
            Return Me.parentObjectIDField
        End Get
        Set
            ' Stored unchanged.
            Me.parentObjectIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ObjectType() As Integer
        Get
            ' Plain accessor.
            Return Me.objectTypeField
        End Get
        Set
            ' Any integer is accepted.
            Me.objectTypeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class Transformation
    
    ''' <summary>
    ''' Source type of the transformation, mirroring the from argument of GetTransformation.
    ''' </summary>
    Private fromField As Integer
    
    ''' <summary>
    ''' Target type, mirroring the toType argument of GetTransformation.
    ''' </summary>
    Private toTypeField As Integer
    
    ''' <summary>
    ''' Tabular data for the transformation. It serializes with its own schema, like the other
    ''' DataSet members.
    ''' </summary>
    Private dataSetField As System.Data.DataSet
    
    '''<remarks/>
    Public Property From() As Integer
        Get
            ' Plain accessor. It defaults to 0.
            Return Me.fromField
        End Get
        Set
            ' Stored unchanged.
            Me.fromField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ToType() As Integer
        Get
            ' Plain accessor. It defaults to 0.
            Return Me.toTypeField
        End Get
        Set
            ' Stored unchanged.
            Me.toTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DataSet() As System.Data.DataSet
        Get
            ' Returns the shared DataSet instance.
            Return Me.dataSetField
        End Get
        Set
            ' Stores the reference, not a copy.
            Me.dataSetField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class Request
    
    ''' <summary>
    ''' Payload for a transformation request. Each of these payload fields is independent, and any
    ''' that is not Nothing is serialized, whatever RequestType says.
    ''' </summary>
    Private transformationField As Transformation
    
    ''' <summary>
    ''' Payload for adding an object.
    ''' </summary>
    Private addobjectField As AddObject
    
    ''' <summary>
    ''' Payload describing a file to attach to an application.
    ''' </summary>
    Private filetoAddField As AddFileToApplication
    
    ''' <summary>
    ''' Payload carrying a DataSet and a file name.
    ''' </summary>
    Private fileListField As FileList
    
    ''' <summary>
    ''' Payload with the single CreateNewList flag.
    ''' </summary>
    Private validateQueueField As ValidateQueue
    
    ''' <summary>
    ''' Payload choosing a DownloadType.
    ''' </summary>
    Private createDownloadListField As CreateDownloadList
    
    ''' <summary>
    ''' Payload holding a typed XML file as bytes.
    ''' </summary>
    Private receiveXMLFileField As ReceiveXMLFile
    
    ''' <summary>
    ''' Payload naming an application by ID.
    ''' </summary>
    Private downloadApplicationField As DownloadApplication
    
    ''' <summary>
    ''' Payload with no properties. Its presence or absence is all it conveys.
    ''' </summary>
    Private listApplicationsField As ListApplications
    
    ''' <summary>
    ''' File name sent alongside ObjFile.
    ''' </summary>
    Private fileNameField As String
    
    ''' <summary>
    ''' Raw bytes sent as base64 text, because of the attribute on ObjFile.
    ''' </summary>
    Private objFileField() As Byte
    
    ''' <summary>
    ''' Type here is the enum declared in this namespace, not System.Type, because names in the
    ''' current namespace win over imported ones. A new Request starts as Unknown, the member with
    ''' value 0.
    ''' </summary>
    Private requestTypeField As Type
    
    '''<remarks/>
    Public Property Transformation() As Transformation
        Get
            ' Plain accessor for the transformation payload.
            Return Me.transformationField
        End Get
        Set
            ' Stores the reference. No other payload is cleared.
            Me.transformationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Addobject() As AddObject
        Get
            ' Plain accessor for the add-object payload.
            Return Me.addobjectField
        End Get
        Set
            ' Stores the reference.
            Me.addobjectField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FiletoAdd() As AddFileToApplication
        Get
            ' Plain accessor for the file payload.
            Return Me.filetoAddField
        End Get
        Set
            ' Stores the reference.
            Me.filetoAddField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FileList() As FileList
        Get
            ' The property and its class share the name FileList. Inside Request, the property
            ' name shadows the type name in member access.
            Return Me.fileListField
        End Get
        Set
            ' Stores the reference.
            Me.fileListField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ValidateQueue() As ValidateQueue
        Get
            ' Plain accessor.
            Return Me.validateQueueField
        End Get
        Set
            ' Stores the reference.
            Me.validateQueueField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CreateDownloadList() As CreateDownloadList
        Get
            ' Plain accessor.
            Return Me.createDownloadListField
        End Get
        Set
            ' Stores the reference.
            Me.createDownloadListField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ReceiveXMLFile() As ReceiveXMLFile
        Get
            ' Plain accessor.
            Return Me.receiveXMLFileField
        End Get
        Set
            ' Stores the reference.
            Me.receiveXMLFileField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DownloadApplication() As DownloadApplication
        Get
            ' Plain accessor.
            Return Me.downloadApplicationField
        End Get
        Set
            ' Stores the reference.
            Me.downloadApplicationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ListApplications() As ListApplications
        Get
            ' Plain accessor.
            Return Me.listApplicationsField
        End Get
        Set
            ' Stores the reference.
            Me.listApplicationsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FileName() As String
        Get
            ' Plain accessor for the file name.
            Return Me.fileNameField
        End Get
        Set
            ' Stored unchanged.
            Me.fileNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property ObjFile() As Byte()
        Get
            ' Returns the array itself, not a copy.
            Return Me.objFileField
        End Get
        Set
            ' Keeps the caller's array, so later edits to it change what is sent.
            Me.objFileField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RequestType() As Type
        Get
            ' Returns the selected request kind.
            Return Me.requestTypeField
        End Get
        Set
            ' Setting this does not populate or clear any payload property. Callers must set the
            ' matching payload themselves.
            Me.requestTypeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class Authority
    
    ''' <summary>
    ''' Integer link to a parent object. It defaults to 0.
    ''' </summary>
    Private parentObjectIdField As Integer
    
    ''' <summary>
    ''' Integer identifier. It defaults to 0.
    ''' </summary>
    Private authorityIdField As Integer
    
    ''' <summary>
    ''' Delivery mechanism as free text.
    ''' </summary>
    Private preferredDeliveryMechanismField As String
    
    ''' <summary>
    ''' DataSet of applications. It serializes with its schema like the other DataSet members.
    ''' </summary>
    Private applicationsField As System.Data.DataSet
    
    ''' <summary>
    ''' Display name as free text.
    ''' </summary>
    Private nameField As String
    
    '''<remarks/>
    Public Property ParentObjectId() As Integer
        Get
            ' Plain accessor.
            Return Me.parentObjectIdField
        End Get
        Set
            ' Stored unchanged.
            Me.parentObjectIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AuthorityId() As Integer
        Get
            ' Plain accessor.
            Return Me.authorityIdField
        End Get
        Set
            ' Stored unchanged.
            Me.authorityIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PreferredDeliveryMechanism() As String
        Get
            ' Plain accessor.
            Return Me.preferredDeliveryMechanismField
        End Get
        Set
            ' Stored unchanged.
            Me.preferredDeliveryMechanismField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Applications() As System.Data.DataSet
        Get
            ' Returns the shared DataSet instance.
            Return Me.applicationsField
        End Get
        Set
            ' Stores the reference.
            Me.applicationsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Name() As String
        Get
            ' Plain accessor.
            Return Me.nameField
        End Get
        Set
            ' Stored unchanged.
            Me.nameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class User
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class Token
    
    ''' <summary>
    ''' The single string that Login returns and ProcessRequest sends back. It is handled here only
    ''' as opaque text.
    ''' </summary>
    Private keyField As String
    
    '''<remarks/>
    Public Property Key() As String
        Get
            ' Returns the key unchanged.
            Return Me.keyField
        End Get
        Set
            ' Stores the key unchanged. No check is made on its form.
            Me.keyField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class Response
    
    ''' <summary>
    ''' Text message from the service. When absent, it stays Nothing.
    ''' </summary>
    Private messageField As String
    
    ''' <summary>
    ''' Tabular result data. It arrives with its own schema.
    ''' </summary>
    Private datasetField As System.Data.DataSet
    
    ''' <summary>
    ''' Name of the file carried in ObjFile, if any.
    ''' </summary>
    Private fileNameField As String
    
    ''' <summary>
    ''' File bytes decoded from base64 text on receipt.
    ''' </summary>
    Private objFileField() As Byte
    
    '''<remarks/>
    Public Property Message() As String
        Get
            ' Plain accessor.
            Return Me.messageField
        End Get
        Set
            ' Stored unchanged.
            Me.messageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Dataset() As System.Data.DataSet
        Get
            ' Returns the deserialized DataSet.
            Return Me.datasetField
        End Get
        Set
            ' Stores the reference.
            Me.datasetField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FileName() As String
        Get
            ' Plain accessor.
            Return Me.fileNameField
        End Get
        Set
            ' Stored unchanged.
            Me.fileNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property ObjFile() As Byte()
        Get
            ' Returns the byte array itself.
            Return Me.objFileField
        End Get
        Set
            ' Stores the reference.
            Me.objFileField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class DownloadApplication
    
    ''' <summary>
    ''' Identifier of the application to download. It defaults to 0 and is always sent.
    ''' </summary>
    Private applicationIDField As Integer
    
    '''<remarks/>
    Public Property ApplicationID() As Integer
        Get
            ' Plain accessor.
            Return Me.applicationIDField
        End Get
        Set
            ' Stored unchanged.
            Me.applicationIDField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Class ListApplications
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ProcessRequestCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The results array exactly as the base class received it. Element 0 is the Response return
    ''' value.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly, in practice the Service completion callbacks,
    ''' constructs these arguments.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class keeps the error, the cancelled flag and the user state, which drive
        ' RaiseExceptionIfNecessary.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference without copying it.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Response
        Get
            ' Throws before any cast: a TargetInvocationException wrapping Error if the call
            ' failed, or an InvalidOperationException if it was cancelled. Check Error and
            ' Cancelled first to avoid the throw.
            Me.RaiseExceptionIfNecessary
            ' Reached only on success. It casts element 0 and can yield Nothing if the reply had
            ' no body element.
            Return CType(Me.results(0),Response)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRequestObjectCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw results. Element 0 is the Request.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built only by the GetRequestObject completion callback.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class stores the error, the cancelled flag and the user state for the Result
        ' check.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Request
        Get
            ' Rethrows failure or cancellation before the cast.
            Me.RaiseExceptionIfNecessary
            ' Casts element 0 to Request.
            Return CType(Me.results(0),Request)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetFileListObjectCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw results. Element 0 is the FileList.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built only by the GetFileListObject completion callback.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class records the outcome flags.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As FileList
        Get
            ' Rethrows failure or cancellation first.
            Me.RaiseExceptionIfNecessary
            ' Casts element 0 to FileList.
            Return CType(Me.results(0),FileList)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetObjectSchemaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw results. Element 0 is the schema string.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built only by the GetObjectSchema completion callback.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class records the outcome flags.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Rethrows failure or cancellation first.
            Me.RaiseExceptionIfNecessary
            ' Casts element 0 to String. It may be Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetTransformationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw results. Element 0 is the Response.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built only by the GetTransformation completion callback.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class records the outcome flags.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Response
        Get
            ' Rethrows failure or cancellation first.
            Me.RaiseExceptionIfNecessary
            ' Casts element 0 to Response.
            Return CType(Me.results(0),Response)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetAuthorityObjectTypeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw results. Element 0 is a boxed Integer.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built only by the GetAuthorityObjectType completion callback.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class records the outcome flags.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            ' Unboxes element 0. Nothing would read as 0.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getAppIDGivenSubmissionIDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw results. Element 0 is a boxed Integer.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built only by the getAppIDGivenSubmissionID completion callback.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class records the outcome flags.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Integer
        Get
            ' Rethrows failure or cancellation first.
            Me.RaiseExceptionIfNecessary
            ' Unboxes element 0. Nothing would read as 0.
            Return CType(Me.results(0),Integer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LoginCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw results. Element 0 is the Token.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built only by the Login completion callback.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class records the outcome flags.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Token
        Get
            ' Rethrows failure or cancellation first, so a failed login never yields a Token here.
            Me.RaiseExceptionIfNecessary
            ' Casts element 0 to Token. It may be Nothing if the reply had no Token element.
            Return CType(Me.results(0),Token)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Enum DownloadType
    
    '''<remarks/>
    Apps
    
    '''<remarks/>
    SupportRequests
    
    '''<remarks/>
    OtherRequests
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub GetAuthorityObjectTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetAuthorityObjectTypeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub GetFileListObjectCompletedEventHandler(ByVal sender As Object, ByVal e As GetFileListObjectCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub GetObjectSchemaCompletedEventHandler(ByVal sender As Object, ByVal e As GetObjectSchemaCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub GetRequestObjectCompletedEventHandler(ByVal sender As Object, ByVal e As GetRequestObjectCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub GetTransformationCompletedEventHandler(ByVal sender As Object, ByVal e As GetTransformationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LoginCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub ProcessRequestCompletedEventHandler(ByVal sender As Object, ByVal e As ProcessRequestCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Enum Type
    
    '''<remarks/>
    Unknown
    
    '''<remarks/>
    ListObject
    
    '''<remarks/>
    UpdateObject
    
    '''<remarks/>
    AddObject
    
    '''<remarks/>
    UploadFile
    
    '''<remarks/>
    ListApplications
    
    '''<remarks/>
    DownloadFile
    
    '''<remarks/>
    DownloadApplication
    
    '''<remarks/>
    ReceiveXMLFile
    
    '''<remarks/>
    CreateApplicationDZA
    
    '''<remarks/>
    CreateDownloadList
    
    '''<remarks/>
    ValidateQueue
    
    '''<remarks/>
    UpdateTransformation
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mivovik.com/whirlwind")>  _
Public Enum XMLFileType
    
    '''<remarks/>
    PaymentRequest
    
    '''<remarks/>
    StatusUpdate
    
    '''<remarks/>
    NewApplications
    
    '''<remarks/>
    ApplicationAmendments
    
    '''<remarks/>
    OtherRequests
    
    '''<remarks/>
    SubmitToConsult
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub getAppIDGivenSubmissionIDCompletedEventHandler(ByVal sender As Object, ByVal e As getAppIDGivenSubmissionIDCompletedEventArgs)

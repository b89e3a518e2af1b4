' Stand-in for the web service that the library calls; no part of the library.
' A console program on HttpListener that answers the library's SOAP 1.1 calls from Service.xml.

Public Module Program
    Friend Const Ns As String = "http://www.mivovik.com/whirlwind"
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Sub Main(ByVal args() As String)
        Start(args(0))
        Console.WriteLine("Listening on " & args(0))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ' Starts the listener on a background thread; each request is answered in turn.
    Public Function Start(ByVal prefix As String) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Dim methods As New WebMethods()
        Dim worker As New Threading.Thread(
            Sub()
                Do While listener.IsListening
                    Try
                        Answer(listener.GetContext(), methods)
                    Catch ex As Exception When Not listener.IsListening
                    End Try
                Loop
            End Sub)
        worker.IsBackground = True
        worker.Start()
        Return listener
    End Function

    ' Finds the web method by the body element's name, reads its parameters and writes its result.
    Private Sub Answer(ByVal context As HttpListenerContext, ByVal methods As WebMethods)
        Dim output As New MemoryStream()
        Dim writer As XmlWriter = XmlWriter.Create(output, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
        writer.WriteStartElement("soap", "Envelope", SoapNs)
        writer.WriteStartElement("soap", "Body", SoapNs)
        Try
            Dim doc As New XmlDocument()
            doc.Load(context.Request.InputStream)
            Dim body As XmlElement = CType(doc.GetElementsByTagName("Body", SoapNs)(0), XmlElement)
            Dim invocation As XmlElement = body.ChildNodes.OfType(Of XmlElement)().First()
            Dim method As Reflection.MethodInfo = GetType(WebMethods).GetMethod(invocation.LocalName)
            If method Is Nothing Then Throw New InvalidOperationException("Unknown method " & invocation.LocalName)
            Dim values As New List(Of Object)
            For Each p As Reflection.ParameterInfo In method.GetParameters()
                Dim element As XmlElement = invocation(p.Name, Ns)
                values.Add(If(element Is Nothing, Nothing, Serializer(p.ParameterType, p.Name).Deserialize(New XmlNodeReader(element))))
            Next
            Dim result As Object
            Try
                result = method.Invoke(methods, values.ToArray())
            Catch ex As Reflection.TargetInvocationException
                Throw ex.InnerException
            End Try
            writer.WriteStartElement(invocation.LocalName & "Response", Ns)
            Serializer(method.ReturnType, invocation.LocalName & "Result").Serialize(writer, result)
            writer.WriteEndElement()
            context.Response.StatusCode = 200
        Catch ex As Exception
            writer.WriteStartElement("soap", "Fault", SoapNs)
            writer.WriteElementString("faultcode", "soap:Server")
            writer.WriteElementString("faultstring", ex.Message)
            writer.WriteElementString("detail", "")
            writer.WriteEndElement()
            context.Response.StatusCode = 500
        End Try
        writer.WriteEndDocument()
        writer.Flush()
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = output.Length
        output.WriteTo(context.Response.OutputStream)
        context.Response.Close()
    End Sub

    Private Function Serializer(ByVal type As System.Type, ByVal elementName As String) As XmlSerializer
        Return New XmlSerializer(type, New XmlRootAttribute(elementName) With {.Namespace = Ns})
    End Function
End Module

' The web methods, by the names and parameters that the library's Service class sends.
Public Class WebMethods
    Private ReadOnly data As New DataSet()
    Private ReadOnly authorityOfKey As New Dictionary(Of String, String)
    Private ReadOnly files As New Dictionary(Of String, Byte())
    Private ReadOnly transformations As New Dictionary(Of String, DataSet)

    Public Sub New()
        data.ReadXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Service.xml"))
    End Sub

    Public Function Login(ByVal userName As String, ByVal password As String) As Token
        Dim user As DataRow = Find("User", "UserName", userName)
        If user Is Nothing OrElse CStr(user("Password")) <> password Then Throw New Exception("Login refused for " & userName)
        Dim issued As New Token With {.Key = Guid.NewGuid().ToString()}
        authorityOfKey(issued.Key) = CStr(user("AuthorityId"))
        Return issued
    End Function

    Public Function ProcessRequest(ByVal token As Token, ByVal request As Request) As Response
        If token Is Nothing OrElse Not authorityOfKey.ContainsKey(token.Key) Then Throw New Exception("Token not issued")
        Dim authority As String = authorityOfKey(token.Key)
        Dim answer As New Response With {.Message = request.RequestType.ToString() & " received"}
        Select Case request.RequestType
            Case LADS_DC.WW_Webservice.Type.UploadFile
                files(request.FileName) = request.ObjFile
            Case LADS_DC.WW_Webservice.Type.DownloadFile
                If Not files.ContainsKey(request.FileName) Then Throw New Exception("No file " & request.FileName)
                answer.FileName = request.FileName
                answer.ObjFile = files(request.FileName)
            Case LADS_DC.WW_Webservice.Type.ListApplications
                answer.Dataset = Applications(authority, Nothing)
            Case LADS_DC.WW_Webservice.Type.DownloadApplication
                Dim id As String = request.DownloadApplication.ApplicationID.ToString()
                answer.Dataset = Applications(authority, id)
                If answer.Dataset.Tables(0).Rows.Count = 0 Then Throw New Exception("No application " & id)
            Case LADS_DC.WW_Webservice.Type.UpdateTransformation
                Dim t As Transformation = request.Transformation
                transformations(t.From & ">" & t.ToType) = t.DataSet
        End Select
        Return answer
    End Function

    Public Function GetRequestObject() As Request
        Return New Request()
    End Function

    Public Function GetFileListObject() As FileList
        Return New FileList()
    End Function

    ' The XSD of the library's class that the ObjectType row names.
    Public Function GetObjectSchema(ByVal objectType As Integer) As String
        Dim row As DataRow = Find("ObjectType", "ObjectType", objectType.ToString())
        If row Is Nothing Then Throw New Exception("Unknown object type " & objectType)
        Dim schemas As New XmlSchemas()
        Dim mapping = New XmlReflectionImporter().ImportTypeMapping(GetType(Token).Assembly.GetType(GetType(Token).Namespace & "." & CStr(row("Name")), True))
        Call New XmlSchemaExporter(schemas).ExportTypeMapping(mapping)
        Dim text As New StringWriter()
        schemas(Ns).Write(text)
        Return text.ToString()
    End Function

    Public Function GetTransformation(ByVal from As Integer, ByVal toType As Integer) As Response
        Dim kept As DataSet = Nothing
        If Not transformations.TryGetValue(from & ">" & toType, kept) Then Throw New Exception("No transformation from " & from & " to " & toType)
        Return New Response With {.Dataset = kept}
    End Function

    Public Function GetAuthorityObjectType() As Integer
        Return CInt(Find("ObjectType", "Name", "Authority")("ObjectType"))
    End Function

    Public Function getAppIDGivenSubmissionID(ByVal submissionID As String) As Integer
        Dim row As DataRow = Find("Application", "SubmissionID", submissionID)
        If row Is Nothing Then Throw New Exception("No submission " & submissionID)
        Return CInt(row("ApplicationID"))
    End Function

    Private Function Find(ByVal table As String, ByVal column As String, ByVal value As String) As DataRow
        Return data.Tables(table).Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) CStr(r(column)) = value)
    End Function

    ' The authority's Application rows, or only the one of applicationID when it is given.
    Private Function Applications(ByVal authority As String, ByVal applicationID As String) As DataSet
        Dim copy As New DataSet("Applications")
        copy.Tables.Add(data.Tables("Application").Clone())
        For Each row As DataRow In data.Tables("Application").Rows
            If CStr(row("AuthorityId")) = authority AndAlso (applicationID Is Nothing OrElse CStr(row("ApplicationID")) = applicationID) Then copy.Tables(0).ImportRow(row)
        Next
        Return copy
    End Function
End Class

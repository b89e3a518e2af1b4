' Each job of the library's Service class, called as a caller would, against the stand-in (stubs/Service).
Public Class StandInFixture
    Implements IDisposable

    Public ReadOnly Url As String
    Private ReadOnly listener As Net.HttpListener

    Public Sub New()
        ' Port 0 lets the OS pick a free loopback port; the probe reads it and then stops, so that
        ' the HttpListener can bind the same port.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        ' Start returns a listener that is already answering on a background thread, and its
        ' prefix covers every path. The Service.asmx path in Url is accepted by that prefix and
        ' otherwise unused, because Answer picks the method from the body element's name.
        listener = Program.Start("http://127.0.0.1:" & port & "/")
        Url = "http://127.0.0.1:" & port & "/Service.asmx"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing makes IsListening false, so the worker's failing GetContext is swallowed by its
        ' exception filter and its loop ends.
        listener.Close()
    End Sub
End Class

Public Class ServiceTests
    Implements IClassFixture(Of StandInFixture)

    Private ReadOnly client As Service

    Public Sub New(ByVal fixture As StandInFixture)
        client = New Service With {.Url = fixture.Url}
    End Sub

    Private Function Send(ByVal request As Request) As Response
        Return client.ProcessRequest(client.Login("alice", "alice-pw"), request)
    End Function

    <Fact>
    Public Sub LoginIssuesAKeyThatProcessRequestAccepts()
        Dim token As Token = client.Login("alice", "alice-pw")
        ' A new Request's RequestType is Unknown, which matches no case in ProcessRequest, so only
        ' the Message comes back.
        Assert.Equal("Unknown received", client.ProcessRequest(token, New Request()).Message)
    End Sub

    <Fact>
    Public Sub UploadedFileComesBackOnDownload()
        ' 250 and 255 check that bytes above 127 survive the base64 round trip.
        Dim bytes As Byte() = {0, 1, 2, 250, 255}
        Send(New Request With {.RequestType = LADS_DC.WW_Webservice.Type.UploadFile, .FileName = "plan.pdf", .ObjFile = bytes})
        Dim answer As Response = Send(New Request With {.RequestType = LADS_DC.WW_Webservice.Type.DownloadFile, .FileName = "plan.pdf"})
        Assert.Equal("plan.pdf", answer.FileName)
        Assert.Equal(bytes, answer.ObjFile)
    End Sub

    <Fact>
    Public Sub ApplicationsAreThoseOfTheTokensAuthority()
        Dim listed As DataTable = Send(New Request With {.RequestType = LADS_DC.WW_Webservice.Type.ListApplications}).Dataset.Tables(0)
        Assert.Equal({101, 102}, listed.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("ApplicationID"))))
        Dim one As New Request With {.RequestType = LADS_DC.WW_Webservice.Type.DownloadApplication, .DownloadApplication = New DownloadApplication With {.ApplicationID = 102}}
        Assert.Equal("New garage", Send(one).Dataset.Tables(0).Rows(0)("Description"))
    End Sub

    <Fact>
    Public Sub GetRequestObjectAndGetFileListObjectGiveNewObjects()
        Assert.Equal(LADS_DC.WW_Webservice.Type.Unknown, client.GetRequestObject().RequestType)
        Assert.Null(client.GetFileListObject().Dataset)
    End Sub

    <Fact>
    Public Sub GetObjectSchemaDescribesTheNamedClass()
        Dim schema As String = client.GetObjectSchema(client.GetAuthorityObjectType())
        Assert.Contains("<xs:complexType name=""Authority"">", schema)
        Assert.Contains("name=""PreferredDeliveryMechanism""", schema)
    End Sub

    <Fact>
    Public Sub TransformationKeptByUpdateComesBack()
        Dim data As New DataSet("Map")
        data.Tables.Add("Field").Columns.Add("Source")
        data.Tables(0).Rows.Add("Name")
        Send(New Request With {.RequestType = LADS_DC.WW_Webservice.Type.UpdateTransformation, .Transformation = New Transformation With {.From = 3, .ToType = 4, .DataSet = data}})
        Assert.Equal("Name", client.GetTransformation(3, 4).Dataset.Tables("Field").Rows(0)("Source"))
    End Sub

    <Fact>
    Public Sub AppIDIsThatOfTheSubmission()
        Assert.Equal(102, client.getAppIDGivenSubmissionID("SUB-0002"))
    End Sub

    <Fact>
    Public Sub AsynchronousCallRaisesItsCompletedEvent()
        Dim done As New Threading.ManualResetEvent(False)
        Dim result As Integer
        AddHandler client.getAppIDGivenSubmissionIDCompleted, Sub(sender, e)
                                                                   result = e.Result
                                                                   done.Set()
                                                               End Sub
        client.getAppIDGivenSubmissionIDAsync("SUB-0003")
        Assert.True(done.WaitOne(10000))
        ' getAppIDGivenSubmissionID takes no token, so a submission outside alice's authority is
        ' still found.
        Assert.Equal(201, result)
    End Sub

    <Fact>
    Public Sub RefusedLoginAndUnissuedKeyComeBackAsSoapException()
        Assert.Contains("Login refused for alice", Assert.Throws(Of SoapException)(Function() client.Login("alice", "wrong")).Message)
        Dim never As New Token With {.Key = "never-issued"}
        Assert.Contains("Token not issued", Assert.Throws(Of SoapException)(Function() client.ProcessRequest(never, New Request())).Message)
    End Sub
End Class

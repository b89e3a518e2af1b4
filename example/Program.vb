' Example: Example.exe URL USER PASSWORD — logs in, lists the applications of the user's authority
' and looks up the application ID of the first one's submission.
Module Program
    Sub Main(ByVal args() As String)
        Dim client As New Service With {.Url = args(0)}
        Dim token As Token = client.Login(args(1), args(2))
        Dim request As New Request With {.RequestType = LADS_DC.WW_Webservice.Type.ListApplications}
        Dim applications As DataTable = client.ProcessRequest(token, request).Dataset.Tables(0)
        For Each row As DataRow In applications.Rows
            Console.WriteLine(String.Join(" | ", row.ItemArray))
        Next
        Dim submissionID As String = CStr(applications.Rows(0)("SubmissionID"))
        Console.WriteLine("Application ID of " & submissionID & ": " & client.getAppIDGivenSubmissionID(submissionID))
    End Sub
End Module

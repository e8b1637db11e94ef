' Starts the site with the README's start command on a loopback port of its own, for all the tests.
Public Class HostFixture
    Implements IDisposable

    Public Const Port As Integer = 8090
    Public Shared ReadOnly Root As String = FindRoot()
    Private ReadOnly Site As Process

    Public Sub New()
        Site = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Root, "stubs", "host", "start") & """ " & Port) With {.UseShellExecute = False})
        For Attempt As Integer = 1 To 240
            ' Mono's own answer for "/", past nginx's sign-in: the FastCGI server is up too
            If New Client("admin").Get("/").Status = 404 Then Exit For
            Threading.Thread.Sleep(500)
        Next
    End Sub

    Private Shared Function FindRoot() As String
        Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(Folder, "stubs"))
            Folder = Path.GetDirectoryName(Folder.TrimEnd("/"c))
        End While
        Return Folder
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim PidFile As String = Path.Combine(Root, ".run", CStr(Port), "nginx.pid")
        If File.Exists(PidFile) Then Process.Start("kill", "-QUIT " & File.ReadAllText(PidFile).Trim()).WaitForExit()
        Site.WaitForExit(20000)
    End Sub
End Class

<CollectionDefinition("Host")>
Public Class HostCollection
    Implements ICollectionFixture(Of HostFixture)
End Class

' One user's visit to the site: keeps the session cookie and the page's hidden fields, and posts
' back as the page's AJAX client does.
Public Class Client
    Public Const PagePath As String = "/admin/powershellscripts/discovery/testscript.aspx"
    Private ReadOnly User As String
    Private ReadOnly Cookies As New CookieContainer()
    Private ReadOnly HiddenFields As New Dictionary(Of String, String)()
    Private Url As String
    Public Status As Integer
    Public Location As String
    Public Body As String

    Public Sub New(ByVal User As String)
        Me.User = User
    End Sub

    Public Function Open(ByVal ScriptID As String) As Client
        Return [Get](PagePath & "?ScriptID=" & ScriptID)
    End Function

    Public Function [Get](ByVal PathAndQuery As String) As Client
        Url = "http://127.0.0.1:" & HostFixture.Port & PathAndQuery
        Send(Nothing)
        For Each Field As Match In Regex.Matches(Body, "<input type=""hidden"" name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            HiddenFields(Field.Groups(1).Value) = WebUtility.HtmlDecode(Field.Groups(2).Value)
        Next
        Return Me
    End Function

    ' Clicks a button of the page, with the fields given as name, value pairs; returns Script Output.
    Public Function Click(ByVal Button As String, ParamArray Fields As String()) As String
        Dim Form As New Dictionary(Of String, String)(HiddenFields)
        Form("RadScriptManager1") = Button & "Panel|" & Button
        Form("__EVENTTARGET") = Button
        Form("__ASYNCPOST") = "true"
        For i As Integer = 0 To Fields.Length - 1 Step 2
            Form(Fields(i)) = Fields(i + 1)
        Next
        Send(String.Join("&", Form.Select(Function(Field) Uri.EscapeDataString(Field.Key) & "=" & Uri.EscapeDataString(Field.Value))))
        For Each Field As Match In Regex.Matches(Body, "\|hiddenField\|(__\w+)\|([^|]*)\|")
            HiddenFields(Field.Groups(1).Value) = Field.Groups(2).Value
        Next
        Return Results
    End Function

    Public ReadOnly Property Results As String
        Get
            Return WebUtility.HtmlDecode(Regex.Match(Body, "id=""Results""[^>]*>\r?\n(.*?)</textarea>", RegexOptions.Singleline).Groups(1).Value)
        End Get
    End Property

    Public ReadOnly Property EditorText As String
        Get
            Return WebUtility.HtmlDecode(Regex.Match(Body, "<div id=""editor"">(.*?)</div>", RegexOptions.Singleline).Groups(1).Value)
        End Get
    End Property

    Private Sub Send(ByVal Form As String)
        Dim Request As HttpWebRequest = CType(WebRequest.Create(Url), HttpWebRequest)
        Request.AllowAutoRedirect = False
        Request.CookieContainer = Cookies
        Request.Timeout = 120000
        If User IsNot Nothing Then Request.Headers("Authorization") = "Basic " & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(User & ":" & User))
        If Form IsNot Nothing Then
            Request.Method = "POST"
            Request.ContentType = "application/x-www-form-urlencoded; charset=utf-8"
            Request.Headers("X-MicrosoftAjax") = "Delta=true"
            Dim Bytes As Byte() = Text.Encoding.UTF8.GetBytes(Form)
            Using Stream As Stream = Request.GetRequestStream()
                Stream.Write(Bytes, 0, Bytes.Length)
            End Using
        End If
        Dim Response As HttpWebResponse
        Try
            Response = CType(Request.GetResponse(), HttpWebResponse)
        Catch Failure As WebException When Failure.Response IsNot Nothing
            Response = CType(Failure.Response, HttpWebResponse)
        Catch Failure As WebException
            Status = 0
            Body = ""
            Return
        End Try
        Using Response
            Status = CInt(Response.StatusCode)
            Location = If(Response.Headers("Location") Is Nothing, Nothing, New Uri(New Uri(Url), Response.Headers("Location")).AbsolutePath)
            Body = New StreamReader(Response.GetResponseStream()).ReadToEnd()
        End Using
    End Sub
End Class

' Changes the site's data file for one test, and puts it back after.
Public Class DataChange
    Implements IDisposable

    Private Shared ReadOnly DataFile As String = Path.Combine(HostFixture.Root, "src", "App_Data", "Database.xml")
    Private ReadOnly Original As String = File.ReadAllText(DataFile)

    Public Sub New(ByVal Pattern As String, ByVal Replacement As String)
        Assert.Matches(Pattern, Original)
        File.WriteAllText(DataFile, Regex.Replace(Original, Pattern, Replacement))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.WriteAllText(DataFile, Original)
    End Sub
End Class

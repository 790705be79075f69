Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' Serves the built site (site.sh: fastcgi-mono-server4 + nginx on 127.0.0.1:18080) for the tests of
''' the page, with a client that has signed in through the stand-in; ends both processes at the end.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    Public Const Root As String = "http://127.0.0.1:18080"
    ''' <summary>
    ''' The working folder for site.sh, holding the pid files and fastcgi.log read below.
    ''' </summary>
    Private ReadOnly state As String = Path.Combine(Path.GetTempPath(), "dlremarks-test-site")
    ''' <summary>
    ''' Created when the fixture is built, before the constructor signs it in.
    ''' </summary>
    Public ReadOnly Client As HttpClient = NewClient()

    Public Sub New()
        ' Ports 18080 and 19000 and the state folder are passed; a non-zero exit counts as
        ' failure.
        If Shell("bash", Path.Combine(RepoRoot, "site.sh"), "18080", "19000", state) <> 0 Then
            ' Ending the processes that did start before throwing keeps none running after a
            ' failed start.
            Dispose()
            Throw New InvalidOperationException("The site did not start: " & File.ReadAllText(Path.Combine(state, "fastcgi.log")))
        End If
        ' Signs in as tester of hospital H1. The redirect is not followed, but the session cookie
        ' stays in Client's container.
        Fetch(Client, "/stubs/SignIn.axd?UserId=tester&HoCode=H1&ReturnUrl=%2f")
    End Sub

    Private Shared Function Shell(program As String, ParamArray args() As String) As Integer
        ' Each argument is wrapped in double quotes so a path with spaces stays one argument, and
        ' the call blocks until exit.
        Using p As Process = Process.Start(New ProcessStartInfo(program, String.Join(" ", args.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False})
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    Public Shared Function NewClient() As HttpClient
        ' Redirects are not followed, so tests can see the 302 and its Location. Each client keeps
        ' its own cookies and so its own session.
        Return New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer})
    End Function

    ''' <summary>
    ''' GETs url, or, with a page, posts that page's form back to url as a browser would (every
    ''' enabled field with its value, checked boxes and selected options only) with fields changed.
    ''' Returns the response; its body is read into Body.
    ''' </summary>
    Public Shared Function Fetch(client As HttpClient, url As String, Optional page As String = Nothing, Optional fields As IDictionary(Of String, String) = Nothing) As HttpResponseMessage
        Dim response As HttpResponseMessage
        If page Is Nothing Then
            response = client.GetAsync(Root & url).Result
        Else
            Dim form As New Dictionary(Of String, String)
            ' Group 1 holds input attributes, 2 and 3 a textarea's attributes and text, 4 and 5 a
            ' select's. Singleline lets the body span lines.
            For Each m As Match In Regex.Matches(page, "<input\b([^>]*)>|<textarea\b([^>]*)>(.*?)</textarea>|<select\b([^>]*)>(.*?)</select>", RegexOptions.Singleline)
                Dim attrs As Dictionary(Of String, String) = Attributes(m.Groups(1).Value & m.Groups(2).Value & m.Groups(4).Value)
                ' The disabled check only sees disabled="..." written with a value, since
                ' Attributes reads only quoted pairs.
                If Not attrs.ContainsKey("name") OrElse attrs.ContainsKey("disabled") Then Continue For
                Dim type As String = If(attrs.ContainsKey("type"), attrs("type"), "text")
                Dim value As String = If(attrs.ContainsKey("value"), attrs("value"), "")
                If m.Groups(2).Success Then value = WebUtility.HtmlDecode(m.Groups(3).Value)
                If m.Groups(4).Success Then
                    Dim options = Regex.Matches(m.Groups(5).Value, "<option\b([^>]*)>").Cast(Of Match)().Select(Function(o) Attributes(o.Groups(1).Value)).ToList()
                    ' The selected option is used, otherwise the first one, as a browser does; an
                    ' empty select gives "".
                    Dim chosen = If(options.FirstOrDefault(Function(o) o.ContainsKey("selected")), options.FirstOrDefault())
                    value = If(chosen Is Nothing, "", chosen("value"))
                ElseIf type = "button" OrElse type = "submit" OrElse type = "image" OrElse (type = "checkbox" AndAlso Not attrs.ContainsKey("checked")) Then
                    Continue For
                End If
                form(attrs("name")) = value
            Next
            If fields IsNot Nothing Then
                For Each field In fields
                    form(field.Key) = field.Value
                Next
            End If
            response = client.PostAsync(Root & url, New FormUrlEncodedContent(form)).Result
        End If
        ' Buffering the content lets Body read it after this method returns.
        response.Content.LoadIntoBufferAsync().Wait()
        Return response
    End Function

    Public Shared Function Body(response As HttpResponseMessage) As String
        Return response.Content.ReadAsStringAsync().Result
    End Function

    Private Shared Function Attributes(tag As String) As Dictionary(Of String, String)
        ' Only name="value" pairs are read; for a repeated attribute the first wins, and values
        ' are HTML-decoded.
        Return Regex.Matches(tag, "([\w-]+)=""([^""]*)""").Cast(Of Match)().GroupBy(Function(a) a.Groups(1).Value).
            ToDictionary(Function(g) g.Key, Function(g) WebUtility.HtmlDecode(g.First().Groups(2).Value))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ends each process named by a pid file and removes the file; without the folder there is
        ' nothing to do.
        For Each pidFile As String In If(Directory.Exists(state), Directory.GetFiles(state, "*.pid"), {})
            Shell("kill", File.ReadAllText(pidFile).Trim())
            File.Delete(pidFile)
        Next
    End Sub
End Class

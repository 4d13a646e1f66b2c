Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports Xunit

''' <summary>
''' The site as the README's start command serves it, for the tests of one class; its whole process tree is
''' stopped after them.
''' </summary>
Public Class Site
    Implements IDisposable

    ''' <summary>
    ''' Four levels up from the test assembly's folder; the start script and the source htm file are
    ''' both found from here.
    ''' </summary>
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", ".."))
    Public ReadOnly Client As New HttpClient With {.BaseAddress = New Uri("http://127.0.0.1:8080/")}
    ''' <summary>
    ''' Field initializers run before the constructor body, so the server is already starting when
    ''' the polling loop begins.
    ''' </summary>
    Private ReadOnly server As Process = Process.Start(Path.Combine(Root, "start"))

    Public Sub New()
        ' nginx answers 502 until Mono's FastCGI server takes requests.
        For attempt = 1 To 240
            ' Refused connections surface from Result as AggregateException and are swallowed, so
            ' the loop retries. After 240 tries of 500 ms, about two minutes, the constructor
            ' returns anyway.
            Try
                If Client.GetAsync("Office.aspx").Result.StatusCode <> HttpStatusCode.BadGateway Then Exit For
            Catch ex As AggregateException
            End Try
            Threading.Thread.Sleep(500)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kill(True) stops the start process's children too, and the client is disposed only after
        ' the tree has exited.
        server.Kill(True)
        server.WaitForExit()
        Client.Dispose()
    End Sub
End Class

''' <summary>
''' xUnit builds one Site for all tests in this class and passes it to each instance.
''' </summary>
Public Class OfficePageTests
    Implements IClassFixture(Of Site)

    Private ReadOnly site As Site

    Public Sub New(site As Site)
        Me.site = site
    End Sub

    <Fact>
    Public Sub RendersInsideTheMasterPage()
        Dim response = site.Client.GetAsync("Office.aspx").Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Dim body = response.Content.ReadAsStringAsync().Result
        Dim stringResource = File.ReadAllText(Path.Combine(Site.Root, "src", "Office.aspx.htm")).Substring(0, 1853)
        Dim lastLiteral = "    </table></td>" & vbCrLf & "  </tr>" & vbCrLf & "  <tr>" & vbCrLf & "    <td>&nbsp;</td>" & vbCrLf & "  </tr>" & vbCrLf & "</table>"
        Dim parts = {"<head>", ".style1", "</head>", "<form", stringResource, "<h3>Contact</h3>", "<h3>News</h3>", lastLiteral, "</form>"}
        ' IndexOf gives each part's first occurrence. Equality with the sorted copy means the
        ' parts appear in the listed order.
        Dim places = parts.Select(Function(part) body.IndexOf(part, StringComparison.Ordinal)).ToArray()
        Assert.DoesNotContain(-1, places)
        Assert.Equal(places.OrderBy(Function(place) place), places)
    End Sub

    <Fact>
    Public Sub RefusesMarkupInTheQueryString()
        ' ASP.NET request validation rejects "<script>" in the query string, so the error page
        ' names the exception.
        Dim response = site.Client.GetAsync("Office.aspx?q=" & Uri.EscapeDataString("<script>")).Result
        Assert.Equal(HttpStatusCode.InternalServerError, response.StatusCode)
        Assert.Contains("HttpRequestValidationException", response.Content.ReadAsStringAsync().Result)
    End Sub
End Class

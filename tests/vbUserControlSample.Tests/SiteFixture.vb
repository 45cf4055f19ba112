Imports System.IO
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' Runs the README start command, waits until WebForm1.aspx answers, and ends the whole process tree afterwards.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    ''' <summary>
    ''' Loopback address and port the fixture polls at startup and that every GET and POST in the
    ''' tests goes to.
    ''' </summary>
    Public Const PageUrl As String = "http://127.0.0.1:8080/WebForm1.aspx"
    Public ReadOnly Client As New HttpClient()
    Private ReadOnly site As Process

    Public Sub New()
        Dim root As String = AppContext.BaseDirectory
        ' Climbs from the test output folder one parent at a time until a folder holding start.sh
        ' is found; TrimEnd drops a trailing separator so GetDirectoryName moves to the parent
        ' rather than returning the same folder.
        Do Until File.Exists(Path.Combine(root, "start.sh"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        site = Process.Start(New ProcessStartInfo("bash", Path.Combine(root, "start.sh")) With {.WorkingDirectory = root})
        Dim deadline As DateTime = DateTime.Now.AddMinutes(5)
        Do
            Try
                ' While the site is still starting, a failed connection surfaces as an
                ' AggregateException from Result and is ignored, so polling continues once a
                ' second.
                If Client.GetAsync(PageUrl).Result.IsSuccessStatusCode Then Exit Do
            Catch ex As AggregateException
            End Try
            ' Startup fails if the script's process has ended or five minutes have passed without
            ' a successful answer.
            If site.HasExited OrElse DateTime.Now > deadline Then Throw New InvalidOperationException("the site did not start")
            Threading.Thread.Sleep(1000)
        Loop
    End Sub

    Public Function GetPage() As String
        Return Client.GetStringAsync(PageUrl).Result
    End Function

    ''' <summary>Posts the form back as a browser does: the page's hidden fields and the given ones.</summary>
    Public Function PostBack(ByVal page As String, ByVal fields As Dictionary(Of String, String)) As String
        Dim form As New Dictionary(Of String, String)(fields)
        ' Carries over every double-underscore hidden field, such as view state, from the given
        ' page and overrides same-named entries in fields, which is what lets control state
        ' survive from one response to the next post.
        For Each m As Match In Regex.Matches(page, "name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            form(m.Groups(1).Value) = m.Groups(2).Value
        Next
        Return Client.PostAsync(PageUrl, New FormUrlEncodedContent(form)).Result.Content.ReadAsStringAsync().Result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kill(True) ends the whole process tree, so processes started by the script stop too.
        site.Kill(True)
        site.WaitForExit()
    End Sub
End Class

Imports System.Net.Http
Imports System.Web.Script.Serialization

''' <summary>
''' The page's script in headless Chromium (Debian's chromium and chromium-driver), driven over the
''' WebDriver protocol, on the host that tests/run starts (SITE_URL).
''' </summary>
Public Class BrowserTests
    Implements IDisposable

    Private Shared ReadOnly Json As New JavaScriptSerializer
    ''' <summary>
    ''' Each test instance starts its own chromedriver on port 9515; Dispose kills it.
    ''' </summary>
    Private ReadOnly driver As Process = Process.Start(New ProcessStartInfo("chromedriver", "--port=9515") With {.UseShellExecute = False})
    Private ReadOnly client As New HttpClient With {.BaseAddress = New Uri("http://127.0.0.1:9515/")}
    Private ReadOnly session As String

    ''' <summary>
    ''' Waits for the driver to start by trying status up to 50 times, sleeping 200 ms after each
    ''' refused connection (about ten seconds). .Result wraps the socket failure in an
    ''' AggregateException.
    ''' </summary>
    Public Sub New()
        For attempt As Integer = 1 To 50
            Try
                If client.GetAsync("status").Result.IsSuccessStatusCode Then Exit For
            Catch ex As AggregateException
                Threading.Thread.Sleep(200)
            End Try
        Next
        Dim chrome As New Dictionary(Of String, Object) From {{"goog:chromeOptions", New With {.binary = "/usr/bin/chromium",
            .args = {"--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run", "--disable-background-networking", "--disable-component-update", "--disable-sync"}}}}
        ' The new-session reply carries sessionId. Keeping session/<id> lets every later call
        ' append its endpoint, as in session/<id>/element.
        session = "session/" & Command("session", New With {.capabilities = New With {.alwaysMatch = chrome}})("sessionId")
        ' An implicit wait of 10000 ms lets each element lookup wait up to ten seconds, for
        ' example while the sign-in redirect loads the page.
        Command(session & "/timeouts", New With {.implicit = 10000})
    End Sub

    ''' <summary>
    ''' Posts body as JSON and returns the value member that every WebDriver reply carries. An error
    ''' reply's value is returned like any other, so a failed step shows up later as a wrong result.
    ''' </summary>
    Private Function Command(ByVal path As String, ByVal body As Object) As Object
        Dim response As HttpResponseMessage = client.PostAsync(path, New StringContent(Json.Serialize(body))).Result
        Return Json.Deserialize(Of Dictionary(Of String, Object))(response.Content.ReadAsStringAsync().Result)("value")
    End Function

    Private Function Find(ByVal css As String) As String
        ' The element reference comes back under the WebDriver standard's element key.
        Return Command(session & "/element", New With {.using = "css selector", .value = css})("element-6066-11e4-a52e-4f735466cecf")
    End Function

    ''' <summary>
    ''' Finds the element again before each click. The test counts on repeated clicks, e.g. two on
    ''' #p1treated read back as No.
    ''' </summary>
    Private Sub Click(ByVal css As String, Optional ByVal times As Integer = 1)
        For i As Integer = 1 To times
            Command(session & "/element/" & Find(css) & "/click", New Dictionary(Of String, Object))
        Next
    End Sub

    Private Sub Type(ByVal css As String, ByVal text As String)
        ' New With {text} names the property text, the field the WebDriver value endpoint reads.
        Command(session & "/element/" & Find(css) & "/value", New With {text})
    End Sub

    Private Function Run(ByVal script As String) As Object
        Return Command(session & "/execute/sync", New With {script, .args = New Object() {}})
    End Function

    <Fact>
    Public Sub ObstetricRowsFilledByClickingAndChoosingComeBackSaved()
        ' A fresh visit number on each run, so the page starts without a stored record.
        Dim url As String = Environment.GetEnvironmentVariable("SITE_URL") & "/EMR/InfertilityMedical.aspx?PT_NO=P0001&VisitNo=" & Guid.NewGuid().ToString("N") & "&DoCode=D01&OPIP=OP&VisitDate=01/12/2026"
        Command(session & "/url", New With {url})
        ' With no session yet, the page redirects to the sign-in form; submitting it returns to
        ' url.
        Type("input[name=UserCode]", "U1")
        Click("button[type=submit]")
        Type("#txthusname", "Rajesh Menon")
        Click("#p1spontconception")
        Click("#p1treated", 2)
        Click("#p1upt")
        Click("#p1selscan option[value=FH]")
        Click("#p1sex", 4)
        Click("#selp1age option[value='4']")
        Click("#p2spontconception", 2)
        Click("#p2upt", 2)
        ' Alt+S (the WebDriver key U+E00A held down) in the husband's name field, as the button's label says.
        Type("#txthusname", ChrW(&HE00A) & "s")
        Dim saved As Stopwatch = Stopwatch.StartNew()
        ' Polls every 100 ms for the save message and gives up after ten seconds; the assertion
        ' after the reload is what fails.
        Do Until Run("return $('#divSaveMessage').is(':visible');") OrElse saved.Elapsed.TotalSeconds > 10
            Threading.Thread.Sleep(100)
        Loop

        Command(session & "/url", New With {url})
        ' Reads the nine fields in order and joins them with spaces. Yes, No, +, FH, M, 4, No, -
        ' and an empty selp2age give Yes No + FH M 4 No - (with a trailing space), and the replace
        ' puts | between the two rows.
        Assert.Equal("Yes No + FH M 4 | No - ", Run("return $.map(['p1spontconception', 'p1treated', 'p1upt', 'p1selscan', 'p1sex', 'selp1age', 'p2spontconception', 'p2upt', 'selp2age']," &
                                                 " function (id) { return $('#' + id).val(); }).join(' ').replace(' 4 ', ' 4 | ');"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit makes a new instance per test, so each test's browser session is deleted and its
        ' driver stopped here.
        client.DeleteAsync(session).Wait()
        driver.Kill()
    End Sub
End Class

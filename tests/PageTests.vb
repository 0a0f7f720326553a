Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' The page through the real host that tests/run starts (SITE_URL), posting as a browser does: every
''' field that the form rendered and a browser would send, with the partial post back of btSave.
''' </summary>
Public Class PageTests
    Private Shared ReadOnly Site As String = Environment.GetEnvironmentVariable("SITE_URL")
    ''' <summary>
    ''' The cookie container keeps the session cookie from sign-in for every later request.
    ''' Redirects are not followed, so a 302 stays visible to the asserts.
    ''' </summary>
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = False})
    Private ReadOnly visitNo As String = Guid.NewGuid().ToString("N")

    Public Sub New()
        ' Signs in as U1 before each test. Found is the redirect to ReturnUrl that follows storing
        ' the UserCode.
        Dim signIn As HttpResponseMessage = client.PostAsync(Site & "/SignIn.aspx?ReturnUrl=%2f", New FormUrlEncodedContent({New KeyValuePair(Of String, String)("UserCode", "U1")})).Result
        Assert.Equal(HttpStatusCode.Found, signIn.StatusCode)
    End Sub

    Private Function Url(ByVal ptNo As String, Optional ByVal visitDate As String = "01/12/2026") As String
        Return Site & "/EMR/InfertilityMedical.aspx?PT_NO=" & ptNo & "&VisitNo=" & visitNo & "&DoCode=D01&OPIP=OP&VisitDate=" & visitDate
    End Function

    Private Function Open(ByVal address As String) As String
        Dim response As HttpResponseMessage = client.GetAsync(address).Result
        ' Only 200 passes, so a redirect to sign-in fails the test here.
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return response.Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>What a browser posts of the form: no disabled field, no button, only checked boxes.</summary>
    Private Shared Function Fields(ByVal html As String) As Dictionary(Of String, String)
        Dim posted As New Dictionary(Of String, String)
        ' Group 1 is the tag, group 2 its attributes and group 3 the content up to the matching
        ' close tag, which only textarea and select have. For an input, the optional part finds no
        ' </input> and stays empty.
        For Each field As Match In Regex.Matches(html, "<(input|textarea|select)\b([^>]*)>(?:(.*?)</\1>)?", RegexOptions.Singleline)
            Dim attributes As String = field.Groups(2).Value
            Dim name As String = Attribute(attributes, "name")
            Dim type As String = Attribute(attributes, "type")
            ' Skips what a browser leaves out of a post: unnamed fields, disabled ones, type
            ' button, and unchecked boxes or radios.
            If name Is Nothing OrElse attributes.Contains("disabled=") OrElse type = "button" OrElse
               ((type = "checkbox" OrElse type = "radio") AndAlso Not attributes.Contains("checked=")) Then Continue For
            Select Case field.Groups(1).Value
                ' A checked box with no value posts on, as browsers do; any other input without a
                ' value posts empty text.
                Case "input" : posted(name) = If(Attribute(attributes, "value"), If(type = "checkbox", "on", ""))
                ' HTML drops a newline right after <textarea>, so it is trimmed before decoding,
                ' as a browser would post the text.
                Case "textarea" : posted(name) = WebUtility.HtmlDecode(field.Groups(3).Value.TrimStart(ControlChars.Cr, ControlChars.Lf))
                Case "select"
                    ' The first option with selected in its tag wins. With none, the first value
                    ' in the list is taken, matching a browser posting the first option.
                    Dim selected As Match = Regex.Match(field.Groups(3).Value, "<option\b([^>]*selected[^>]*)>")
                    posted(name) = If(Attribute(If(selected.Success, selected.Groups(1).Value, field.Groups(3).Value), "value"), "")
            End Select
        Next
        Return posted
    End Function

    Private Shared Function Attribute(ByVal attributes As String, ByVal name As String) As String
        ' Matches name="..." as a whole word; e.g. value in id="txtwifeage" value="31" gives 31.
        ' An absent attribute gives Nothing.
        Dim found As Match = Regex.Match(attributes, "\b" & name & "=""([^""]*)""")
        Return If(found.Success, WebUtility.HtmlDecode(found.Groups(1).Value), Nothing)
    End Function

    ''' <summary>Clicks Save on the page that address shows, with these changes to its fields (Nothing removes one); the partial page that comes back.</summary>
    Private Function Save(ByVal address As String, ByVal ParamArray changes() As String) As String
        ' Starts from what the page has just rendered, so its hidden state fields go back with the
        ' post as a browser's would.
        Dim posted As Dictionary(Of String, String) = Fields(Open(address))
        For i As Integer = 0 To changes.Length - 1 Step 2
            ' Changes come in name and value pairs. For example, p2spontconception with "" posts
            ' the field empty, while Nothing drops it from the post.
            If changes(i + 1) Is Nothing Then posted.Remove(changes(i)) Else posted(changes(i)) = changes(i + 1)
        Next
        ' These three fields and the X-MicrosoftAjax header make an ASP.NET AJAX partial post back
        ' of UpdatePanel1 raised by btSave. The answer is delta text, in which the tests look for
        ' the page's script calls.
        posted("ScriptManager1") = "UpdatePanel1|btSave"
        posted("__EVENTTARGET") = "btSave"
        posted("__ASYNCPOST") = "true"
        Dim request As New HttpRequestMessage(HttpMethod.Post, address) With {.Content = New FormUrlEncodedContent(posted)}
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Return client.SendAsync(request).Result.Content.ReadAsStringAsync().Result
    End Function

    Private Shared Function Input(ByVal html As String, ByVal id As String) As String
        ' Gives the first input tag with that id, or empty text when there is none, so Value gives
        ' Nothing and Checked False.
        Return Regex.Match(html, "<input\b[^>]*\bid=""" & id & """[^>]*>").Value
    End Function

    Private Shared Function Value(ByVal html As String, ByVal id As String) As String
        Return Attribute(Input(html, id), "value")
    End Function

    Private Shared Function Checked(ByVal html As String, ByVal id As String) As Boolean
        Return Input(html, id).Contains("checked=")
    End Function

    ''' <summary>Fills the obstetric row n as the page's script does: the visible cell and its hidden field.</summary>
    Private Shared Function Row(ByVal n As Integer, ByVal spontaneous As String, ByVal scan As String, ByVal age As String) As String()
        ' Spontaneous and scan go to both the visible cell and its hidden field, as do UPT + and
        ' sex F; age goes only to hdnp{n}age. The hidden name uses spconception where the cell
        ' uses spontconception.
        Return {"p" & n & "spontconception", spontaneous, "hdnp" & n & "spconception", spontaneous, "hdnp" & n & "scan", scan, "p" & n & "selscan", scan,
                "hdnp" & n & "upt", "+", "p" & n & "upt", "+", "hdnp" & n & "sex", "F", "p" & n & "sex", "F", "hdnp" & n & "age", age}
    End Function

    <Fact>
    Public Sub OpeningAVisitFillsTheWifeOrTheHusbandFromThePatient()
        ' A woman patient fills the wife's name and age and leaves the husband's empty; a man
        ' fills the reverse.
        Dim woman As String = Open(Url("P0001"))
        Assert.Equal({"Anita Menon", "31", Nothing}, {Value(woman, "txtwifename"), Value(woman, "txtwifeage"), Value(woman, "txthusname")})
        Dim man As String = Open(Url("P0002"))
        Assert.Equal({"Rajesh Menon", "36", Nothing}, {Value(man, "txthusname"), Value(man, "txthusage"), Value(man, "txtwifename")})
    End Sub

    <Fact>
    Public Sub SaveStoresANewRecordThatOpensAgainAndSaveAgainReplacesIt()
        Dim answer As String = Save(Url("P0001"), {"txthusname", "Rajesh Menon", "ftype", "12", "txtlmp", "20/11/2026", "chkdm", "on", "txtdm", "Type 2",
                                                   "chkill", "on", "txtotherillness", "Mother's asthma", "pain", "S", "clot", "H"}.
                                                   Concat(Row(1, "Yes", "FH", "4")).Concat(Row(2, "No", "Molar", "")).Concat(Row(6, "Yes", "Left Ectopic", "")).ToArray())
        ' On success, the partial answer calls ShowSuccess and then NextPage.
        Assert.Contains("ShowSuccess();NextPage();", answer)

        Dim page As String = Open(Url("P0001"))
        ' hdnnew reads N once a record is stored, against Y before any save.
        Assert.Equal({"N", "Rajesh Menon", "Anita Menon", "20/11/2026", "Type 2"},
                     {Value(page, "hdnnew"), Value(page, "txthusname"), Value(page, "txtwifename"), Value(page, "txtlmp"), Value(page, "txtdm")})
        Assert.True(Checked(page, "rbsecondary") And Checked(page, "chkdm") And Checked(page, "rbpain4") And Checked(page, "rbclot3"))
        ' The text comes back once, with its apostrophe encoded as &#39; and not doubled.
        Assert.Contains(">Mother&#39;s asthma</textarea>", page)
        Assert.Equal({"Yes", "Yes", "FH", "4", "No", "Molar"},
                     {Value(page, "p1spontconception"), Value(page, "hdnp1spconception"), Value(page, "hdnp1scan"), Value(page, "hdnp1age"), Value(page, "p2spontconception"), Value(page, "hdnp2scan")})
        ' Row 6 gets its scan back through the selected option of its select, not through a value
        ' attribute.
        Assert.Matches("<option selected=""selected"" value=""Left Ectopic""[^>]*>Left Ectopic</option>", Regex.Match(page, "<select[^>]*id=""p6selscan"".*?</select>", RegexOptions.Singleline).Value)

        ' Saves again from the reopened page, with row 2's cell and hidden field emptied and row 3
        ' added.
        Assert.Contains("ShowSuccess();", Save(Url("P0001"), {"txthusname", "Rajesh K Menon", "p2spontconception", "", "hdnp2spconception", ""}.Concat(Row(3, "No", "FP", "2")).ToArray()))

        page = Open(Url("P0001"))
        ' Row 1 survives because Save posts it again from the page; row 2's cell loses its value
        ' and row 3 appears.
        Assert.Equal({"Rajesh K Menon", "Yes", Nothing, "No"}, {Value(page, "txthusname"), Value(page, "p1spontconception"), Value(page, "p2spontconception"), Value(page, "p3spontconception")})
    End Sub

    <Fact>
    Public Sub AnEmptyHusbandsNameIsRefusedAndStoresNothing()
        ' The husband's name posts empty, as the page renders it. The warning comes back and
        ' hdnnew stays Y.
        Assert.Contains("ShowError('Warning','Husband Name Missing ')", Save(Url("P0001"), Row(1, "Yes", "FH", "4")))
        Assert.Equal("Y", Value(Open(Url("P0001")), "hdnnew"))
    End Sub

    <Fact>
    Public Sub ABadVisitDateStoresNothing()
        ' A day that does not exist in its month cannot be read, so the save fails as a whole and
        ' nothing is stored.
        Assert.Contains("ShowError('Error','Failed to save data.')", Save(Url("P0001", "31/02/2026"), "txthusname", "Rajesh Menon"))
        Assert.Equal("Y", Value(Open(Url("P0001")), "hdnnew"))
    End Sub

    <Fact>
    Public Sub AVisitorWithoutASessionIsSentToSignIn()
        ' A client without cookies has no session, so CheckSession redirects with the raw URL
        ' encoded as ReturnUrl.
        Dim response As HttpResponseMessage = New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}).GetAsync(Url("P0001")).Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.StartsWith("/SignIn.aspx?ReturnUrl=%2fEMR%2fInfertilityMedical.aspx%3fPT_NO%3dP0001", response.Headers.Location.OriginalString)
    End Sub
End Class

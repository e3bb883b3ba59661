' Checks the technician list pages, which get their lists from the back end asynchronously: a page
' first draws a wait message and a timer, and each timer postback keeps waiting until the answer
' arrives and the tree is drawn. Tests therefore open a page, tick Timer until the Extracted text
' appears, then read tree nodes and post their events. The timeout test pauses the back end for
' everyone and turns it back on in Finally, since the other tests need its answers.
Imports System.Text.RegularExpressions
Imports System.Web
Imports Xunit

' Technicians list their cases (mycases.aspx) and other cases (othercases.aspx); the back end
' stand-in answers the requests (its sample store: john has 1001 open and 1003 resolved, mary 1002).
Public Class TechnicianListsTests
    ''' <summary>
    ''' Timer is the id of the list timer on both pages, and Extracted is the text that shows the
    ''' list has arrived.
    ''' </summary>
    Private Const Timer As String = "TimerListAllMyCases"
    Private Const Extracted As String = "This case list is extracted on"

    ''' <summary>Opens My Cases as a signed-in technician; returns the browser on the first page.</summary>
    Private Shared Function OpenMyCases(email As String, password As String) As Browser
        Dim b = Browser.SignedInTechnician(email, password)
        b.Open("mycases.aspx")
        Return b
    End Function

    ''' <summary>The tree node link (its __doPostBack argument) whose text holds the given text.</summary>
    Private Shared Function NodeArgument(html As String, text As String) As String
        ' The entity-encoded form of the postback link is tried first, then plain quotes; the
        ' argument is decoded and its doubled backslashes collapsed before it is posted.
        Dim m = Regex.Match(html, "__doPostBack\(&#39;tvMyCases&#39;,&#39;([^&]*)&#39;\)""[^>]*>[^<]*" & Regex.Escape(text))
        If Not m.Success Then m = Regex.Match(html, "__doPostBack\('tvMyCases','([^']*)'\)""[^>]*>[^<]*" & Regex.Escape(text))
        Assert.True(m.Success, "no tree node for " & text)
        Return HttpUtility.HtmlDecode(m.Groups(1).Value).Replace("\\", "\")
    End Function

    <Fact>
    Public Sub MyCasesListsEachTechniciansOwnCasesWithStatusIcons()
        Dim john = OpenMyCases("john.smith@helpdesk.local", "john123")
        Assert.Contains("Please wait..getting the case list", john.Html)
        Dim page = john.TickUntil(Timer, Extracted)
        Assert.Contains(Extracted, page)
        ' The root node is drawn expanded, and each case's icon tells open from resolved.
        Assert.Contains("id=""tvMyCases_0"" style=""display:block;""", page)
        Assert.Matches("openCase\.gif[^>]*>(\s*<[^>]*>)*[^<]*Printer on the second floor jams", page)
        Assert.Matches("resolvedCase\.gif[^>]*>(\s*<[^>]*>)*[^<]*VPN drops every hour", page)
        ' Case 1002 belongs to the other technician, so it must not appear in this list.
        Assert.DoesNotContain("Outlook cannot send e-mail", page)

        page = OpenMyCases("mary.jones@helpdesk.local", "mary456").TickUntil(Timer, Extracted)
        Assert.Contains("Outlook cannot send e-mail", page)
        Assert.DoesNotContain("Printer on the second floor jams", page)
    End Sub

    <Fact>
    Public Sub SelectingACaseShowsItsOpenLink()
        Dim b = OpenMyCases("john.smith@helpdesk.local", "john123")
        b.TickUntil(Timer, Extracted)
        b.PostEvent("tvMyCases", "__EVENTARGUMENT=" & NodeArgument(b.Html, "Printer on the second floor jams"))
        Assert.Matches("href=""loadcase\.aspx\?id=1001&amp;entryid=C3F9A1010001""[^>]*>Open Case #1001<", b.Html)
    End Sub

    <Fact>
    Public Sub RefreshFetchesTheListAgain()
        Dim b = OpenMyCases("john.smith@helpdesk.local", "john123")
        b.TickUntil(Timer, Extracted)
        b.Post("cmdRefreshMyCases=Refresh list")
        ' Refresh drops the old list and shows the wait message until the next ticks bring the
        ' list back.
        Assert.Contains("Please wait.. getting cases list", b.Html)
        Assert.DoesNotContain("Printer on the second floor jams", b.Html)
        Dim page = b.TickUntil(Timer, Extracted)
        Assert.Contains(Extracted, page)
        Assert.Contains("Printer on the second floor jams", page)
    End Sub

    <Fact>
    Public Sub WithoutBackEndTheWaitEndsInTimeoutAfterTwoMinutes()
        Const TimedOut As String = "The helpdesk did not answer in time."
        Browser.PauseBackend(True)
        Try
            Dim b = OpenMyCases("mary.jones@helpdesk.local", "mary456")
            ' The interval is read from the page's own timer setup, so the time check follows the
            ' page's setting; the loop stops after at most 40 ticks.
            Dim interval = CInt(Regex.Match(b.Html, """interval"":(\d+)").Groups(1).Value)
            Dim ticks = 0
            Do Until b.Html.Contains(TimedOut) OrElse ticks = 40
                Assert.DoesNotContain(Extracted, b.PostEvent(Timer))
                ticks += 1
            Loop
            Assert.Contains(TimedOut, b.Html)
            ' The message comes on the first tick after 120 s of waiting, not before.
            Assert.InRange(ticks * interval, 120000, 120000 + 2 * interval)
            ' Once timed out, the timer is no longer drawn as enabled.
            Assert.DoesNotContain("""enabled"":true", b.Html)
        Finally
            Browser.PauseBackend(False)
        End Try
    End Sub

    <Fact>
    Public Sub OtherCasesShowsTheInputOfEachSearchAndListsMatches()
        Dim b = Browser.SignedInTechnician()
        Assert.Contains("name=""ddlCallerEmail""", b.Open("othercases.aspx"))
        For Each choice In {"Technician:ddlTechnicians", "Case Number:txtCaseID", "Keyword:txtKeyword", "Caller:ddlCallerEmail"}
            Dim parts = choice.Split(":"c)
            b.PostEvent("ddlSelectCasesType", "ddlSelectCasesType=" & parts(0))
            For Each field In {"ddlCallerEmail", "ddlTechnicians", "txtCaseID", "txtKeyword"}
                ' For each search type, each of the four inputs must be present exactly when it is
                ' that type's input.
                Assert.Equal(field = parts(1), b.Html.Contains("name=""" & field & """"))
            Next
        Next

        b.PostEvent("ddlSelectCasesType", "ddlSelectCasesType=Keyword")
        b.Post("txtKeyword=VPN", "cmdLoadList=Display")
        Dim page = b.TickUntil(Timer, Extracted)
        Assert.Contains("VPN drops every hour", page)
        Assert.DoesNotContain("Printer on the second floor jams", page)

        b.Post("txtKeyword=nothing-matches-this", "cmdLoadList=Display")
        Assert.Contains("No cases found that matches your search!", b.TickUntil(Timer, "No cases found"))
    End Sub

    <Fact>
    Public Sub AsyncPostbacksStartAndStopTheBrowsersTimer()
        ' The browser's timer takes its state from the data item of each async (UpdatePanel) answer.
        Dim b = Browser.SignedInTechnician()
        b.Open("othercases.aspx")
        ' A hand-built async post: ScriptManager1 names the UpdatePanel and the control that
        ' fired, and the answer's data item for the timer carries [enabled, interval], here true
        ' and 7000 once the search starts.
        b.Post("ScriptManager1=UpdatePanelMyCases|cmdLoadList", "__ASYNCPOST=true", "ddlCallerEmail=alice.brown@example.com", "cmdLoadList=Display")
        Assert.Contains("|dataItemJson|TimerListAllMyCases|[true,7000]|", b.Html)

        Dim page = b.Open("mycases.aspx")
        For i = 1 To 20
            Threading.Thread.Sleep(1000)
            ' Html is set back to the full page before each tick, since the async answer that
            ' replaces it is not a full page form.
            b.Html = page
            If b.PostEvent(Timer, "ScriptManager1=UpdatePanelMyCases|" & Timer, "__ASYNCPOST=true").Contains(Extracted) Then Exit For
        Next
        Assert.Contains(Extracted, b.Html)
        ' Once the list is in, the timer's data item turns false, which stops the browser's ticks.
        Assert.Contains("|dataItemJson|TimerListAllMyCases|[false,7000]|", b.Html)
    End Sub

    <Theory>
    <InlineData("mycases.aspx")>
    <InlineData("othercases.aspx")>
    Public Sub WithoutSessionThePageRedirectsToLogin(page As String)
        ' A fresh Browser that has not signed in; both pages send it on to login.aspx.
        Dim b As New Browser(Browser.Technician)
        b.Open(page)
        Assert.EndsWith("/login.aspx", b.Url.AbsolutePath)
    End Sub
End Class

' Exercises the customer pages of the web front end through the Browser helper, which signs in,
' opens pages, posts forms and fires timer postbacks. The list, case and e-mail pages load their
' data later: a timer posts back until the result text appears, and ListedCases and OpenCase wait
' for it with TickUntil. CaseIcon and Download read the returned HTML, the first to tell open
' cases from resolved ones in the case tree, the second to fetch an attachment that a page links.
' Some tests change the shared sample store and sleep so the back end can take each request; the
' timeout test pauses the back end and resumes it in Finally.
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Web
Imports Xunit

' Signed-in customers list their cases (myCases.aspx), open one (loadmycase.aspx) to add
' details, escalate, reopen or withdraw it, and read its e-mails (loadmyemail.aspx).
' Sample store: alice 1001 (open) and 1004 (resolved), bob 1002 (open) and 1003 (resolved),
' carol 1005 and 1006 (open). Job 3 writes to bob's 1002, job 4 withdraws and re-opens carol's 1005.
Public Class CustomerCasesTests
    ''' <summary>
    ''' Ticks the list's timer until the extraction notice appears and returns that page.
    ''' </summary>
    Private Shared Function ListedCases(b As Browser) As String
        Return b.TickUntil("TimerListAllMyCases", "This case list is extracted on")
    End Function

    ''' <summary>
    ''' Opens the case page by number and entry id, then ticks its timer until the load notice for
    ''' that number appears.
    ''' </summary>
    Private Shared Function OpenCase(b As Browser, number As String, entryId As String) As String
        b.Open("loadmycase.aspx?id=" & number & "&entryid=" & entryId)
        Return b.TickUntil("TimerLoadCase", "Case " & number & " loaded from")
    End Function

    ' "open" or "resolved": the icon of the case's node in the list, "" when it is not listed.
    Private Shared Function CaseIcon(page As String, number As String) As String
        ' The icon is the last icon image in the HTML before the case's "[HD-number] - " text. If
        ' neither image comes before it, both LastIndexOf calls give -1, the comparison is false
        ' and the result is "resolved".
        Dim i = page.IndexOf("[HD-" & number & "] - ")
        If i < 0 Then Return ""
        Dim before = page.Substring(0, i)
        Return If(before.LastIndexOf("openCase.gif") > before.LastIndexOf("resolvedCase.gif"), "open", "resolved")
    End Function

    ' Follows an attachment link as a browser does (the pages write "Temp\name").
    Private Shared Function Download(b As Browser, page As String, name As String) As String
        ' The link must end in "_" plus the escaped name; its backslashes become slashes, and it
        ' is resolved against the current page's URL.
        Dim href = Regex.Match(page, "href='(Temp\\[^']*_" & Regex.Escape(name) & ")'").Groups(1).Value
        Assert.NotEqual("", href)
        Using client As New HttpClient()
            Return client.GetStringAsync(New Uri(b.Url, href.Replace("\", "/"))).Result
        End Using
    End Function

    <Fact>
    Public Sub MyCasesListsTheCustomersOwnCasesAndRefreshes()
        Dim b = Browser.SignedInCustomer("alice.brown@example.com")
        Assert.Contains("Please wait..getting the case list", b.Html)
        Dim page = ListedCases(b)
        Assert.Equal("open", CaseIcon(page, "1001"))
        Assert.Equal("resolved", CaseIcon(page, "1004"))
        Assert.Equal("", CaseIcon(page, "1002"))

        ' Refresh clears the list and shows a wait text; no case appears until the timer ticks
        ' again.
        page = b.Post("cmdRefreshMyCases=Refresh list")
        Assert.Contains("Please wait.. getting cases list", page)
        Assert.DoesNotContain("extracted on", page)
        Assert.DoesNotContain("[HD-1001]", page)
        page = ListedCases(b)
        Assert.Contains("This case list is extracted on <b>", page)
        Assert.Equal("open", CaseIcon(page, "1001"))

        page = ListedCases(Browser.SignedInCustomer("bob.green@example.com"))
        Assert.Equal("open", CaseIcon(page, "1002"))
        Assert.Equal("resolved", CaseIcon(page, "1003"))
        Assert.Equal("", CaseIcon(page, "1001"))

        ' A browser that never signed in is sent to login.aspx both for the list and for a direct
        ' case link.
        Dim stranger As New Browser(Browser.Customer)
        stranger.Open("myCases.aspx")
        Assert.EndsWith("/login.aspx", stranger.Url.AbsolutePath)
        stranger.Open("loadmycase.aspx?id=1001&entryid=C3F9A1010001")
        Assert.EndsWith("/login.aspx", stranger.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub SelectedCaseOpensWithItsDetails()
        Dim b = Browser.SignedInCustomer("alice.brown@example.com")
        ' Takes the tree node's postback argument ("sel|" followed by digits and underscores) from
        ' the link around "[HD-1001]"; &#39; is the HTML-encoded quote.
        Dim node = Regex.Match(ListedCases(b), "&#39;(sel\|[0-9_]+)&#39;\)""[^>]*>\[HD-1001\]").Groups(1).Value
        ' Posting the tree's event with that argument selects the node, and the answer holds the
        ' Open Case link.
        Dim page = b.PostEvent("tvMyCases", "__EVENTARGUMENT=" & node)
        Dim link = Regex.Match(page, "href=""([^""]*)""[^>]*>Open Case #1001<").Groups(1).Value
        ' HtmlDecode turns the encoded ampersand in the href back into "&".
        Assert.Equal("loadmycase.aspx?id=1001&entryid=C3F9A1010001", HttpUtility.HtmlDecode(link))

        b.Open(HttpUtility.HtmlDecode(link))
        page = b.TickUntil("TimerLoadCase", "Case 1001 loaded from")
        Assert.Contains("<span id=""spanCaseSubject"">Printer on the second floor jams</span>", page)
        Assert.Contains("jams on every print job.", page)
        Assert.Contains("value=""Alice Brown""", page)
        Assert.Contains(">Reference</span>", page)                 ' MyField1Title
        Assert.Contains("value=""Hardware""", page)
        Assert.Contains("value=""Printer""", page)
        Assert.Matches("(?s)name=""txtTechnicianList""[^>]*>\s*john.smith@helpdesk.local</textarea>", page)
        ' Only the year and the time of day of the due date are checked.
        Assert.Matches("value=""[^""]*2025[^""]*17:00[^""]*""[^>]*name=""txtDueDate""", page)
        Assert.Matches("id=""lblTotalTimeSpent""[^>]*>30</span>", page)
        Assert.Contains("<td>Cleared the paper path, ordered a new roller.</td>", page)
        Assert.Contains("<td>RE: [HD-1001] Printer on the second floor jams</td>", page)
        Assert.Matches("(?s)name=""txtNotes""[^>]*>[^<]*ordered a new roller.</textarea>", page)
        Assert.Contains(">printer-log.txt</a>", page)
        Assert.Contains("paper jam in tray 2", Download(b, page, "printer-log.txt"))

        ' Another customer's case, opened by its number and entry id, is not shown.
        b.Open("loadmycase.aspx?id=1002&entryid=C3F9A1020002")
        page = b.TickUntil("TimerLoadCase", "Case 1002 could not be displayed.")
        Assert.Contains("Case 1002 could not be displayed.", page)
        ' The text checked is the other case's subject, the same subject StoredCase looks up in
        ' the escalation test.
        Assert.DoesNotContain("Outlook cannot send e-mail", page)
    End Sub

    <Fact>
    Public Sub EscalateSendsTheNewDescriptionAndAttachment()
        Dim b = Browser.SignedInCustomer("bob.green@example.com")
        Dim page = OpenCase(b, "1002", "C3F9A1020002")
        Assert.Contains("id=""frameUpload"" src=""fileuploader.aspx""", page)
        ' The ticks make the description and the file name unique, so the checks after the
        ' escalation can only match this run.
        Dim stamp = DateTime.Now.Ticks.ToString()
        Dim name = "screenshot-" & stamp & ".txt"
        ' The upload frame posts the file; its answer hands the name to the page's script.
        Using client As New HttpClient(), form As New MultipartFormDataContent()
            ' The viewstate from a fresh GET of the uploader is posted back with the file.
            Dim uploader = client.GetStringAsync(New Uri(b.Url, "fileuploader.aspx")).Result
            form.Add(New StringContent(Regex.Match(uploader, "name=""__VIEWSTATE""[^>]*value=""([^""]*)""").Groups(1).Value), "__VIEWSTATE")
            form.Add(New ByteArrayContent(Text.Encoding.ASCII.GetBytes("log " & stamp)), "filPhoto", name)
            Dim answer = client.PostAsync(New Uri(b.Url, "fileuploader.aspx"), form).Result.Content.ReadAsStringAsync().Result
            Assert.Contains("window.parent.photoUploadComplete('" & name & "', false)", answer)
        End Using
        ' HiddenField1 carries the uploaded names, each followed by CRLF.
        page = b.Post("HiddenField1=" & name & vbCrLf, "oEdit1=Outbox still full " & stamp, "btnSubmit=Escalate Case")
        Assert.Contains("Case 1002 has been submitted successfully for escalation!", page)

        ' Sleeping lets the back end take the escalation before the case is loaded again.
        Threading.Thread.Sleep(2500)      ' the back end takes the request; the next one gets a new name
        page = OpenCase(b, "1002", "C3F9A1020002")
        Assert.Contains("<td>Outbox still full " & stamp & "</td>", page)
        Assert.Contains(">" & name & "</a>", page)
        Assert.Equal("log " & stamp, Download(b, page, name))
        ' The form's text areas go back with the escalation: none is stored with Mono's indent tabs.
        Assert.Equal("2 Market Street, Springfield", CustomerRequestTests.StoredCase("Outlook cannot send e-mail").Element("CallerAddress").Value)
    End Sub

    <Fact>
    Public Sub WithdrawCancelsTheCaseAndReOpenOpensItAgain()
        Dim b = Browser.SignedInCustomer("carol.white@example.com")
        Dim page = OpenCase(b, "1005", "C3F9A1050005")
        ' Withdraw is guarded by a browser confirm; the post below sends the button directly, so
        ' no confirm is answered.
        Assert.Contains("onclick=""if(confirm(&#39;Are you sure you want to cancel/withdraw this support request case?&#39;)){}else{return false};"" id=""cmdDelete""", page)
        Assert.DoesNotContain("id=""cmdReOpen""", page)
        Assert.Contains("is being submitted for support cancellation!", b.Post("cmdDelete=Cancel / Withdraw Case"))
        Threading.Thread.Sleep(2500)
        b.Open("myCases.aspx")
        ' After withdrawal the case shows as resolved in the list; re-opening below turns it back
        ' to open.
        Assert.Equal("resolved", CaseIcon(ListedCases(b), "1005"))

        page = OpenCase(b, "1005", "C3F9A1050005")
        Assert.Contains(">Resolved</span>", page)
        Assert.DoesNotContain("id=""cmdDelete""", page)
        Assert.Contains("is being submitted for re-opening!", b.Post("cmdReOpen=Re-Open Case"))
        Threading.Thread.Sleep(2500)
        b.Open("myCases.aspx")
        Assert.Equal("open", CaseIcon(ListedCases(b), "1005"))
    End Sub

    <Fact>
    Public Sub EmailFromTheHistoryOpensWithItsAttachments()
        Dim b = Browser.SignedInCustomer("carol.white@example.com")
        OpenCase(b, "1006", "C3F9A1060006")
        Dim page = b.PostEvent("gvEmailHistory", "__EVENTARGUMENT=Select$0")
        Dim link = Regex.Match(page, "id=""hlEmailHistoryDisplay"" href=""([^""]*)""").Groups(1).Value
        Assert.Equal("loadmyemail.aspx?entryid=M7D2E1060006", link)

        b.Open(link)
        Assert.Contains("Please wait.. getting email..", b.Html)
        page = b.TickUntil("TimerLoadEmail", "Email loaded from")
        Assert.Contains("<span id=""spanEmailSubject"">RE: [HD-1006] Laptop battery replacement</span>", page)
        Assert.Contains("<span id=""lblReceived"">2025-03-07 13:50</span>", page)
        Assert.Contains("<p>Here is the battery report.</p>", page)
        Assert.Contains(">battery-report.txt</a>", page)
        Assert.NotEqual("", Download(b, page, "battery-report.txt"))

        Assert.Contains("Invalid Email request!", b.Open("loadmyemail.aspx"))
    End Sub

    <Fact>
    Public Sub EachWaitEndsInItsTimeoutAfterAboutTwoMinutes()
        Dim b = Browser.SignedInCustomer("alice.brown@example.com")
        Browser.PauseBackend()
        Try
            ' Page, timer, timeout span, the wait message after the first tick (a tick counted twice shows 0.7/12).
            For Each p In {New String() {"myCases.aspx", "TimerListAllMyCases", "spanTimeOut", "Please wait...0/12"},
                           New String() {"loadmycase.aspx?id=1001&entryid=C3F9A1010001", "TimerLoadCase", "spanTimeOutCase", "Still trying to get case 1001"},
                           New String() {"loadmyemail.aspx?entryid=M7D2E1010001", "TimerLoadEmail", "spanTimeOut", "get the email.. 0/12"}}
                Dim page = b.Open(p(0))
                ' The timer's interval in milliseconds is read from the page's script settings for
                ' that timer.
                Dim interval = CInt(Regex.Match(page, """interval"":(\d+),""uniqueID"":""" & p(1)).Groups(1).Value)
                Dim ticks = 0
                ' The loop stops when the timeout span appears or after 40 ticks, whichever comes
                ' first.
                Do Until page.Contains("<span id=""" & p(2) & """>") OrElse ticks = 40
                    page = b.PostEvent(p(1))
                    ticks += 1
                    If ticks = 1 Then Assert.Contains(p(3), page)
                Loop
                Assert.Contains("did not answer in time", page)
                ' Ticks times interval is the time the page waited; it must lie between 120 and
                ' 140 seconds. Example: with a 10000 ms interval the timeout must appear after 12
                ' to 14 ticks.
                Assert.InRange(ticks * interval, 120000, 140000)
            Next
        Finally
            ' The back end is resumed even when an assertion fails, so the tests that follow find
            ' it answering.
            Browser.PauseBackend(False)
        End Try
    End Sub
End Class

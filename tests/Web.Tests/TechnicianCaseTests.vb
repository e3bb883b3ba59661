' Exercises the technician case pages against a file-based back end: the tests write
' SupportRequest XML files into the site's Temp folder and poll for answer files, which is how
' disposable cases are made, closed and deleted. Pages that wait for the back end are advanced by
' posting their timer event until an expected text appears, which Load does for the case page.
' Each save, close or delete is followed by a fixed sleep before the case is reopened, because the
' back end applies it later. Most tests that make a case remove it in a Finally block with Drop,
' so later runs meet the same sample store.
Imports System.IO
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Web
Imports Xunit

' Technicians open, edit, close, reopen and delete a case; read, reply to and forward its
' e-mails; attach files (loadcase.aspx, loademail.aspx, fileuploader.aspx).
Public Class TechnicianCaseTests
    ''' <summary>
    ''' The entryid values are the back end's identifiers of sample cases; links built by the site
    ''' are compared to these strings after &amp;amp; is decoded.
    ''' </summary>
    Private Const Case1001 As String = "loadcase.aspx?id=1001&entryid=C3F9A1010001"
    Private Const Case1005 As String = "loadcase.aspx?id=1005&entryid=C3F9A1050005"
    Private Const Case1006 As String = "loadcase.aspx?id=1006&entryid=C3F9A1060006"

    <Fact>
    Public Sub OpenCaseShowsWhatTheBackEndHolds()
        Dim b = Browser.SignedInTechnician()
        b.Open("mycases.aspx")
        b.TickUntil("TimerListAllMyCases", "This case list is extracted on")
        Dim node = Regex.Match(b.Html, "__doPostBack\(&#39;tvMyCases&#39;,&#39;([^&]*)&#39;\)""[^>]*>[^<]*Printer on the second floor jams")
        ' The node argument is HTML-decoded and its doubled backslashes collapsed, because the
        ' rendered script escapes the backslash inside the value.
        b.PostEvent("tvMyCases", "__EVENTARGUMENT=" & HttpUtility.HtmlDecode(node.Groups(1).Value).Replace("\\", "\"))
        Dim link = HttpUtility.HtmlDecode(Regex.Match(b.Html, "href=""(loadcase\.aspx[^""]*)""").Groups(1).Value)
        Assert.Equal(Case1001, link)
        ' Opening the address first shows a wait message; the case fields only appear after Load
        ' has ticked the load timer.
        Assert.Contains("Please wait.. getting case 1001", b.Open(link))
        Dim page = Load(b)
        Assert.Contains("value=""Printer on the second floor jams""", page)
        ' The description is checked HTML-encoded because the editor field holds the markup as
        ' text.
        Assert.Contains("&lt;p&gt;The printer on the second floor jams on every print job.&lt;/p&gt;", page)
        Assert.Contains("value=""Alice Brown""", page)
        Assert.Contains("<option selected=""selected"" value=""alice.brown@example.com"">", page)
        Assert.Contains("<option selected=""selected"" value=""Hardware"">", page)
        Assert.Contains("<option selected=""selected"" value=""Printer"">", page)
        Assert.Contains("<option selected=""selected"" value=""Normal"">", page)
        Assert.Matches("txtTechnicianList""[^>]*>\s*john.smith@helpdesk.local</textarea>", page)
        Assert.Contains(">2025 March<", page)
        Assert.Contains("lblTotalTimeSpent"" style=""color:#33CC33;font-size:Medium;"">30<", page)
        Assert.Contains("Cleared the paper path, ordered a new roller.</textarea>", page)
        Assert.Contains("<td>RE: [HD-1001] Printer on the second floor jams</td>", page)
        Assert.Contains("<td>1004</td>", page)
        ' Attachments are listed as links into the site's Temp folder, named by case id, a running
        ' number and the original file name, as in 1001-1_printer-log.txt.
        Assert.Contains("<a href='Temp\1001-1_printer-log.txt'>printer-log.txt</a>", page)
        Assert.Contains(">Ongoing<", page)
        ' Refresh redraws the page without HiddenField1, so the list script must be found in its
        ' guarded form, the default of AssertListKeepsCrLf.
        page = b.Post("cmdRefreshCase=Refresh case")
        Assert.DoesNotContain("id=""HiddenField1""", page)
        AssertListKeepsCrLf(page)
        ' The Phone option appears exactly once after a refresh and reload, so redrawing does not
        ' add list items twice.
        Assert.Single(Regex.Matches(Load(b), "<option[^>]*value=""Phone"">"))
    End Sub

    <Fact>
    Public Sub CallerNotInTheListShowsAsNewCallerAndKeepsTheEmail()
        ' The caller address is not among the known callers, so the page picks the New entry and
        ' keeps the address in the free text box; the save and reopen check that it survives.
        Dim url = NewCase("New caller test", caller:="dan.grey@example.org")
        Try
            Dim b = Browser.SignedInTechnician()
            b.Open(url)
            Dim page = Load(b)
            Assert.Contains("<option selected=""selected"" value=""New"">", page)
            Assert.Matches("value=""dan.grey@example.org""[^>]*name=""txtCallerEmail""", page)
            b.Post("txtSubject=New caller saved", "btnSubmit=Save & Exit")
            ' The pause gives the back end time to apply the save before the page is opened again.
            Threading.Thread.Sleep(1500)
            b.Open(url)
            Assert.Matches("value=""dan.grey@example.org""[^>]*name=""txtCallerEmail""", Load(b))
        Finally
            Drop("SCO_CASE_DELETE", url)
        End Try
    End Sub

    <Fact>
    Public Sub SavedChangesShowWhenTheCaseIsReopened()
        Dim url = NewCase("Save test")
        Try
            ' A fresh token in each saved value makes sure the reopened page shows this run's save
            ' and not older data.
            Dim b = Browser.SignedInTechnician(), token = Guid.NewGuid().ToString("N")
            b.Open(url)
            ' The address is read as drawn before the save so it can be compared exactly with the
            ' one drawn after it.
            Dim address = Regex.Match(Load(b), "name=""txtCallerAddress""[^>]*>([^<]*)<").Groups(1).Value
            Assert.Contains("3 Market Street", address)
            Assert.Contains("submitted to Team Helpdesk folder", b.Post("txtSubject=Saved " & token, "txtCallerName=Dan " & token,
                "ddlPriority=Low", "txtNoteAdd=Note " & token, "btnSubmit=Save & Exit"))
            Threading.Thread.Sleep(1500)
            b.Open(url)
            Dim page = Load(b)
            Assert.Contains("value=""Saved " & token & """", page)
            Assert.Contains("value=""Dan " & token & """", page)
            Assert.Contains("<option selected=""selected"" value=""Low"">", page)
            ' The text areas' indent that Mono writes is not saved as part of their text.
            Assert.Equal(address, Regex.Match(page, "name=""txtCallerAddress""[^>]*>([^<]*)<").Groups(1).Value)
            ' The notes box holds the whole note history; the token appearing exactly once shows
            ' the added note was stored once.
            Assert.Single(Regex.Matches(Regex.Match(page, "name=""txtNotes"".*?</textarea>", RegexOptions.Singleline).Value, "Note " & token))
        Finally
            Drop("SCO_CASE_DELETE", url)
        End Try
    End Sub

    <Fact>
    Public Sub MarkAsCompleteNeedsTheMandatoryTimeSpent()
        Dim url = NewCase("Complete test")
        Try
            Dim b = Browser.SignedInTechnician()
            b.Open(url)
            Load(b)
            ' An empty time spent is refused with a message; the second post with 15 completes the
            ' case.
            Assert.Contains("Time Spent field is mandatory!", b.Post("txtAddTimeSpent=", "cmdMarkAsComplete=Mark As Complete"))
            Assert.Contains("is marked as resolved", b.Post("txtAddTimeSpent=15", "cmdMarkAsComplete=Mark As Complete"))
            Threading.Thread.Sleep(1500)
            b.Open(url)
            Dim page = Load(b)
            ' A resolved case shows Re-Open in place of Mark As Complete.
            Assert.Contains(">Resolved<", page)
            Assert.Contains("name=""cmdReOpen""", page)
            Assert.DoesNotContain("name=""cmdMarkAsComplete""", page)
        Finally
            Drop("SCO_CASE_DELETE", url)
        End Try
    End Sub

    <Fact>
    Public Sub ReOpenAResolvedCaseThenDeleteIt()
        ' A fresh technician address gives the case a list of its own, so the final check looks
        ' only at this case.
        Dim technician = "t" & Guid.NewGuid().ToString("N").Substring(0, 8) & "@helpdesk.local"
        Dim url = NewCase("Delete test", technician)
        ' The case is closed through the back end directly, so the page must show it as Resolved
        ' from the first load.
        Drop("SCO_CASE_CLOSE", url)
        Dim b = Browser.SignedInTechnician()
        b.Open(url)
        Assert.Contains(">Resolved<", Load(b))
        Assert.Contains("submitted for re-opening", b.Post("cmdReOpen=Re-Open"))
        Threading.Thread.Sleep(1500)
        b.Open(url)
        Dim page = Load(b)
        Assert.Contains(">Ongoing<", page)
        ' Delete asks for confirmation in the browser; posting the button directly bypasses the
        ' dialog.
        Assert.Matches("name=""cmdDelete""[^>]*onclick=""if\(confirm\(", page)
        Assert.Contains("submitted for deletion", b.Post("cmdDelete=Delete"))
        Threading.Thread.Sleep(1500)
        ' The entry id, the text after the 8 characters of "entryid=", must be gone from the
        ' technician's list; no Finally is needed since the test deletes the case itself.
        Assert.DoesNotContain(url.Substring(url.IndexOf("entryid=") + 8), Ask("SCO_MYCASES", technician, "", "MyCases_" & technician & ".xml"))
    End Sub

    <Fact>
    Public Sub CallerEmailAndCategoryFillTheirFieldsFromBinData()
        Dim b = Browser.SignedInTechnician()
        b.Open(Case1001)
        Load(b)
        ' Picking a caller e-mail posts the drop-down's change event, and the page fills the name,
        ' phone and the selected option from the stored caller data.
        Dim page = b.PostEvent("ddlCallerEmail", "ddlCallerEmail=bob.green@example.com")
        Assert.Contains("value=""Bob Green""", page)
        Assert.Contains("value=""555-0102""", page)
        Assert.Contains("<option selected=""selected"" value=""Accounts"">", page)
        page = b.PostEvent("ddlProblemCategory", "ddlProblemCategory=Software")
        ' Only the type select is cut out of the page, since Printer may appear elsewhere in it.
        Dim types = Regex.Match(page, "<select name=""ddlProblemType"".*?</select>", RegexOptions.Singleline).Value
        Assert.Contains(">Email<", types)
        Assert.Contains(">Office<", types)
        Assert.DoesNotContain(">Printer<", types)
    End Sub

    <Fact>
    Public Sub AttachedFileIsListedAfterSaveAndOpens()
        Dim url = NewCase("Attachment test")
        Try
            ' Random names keep this run's uploads apart from others; two files check that the
            ' list keeps both names.
            Dim name = "attach-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".txt", content = "attached " & name, second = "second-" & name
            ' The upload frame answers with a script call to the parent page carrying the stored
            ' name; the uploaded names then travel in HiddenField1, each ending in CRLF.
            Assert.Contains("window.parent.photoUploadComplete('" & name & "', false)", Upload(name, content))
            Assert.Contains("window.parent.photoUploadComplete('" & second & "', false)", Upload(second, content))
            Dim b = Browser.SignedInTechnician()
            b.Open(url)
            Load(b)
            ' A postback between upload and save draws the list again: the page puts back the CRLF the browser drops.
            AssertListKeepsCrLf(b.PostEvent("ddlProblemCategory", "ddlProblemCategory=Software", "HiddenField1=" & name & vbCrLf & second & vbCrLf))
            b.Post("btnSubmit=Save & Exit")
            Threading.Thread.Sleep(1500)
            b.Open(url)
            Dim page = Load(b)
            ' Saved attachments get a prefix before the file name, so the regex allows anything
            ' between Temp\ and _name; the link is then opened to compare the served content.
            Dim link = Regex.Match(page, "<a href='(Temp\\[^']*_" & Regex.Escape(name) & ")'>" & Regex.Escape(name) & "</a>")
            Assert.True(link.Success)
            Assert.Contains("_" & second & "'>" & second & "</a>", page)
            Assert.Equal(content, b.Open(link.Groups(1).Value))
        Finally
            Drop("SCO_CASE_DELETE", url)
        End Try
    End Sub

    <Fact>
    Public Sub EmailFromHistoryDisplaysAndItsReplyIsSent()
        Dim b = Browser.SignedInTechnician(), token = Guid.NewGuid().ToString("N")
        b.Open(Case1006)
        Load(b)
        ' Selecting row 0 of the e-mail history posts the grid's Select$0 command, which sets the
        ' display link for that e-mail.
        Dim display = Regex.Match(b.PostEvent("gvEmailHistory", "__EVENTARGUMENT=Select$0"), "id=""hlEmailHistoryDisplay"" href=""([^""]*)""").Groups(1).Value
        Assert.Equal("loademail.aspx?action=display&entryid=M7D2E1060006", HttpUtility.HtmlDecode(display))
        b.Open(HttpUtility.HtmlDecode(display))
        Dim page = b.TickUntil("TimerLoadEmail", "Email loaded")
        Assert.Contains("value=""RE: [HD-1006] Laptop battery replacement""", page)
        Assert.Contains("value=""carol.white@example.com""", page)
        Assert.Contains(">2025-03-07 13:50<", page)
        Assert.Contains("&lt;p&gt;Here is the battery report.&lt;/p&gt;", page)
        Assert.Contains("<a href='Temp\M7D2E1060006-1_battery-report.txt'>battery-report.txt</a>", page)
        page = b.Post("cmdReply=Reply")
        Assert.Matches("value=""carol.white@example.com""[^>]*name=""txtTo""", page)
        Dim files = {"reply-" & token & ".txt", "reply2-" & token & ".txt"}
        For Each f In files
            Upload(f, "reply file")
        Next
        ' A send with an empty body is refused, and the redrawn page must still carry the script
        ' that restores the CRLF separators of the uploaded list.
        page = b.Post("txtSubject=RE: [HD-1006] " & token, "oEdit1=", "cmdSent=Sent", "HiddenField1=" & files(0) & vbCrLf & files(1) & vbCrLf)
        Assert.Contains("The description field is empty!", page)
        AssertListKeepsCrLf(page)
        ' The retry sends only the body; the check on the sent e-mail's attachments below shows
        ' the list from the refused attempt was kept.
        Assert.Contains("Email sent to carol.white@example.com", b.Post("oEdit1=Thanks", "cmdSent=Sent"))
        Threading.Thread.Sleep(1500)
        ' Forward loads the same e-mail but leaves the To box empty.
        b.Open("loademail.aspx?action=forward&entryid=M7D2E1060006")
        page = b.TickUntil("TimerLoadEmail", "Email loaded")
        Assert.Contains("value=""RE: [HD-1006] Laptop battery replacement""", page)
        Assert.Matches("<input type=""text"" name=""txtTo""", page)
        b.Open(Case1006)
        ' The sent reply's row is found by the token in its subject, and its Select$ index opens
        ' its display link.
        Dim row = Regex.Match(Load(b), "Select\$(\d+)[^<]*</a></td><td>[^<]*</td><td>RE: \[HD-1006\] " & token & "</td>").Groups(1).Value
        b.Open(HttpUtility.HtmlDecode(Regex.Match(b.PostEvent("gvEmailHistory", "__EVENTARGUMENT=Select$" & row), "id=""hlEmailHistoryDisplay"" href=""([^""]*)""").Groups(1).Value))
        page = b.TickUntil("TimerLoadEmail", "Email loaded")
        For Each f In files
            ' The optional space before the quote allows a trailing blank after the stored file
            ' name.
            Assert.Matches("_" & Regex.Escape(f) & " ?'>" & Regex.Escape(f) & "</a>", page)
        Next
    End Sub

    <Fact>
    Public Sub OtherCaseOfTheCallerLinksToItAndAnUnknownCaseTimesOut()
        Dim b = Browser.SignedInTechnician()
        b.Open(Case1005)
        ' In case 1005 the grid of the caller's other cases has a row for 1006, and its index
        ' drives the Select$ event that sets the other-case link.
        Dim row = Regex.Match(Load(b), "Select\$(\d+)[^<]*</a></td><td>1006</td>").Groups(1).Value
        Dim link = Regex.Match(b.PostEvent("gvOtherCases", "__EVENTARGUMENT=Select$" & row), "id=""hlOtherCases""[^>]*href=""([^""]*)""").Groups(1).Value
        Assert.Equal(Case1006, HttpUtility.HtmlDecode(link))
        b.Open(HttpUtility.HtmlDecode(link))
        Assert.Contains("value=""Laptop battery replacement""", Load(b))
        ' An entry id the back end does not know gets no answer, so the load timer ends in the
        ' timeout message.
        b.Open("loadcase.aspx?id=999999&entryid=CNOSUCHCASE")
        Assert.Contains("did not answer in time", b.TickUntil("TimerLoadCase", "did not answer in time", 30))
    End Sub

    ' The page's script that puts back the CRLF between the names in HiddenField1 each time the page is drawn;
    ' guarded where the page also has stages drawn without HiddenField1.
    Friend Shared Sub AssertListKeepsCrLf(page As String, Optional guarded As Boolean = True)
        ' The pattern captures the variable name once and requires the same name, through \1, in
        ' the optional null check and in the replace, which turns every LF or CRLF into CRLF.
        Assert.Matches("add_pageLoaded\(function \(\) \{\s*var (\w+) = document.getElementById\('HiddenField1'\);\s*" & If(guarded, "if \(\1\) ", "") & "\1.value = \1.value.replace\(/\\r\?\\n/g, '\\r\\n'\);", page)
    End Sub

    ' Ticks the case page until the back end's answer is loaded.
    Private Shared Function Load(b As Browser) As String
        ' Asserting the loaded text here makes a wait that never finishes fail at the load step,
        ' not at a later field check.
        Dim page = b.TickUntil("TimerLoadCase", "loaded from Team Helpdesk folder")
        Assert.Contains("loaded from Team Helpdesk folder", page)
        Return page
    End Function

    ' Posts a file to the upload frame as its form does (multipart), the way the browser sends it.
    Private Shared Function Upload(name As String, content As String) As String
        ' A separate HttpClient posts to the technician site; the upload page's view state is
        ' fetched first and sent back with the file.
        Using client As New HttpClient With {.BaseAddress = New Uri(Browser.Technician)}
            Dim form = client.GetStringAsync("fileuploader.aspx").Result
            Dim data As New MultipartFormDataContent()
            data.Add(New StringContent(HttpUtility.HtmlDecode(Regex.Match(form, "id=""__VIEWSTATE"" value=""([^""]*)""").Groups(1).Value)), "__VIEWSTATE")
            data.Add(New ByteArrayContent(Text.Encoding.ASCII.GetBytes(content)), "filPhoto", name)
            Return client.PostAsync("fileuploader.aspx", data).Result.Content.ReadAsStringAsync().Result
        End Using
    End Function

    ' A disposable case (of the caller carol.white unless told), made through the back end's request files as
    ' the new-case page would; returns its loadcase.aspx address.
    Private Shared Function NewCase(subject As String, Optional technician As String = Nothing, Optional caller As String = "carol.white@example.com") As String
        ' Without a technician a random one is made, so the new case is the only one in that list
        ' and the first [HD-n] and EntryID in the answer belong to it.
        technician = If(technician, "t" & Guid.NewGuid().ToString("N").Substring(0, 8) & "@helpdesk.local")
        ' Extra elements follow Parameter2 inside SupportRequest; waiting for the Confirmation
        ' answer makes the list query run only after the case exists.
        Ask("SCO_NEWCASE", technician, "<CallerEmail>" & caller & "</CallerEmail><CallerName>Test Caller</CallerName><CallerAddress>3 Market Street</CallerAddress>" &
            "<Technicians>" & technician & "</Technicians><Subject>" & subject & "</Subject><Description>Made by a test</Description>",
            "Confirmation_" & technician & ".xml")
        Dim list = Ask("SCO_MYCASES", technician, "", "MyCases_" & technician & ".xml")
        Return "loadcase.aspx?id=" & Regex.Match(list, "\[HD-(\d+)\]").Groups(1).Value & "&entryid=" & Regex.Match(list, "<EntryID>([^<]*)<").Groups(1).Value
    End Function

    ' Sends a request for the case at the address and waits until the back end has taken it.
    Private Shared Sub Drop(operation As String, url As String)
        Dim request = Send(operation, url.Substring(url.IndexOf("entryid=") + 8), "")
        ' The back end removes a request file once it has taken it; this waits up to 60 checks of
        ' 500 ms, about 30 s, plus a last half second, and does not fail if the file stays.
        For i = 1 To 60
            If Not File.Exists(request) Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Threading.Thread.Sleep(500)
    End Sub

    Private Shared Function Ask(operation As String, parameter1 As String, more As String, answer As String) As String
        Dim path = IO.Path.Combine(Temp(), answer)
        ' A stale answer file is deleted before sending, so a file found later answers this
        ' request.
        File.Delete(path)
        Send(operation, parameter1, more)
        For i = 1 To 60
            If File.Exists(path) Then
                ' The short pause before reading gives the writer time to finish the file.
                Threading.Thread.Sleep(200)
                Dim text = File.ReadAllText(path)
                File.Delete(path)
                Return text
            End If
            Threading.Thread.Sleep(500)
        Next
        ' After 60 checks of 500 ms, about 30 s, with no answer file, the wait fails with the
        ' file's name.
        Throw New TimeoutException("no " & answer)
    End Function

    Private Shared Function Send(operation As String, parameter1 As String, more As String) As String
        ' A GUID in the file name keeps requests sent close together from overwriting each other.
        Dim path = IO.Path.Combine(Temp(), "SupportRequest_" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(path, "<?xml version=""1.0""?><SupportRequest><Operation>" & operation & "</Operation><Parameter1>" & parameter1 &
            "</Parameter1><Parameter2/>" & more & "</SupportRequest>")
        Return path
    End Function

    ' The technician site's Temp folder that helpdesk.sh laid out.
    Private Shared Function Temp() As String
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        ' Climbs from the test binaries' folder through parent folders until one holds
        ' helpdesk.sh; trimming the trailing "/" makes GetDirectoryName step up a level rather
        ' than only drop the slash.
        Do Until File.Exists(Path.Combine(folder, "helpdesk.sh"))
            folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        Return Path.Combine(folder, "run", "technician", "Temp")
    End Function
End Class

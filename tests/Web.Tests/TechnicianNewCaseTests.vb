' Exercises newcase.aspx through small helpers. NewCasePage opens it signed in, Options and Value
' read selects and inputs out of the HTML, and PostEvent replays postbacks. To see what a submit
' sends, Browser.PauseBackend holds the back end so the SupportRequest XML stays in the site's
' Temp folder, where SiteTemp finds it. The back end is then released in a Finally so no later
' test is left waiting. TickUntil fires a page timer's postback until a text shows up. Upload
' posts an attachment the way the page's upload frame does.
Imports System.IO
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Web
Imports Xunit

' Technicians log a new case (newcase.aspx) and see its confirmation (confirmation.aspx).
Public Class TechnicianNewCaseTests
    Private Shared Function NewCasePage() As Browser
        Dim b = Browser.SignedInTechnician()
        b.Open("newcase.aspx")
        Return b
    End Function

    ''' <summary>Option texts of a select; the selected one is marked with a leading "*".</summary>
    Private Shared Function Options(html As String, id As String) As String()
        ' The lazy, Singleline match takes only the first select with this id, even across lines.
        ' Nothing comes back when there is no such select, which tests use to prove a list became
        ' a text box. For example, an option tag with selected="selected" and the text Accounts
        ' gives "*Accounts", and HtmlDecode turns "&amp;" into "&".
        Dim sel = Regex.Match(html, "<select[^>]*id=""" & id & """[^>]*>(.*?)</select>", RegexOptions.Singleline)
        If Not sel.Success Then Return Nothing
        Return Regex.Matches(sel.Groups(1).Value, "<option([^>]*)>([^<]*)</option>").Cast(Of Match)().
            Select(Function(o) If(o.Groups(1).Value.Contains("selected"), "*", "") & HttpUtility.HtmlDecode(o.Groups(2).Value)).ToArray()
    End Function

    Private Shared Function Value(b As Browser, name As String) As String
        Dim v As String = Nothing
        ' An absent field yields Nothing rather than an empty string.
        Return If(b.FormFields().TryGetValue(name, v), v, Nothing)
    End Function

    ''' <summary>
    ''' Walks up from the test binaries to the folder holding helpdesk.sh. TrimEnd is needed because
    ''' GetDirectoryName of a path ending in "/" only strips the slash, so the first step would not
    ''' climb.
    ''' </summary>
    Private Shared Function SiteTemp() As String
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(folder, "helpdesk.sh"))
            folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        Return Path.Combine(folder, "run", "technician", "Temp")
    End Function

    ''' <summary>Uploads a file through fileuploader.aspx (what the page's upload frame does); returns the script it answers.</summary>
    Private Shared Function Upload(name As String, content As String) As String
        ' The frame is a separate Browser that is never signed in. Its form fields, such as hidden
        ' page state, are copied into the multipart body beside the file under "filPhoto". The
        ' post goes through a plain HttpClient, so none of the Browser's cookies are sent.
        Dim frame As New Browser(Browser.Technician)
        frame.Open("fileuploader.aspx")
        Dim form As New MultipartFormDataContent()
        For Each f In frame.FormFields()
            form.Add(New StringContent(f.Value), f.Key)
        Next
        form.Add(New ByteArrayContent(Text.Encoding.ASCII.GetBytes(content)), "filPhoto", name)
        Using client As New HttpClient()
            Return client.PostAsync(Browser.Technician & "fileuploader.aspx", form).Result.Content.ReadAsStringAsync().Result
        End Using
    End Function

    ' DueDateInterval in the site's web.config is 3 days.
    Private Shared ReadOnly Property Due As Date
        Get
            Return Date.Today.AddDays(3)
        End Get
    End Property

    <Fact>
    Public Sub OpensWithListsCaptionsAndDueDate()
        Dim page = NewCasePage().Html
        ' Each pair is "select id:option text", split on the only colon. Assert.Contains on the
        ' array wants an exact element, so each option named here must exist and not be the
        ' selected one, which would carry "*".
        For Each pair In {"ddlOrigin:Phone", "ddlCallerEmail:alice.brown@example.com", "ddlProblemCategory:Network",
                          "ddlTechnicians:mary.jones@helpdesk.local", "ddlSLA:Standard", "ddlAssetName:LAPTOP-001",
                          "ddlCallerDepartment:Accounts", "ddlAssetField2:Lenovo", "ddlAssetField3:Warehouse",
                          "ddlMyField4:No", "ddlMyField5:External", "ddlMyField6:Q4"}
            Dim p = pair.Split(":"c)
            Assert.Contains(p(1), Options(page, p(0)))
        Next
        ' The angle brackets make each caption match as an element's text.
        For Each caption In {">Reference<", ">On Site<", ">Quarter<", ">My Field 10<", ">Make<", ">Serial Number<"}
            Assert.Contains(caption, page)
        Next
        ' The calendar marks the selected day; its postback argument counts days from 2000-01-01.
        Dim day = Regex.Match(page, "FF3300[^>]*><a href=""javascript:__doPostBack\('calDueDate','(\d+)'\)").Groups(1).Value
        ' A postback argument of "1" would mean 2000-01-02.
        Assert.Equal(Due, New Date(2000, 1, 1).AddDays(CInt(day)))
    End Sub

    <Fact>
    Public Sub CallerExistingOrNewAndExistingCallerFillsDetails()
        Dim b = NewCasePage()
        ' An empty Html check is not enough here, so the missing select is asserted as Nothing
        ' next.
        b.PostEvent("ddlCaller", "ddlCaller=New")
        Assert.Contains("id=""txtCallerEmail""", b.Html)
        Assert.Null(Options(b.Html, "ddlCallerEmail"))
        b.PostEvent("ddlCaller", "ddlCaller=Existing")
        Assert.DoesNotContain("id=""txtCallerEmail""", b.Html)
        b.PostEvent("ddlCallerEmail", "ddlCallerEmail=bob.green@example.com")
        ' Arrays are compared in order, so each caller detail must land in its own field.
        Assert.Equal({"Bob Green", "2 Market Street, Springfield", "555-0102", "555-0202", "Example Ltd"},
                     {Value(b, "txtCallerName"), Value(b, "txtCallerAddress"), Value(b, "txtCallerPhone"), Value(b, "txtCallerMobile"), Value(b, "txtCallerCompany")})
        Assert.Contains("*Accounts", Options(b.Html, "ddlCallerDepartment"))
    End Sub

    <Fact>
    Public Sub AssetExistingOrNewAndExistingAssetFillsFields()
        Dim b = NewCasePage()
        ' Choosing a caller first lets the asset postbacks show that they leave the caller's
        ' details alone.
        b.PostEvent("ddlCallerEmail", "ddlCallerEmail=bob.green@example.com")
        b.PostEvent("ddlAsset", "ddlAsset=New")
        Assert.Contains("id=""txtAssetName""", b.Html)
        Assert.Null(Options(b.Html, "ddlAssetName"))
        Assert.Equal("Bob Green", Value(b, "txtCallerName"))  ' the asset list leaves the caller alone
        b.PostEvent("ddlAsset", "ddlAsset=Existing")
        Assert.DoesNotContain("id=""txtAssetName""", b.Html)
        b.PostEvent("ddlAssetName", "ddlAssetName=PRINTER-002")
        ' The "*" prefix shows the asset's own values became the selected items.
        Assert.Contains("*HP", Options(b.Html, "ddlAssetField2"))
        Assert.Contains("*Warehouse", Options(b.Html, "ddlAssetField3"))
        Assert.Equal({"SN-2002", "2022"}, {Value(b, "txtAssetField4"), Value(b, "txtAssetField5")})
    End Sub

    <Fact>
    Public Sub CategoryFillsItsProblemTypes()
        Dim b = NewCasePage()
        b.PostEvent("ddlProblemCategory", "ddlProblemCategory=Network")
        ' No entry has "*", so nothing is selected yet. The order must match exactly.
        Assert.Equal({"--Choose--", "VPN", "Wi-Fi"}, Options(b.Html, "ddlProblemType"))
        ' Only the opening select tag is checked, so "disabled" elsewhere on the page does not
        ' matter.
        Assert.DoesNotContain("disabled", Regex.Match(b.Html, "<select[^>]*id=""ddlProblemType""[^>]*>").Value)
    End Sub

    <Fact>
    Public Sub SubjectAndDescriptionAreRequired()
        Dim b = NewCasePage()
        ' A target of "" posts as a plain button submit. A subject of a single space must still
        ' count as missing.
        Assert.Contains("Subject is required!", b.PostEvent("", "btnSubmit=Submit", "txtSubject= ", "oEdit1=Text"))
        Assert.Contains("Description field is required!", b.PostEvent("", "btnSubmit=Submit", "txtSubject=Printer jam", "oEdit1="))
        Assert.EndsWith("/newcase.aspx", b.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub SubmittedCaseCarriesEveryFieldAndIsConfirmed()
        ' A GUID-based name keeps this run's attachment and subject apart from earlier runs'
        ' files, so the search of the Temp folder below finds only this request.
        Dim attachment = "nc" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".txt"
        Assert.Contains("photoUploadComplete('" & attachment & "', false)", Upload(attachment, "log"))
        Dim subject = "Paper jam " & attachment
        Dim b = NewCasePage()
        ' The upload frame has listed the file before the category's postback draws the list again.
        TechnicianCaseTests.AssertListKeepsCrLf(b.PostEvent("ddlProblemCategory", "ddlProblemCategory=Hardware", "HiddenField1=" & attachment & vbCrLf & "missing.txt" & vbCrLf), guarded:=False)
        b.PostEvent("ddlCallerEmail", "ddlCallerEmail=carol.white@example.com")
        b.PostEvent("ddlAssetName", "ddlAssetName=LAPTOP-001")
        Dim request As String = Nothing
        ' Holding the back end keeps the request file in Temp long enough to read it. The Finally
        ' releases it even if an assertion fails.
        Browser.PauseBackend()
        Try
            ' What "Add +" leaves in the technician list: each name and a CRLF.
            b.PostEvent("", "btnSubmit=Submit", "txtSubject=" & subject, "oEdit1=<b>urgent</b> Jams on every page", "ddlProblemType=Printer",
                   "ddlOrigin=Phone", "ddlSLA=Standard", "txtMyField1=R-1", "ddlMyField4=Yes", "ddlMyField6=Q2",
                   "txtTechnicianList=john.smith@helpdesk.local" & vbCrLf & "mary.jones@helpdesk.local" & vbCrLf)
            Assert.EndsWith("/confirmation.aspx", b.Url.AbsolutePath)
            Assert.Contains("Please wait", b.Html)
            For Each f In Directory.GetFiles(SiteTemp(), "SupportRequest_*.xml")
                ' Collapsing whitespace between tags lets the fragments below match whatever the
                ' indentation is. If several files match, the last one wins.
                If File.ReadAllText(f).Contains(subject) Then request = Regex.Replace(File.ReadAllText(f), ">\s+<", "><")
            Next
        Finally
            Browser.PauseBackend(False)
        End Try
        ' The due date is tab-separated year, month and day followed by two zeros. The
        ' CRLF-separated technicians become "/"-joined with a trailing "/". The HTML in the
        ' description arrives escaped as text. Dell and IT come from the chosen asset and caller.
        For Each part In {"<Operation>SCO_NEWCASE</Operation><Parameter1>john.smith@helpdesk.local</Parameter1>", "<Origin>Phone</Origin>",
                          "<ProblemCategory>Hardware</ProblemCategory><ProblemType>Printer</ProblemType><AssetName>LAPTOP-001</AssetName><AssetField2>Dell</AssetField2>",
                          "<CallerName>Carol White</CallerName><CallerEmail>carol.white@example.com</CallerEmail>", "<CallerDepartment>IT</CallerDepartment>",
                          "<MyField1>R-1</MyField1>", "<MyField4>Yes</MyField4>", "<MyField6>Q2</MyField6>", "<SLA>Standard</SLA><DueDateSLA>True</DueDateSLA>",
                          "<DueDate>" & Due.Year & vbTab & Due.Month & vbTab & Due.Day & vbTab & "0" & vbTab & "0</DueDate>",
                          "<Technicians>john.smith@helpdesk.local/mary.jones@helpdesk.local/</Technicians>",
                          "<Description>&lt;b&gt;urgent&lt;/b&gt; Jams on every page</Description><Attachments>" & attachment & "</Attachments>"}
            ' If no file matched, request is Nothing and every check fails.
            Assert.Contains(part, request)
        Next
        ' Once released, the back end answers and the confirmation timer shows the allotted
        ' number.
        Dim page = b.TickUntil("TimerConfirmation", "Case Number Alloted")
        Dim number = Regex.Match(page, "Case Number Alloted : <font size='2'><b>([^<]+)<").Groups(1).Value
        Assert.NotEqual("", number)
        b.Open("mycases.aspx")
        ' The list only picks up the new case after its own timer refreshes.
        Assert.Contains("[HD-" & number & "]", b.TickUntil("TimerListAllMyCases", "[HD-" & number & "]"))
    End Sub

    <Fact>
    Public Sub ConfirmationTimesOutWithoutBackEnd()
        Dim b = NewCasePage()
        Browser.PauseBackend()
        Try
            b.PostEvent("", "btnSubmit=Submit", "txtSubject=Unanswered", "oEdit1=No back end")
            Assert.Contains("Please wait", b.Html)
            ' Thirteen 10 s ticks wait (120 s), the fourteenth gives up: each tick counts once.
            Assert.DoesNotContain("did not answer in time", b.TickUntil("TimerConfirmation", "did not answer in time", 13))
            ' One more tick is the fourteenth, which gives up.
            Assert.Contains("did not answer in time", b.PostEvent("TimerConfirmation"))
        Finally
            Browser.PauseBackend(False)
        End Try
        ' Let the back end answer this request before another test asks for a confirmation.
        For i = 1 To 20
            If Directory.GetFiles(SiteTemp(), "SupportRequest_*.xml").Length = 0 Then Exit For
            Threading.Thread.Sleep(500)
        Next
    End Sub

    <Fact>
    Public Sub PagesWithoutSessionRedirectToLogin()
        ' One Browser that never signs in is reused, so each page is tried without a session.
        Dim b As New Browser(Browser.Technician)
        For Each page In {"newcase.aspx", "confirmation.aspx"}
            b.Open(page)
            Assert.EndsWith("/login.aspx", b.Url.AbsolutePath)
        Next
    End Sub
End Class

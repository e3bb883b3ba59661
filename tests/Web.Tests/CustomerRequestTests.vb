' Covers the anonymous request form, the signed-in new case form, the confirmation page and the
' case status page, using the Browser helper for pages and HttpClient directly for the upload
' frame and for the validator script. Submissions are checked at both ends: the page the browser
' lands on, and the record the back end writes into its XML case store, which StoredCase polls
' because the record arrives some time after the post. Upload must run before the form post that
' names its file in HiddenField1, and the stored attachment must end in "_" plus that name.
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

' Customers submit support requests and new cases, get the confirmation, and check a case's status.
Public Class CustomerRequestTests
    ''' <summary>Uploads a file through the upload frame's page as its form does; returns the page's answer.</summary>
    Private Shared Function Upload(name As String) As String
        ' BaseAddress lets the relative page names below resolve against the customer site.
        Using client As New HttpClient() With {.BaseAddress = New Uri(Browser.Customer)}
            Dim page = client.GetStringAsync("fileuploader.aspx").Result
            Dim form As New MultipartFormDataContent()
            ' The viewstate from the GET is sent back with the file, as the page's own form does.
            form.Add(New StringContent(Regex.Match(page, "id=""__VIEWSTATE"" value=""([^""]*)""").Groups(1).Value), """__VIEWSTATE""")
            form.Add(New ByteArrayContent(Text.Encoding.ASCII.GetBytes("log of " & name)), """filPhoto""", """" & name & """")
            Return client.PostAsync("fileuploader.aspx", form).Result.Content.ReadAsStringAsync().Result
        End Using
    End Function

    ''' <summary>The case with this subject in the back end's case store (run/store/store.xml), once it is there.</summary>
    Friend Shared Function StoredCase(subject As String) As XElement
        ' Walks up from the test output folder until a folder holding helpdesk.sh is found.
        ' TrimEnd drops a trailing slash first, since GetDirectoryName of "/a/b/" is "/a/b" and
        ' the loop would never move up.
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(folder, "helpdesk.sh"))
            folder = IO.Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        ' Polls up to 20 times, a second apart, so a case written late is still found; Nothing
        ' comes back after about 20 seconds without a match.
        For i = 1 To 20
            Threading.Thread.Sleep(1000)
            Try
                ' The first Case whose Subject equals the given subject is returned; a store
                ' caught half written throws XmlException and is read again on the next pass.
                Dim found = XElement.Load(IO.Path.Combine(folder, "run", "store", "store.xml")).Elements("Case").
                    FirstOrDefault(Function(c) c.Element("Subject").Value = subject)
                If found IsNot Nothing Then Return found
            Catch ex As Xml.XmlException
                ' The store was being written: read it again.
            End Try
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Each field reads "Element=expected"; the text before the first "=" names the child element,
    ''' and the string is rebuilt from the stored value so a failure shows expected and actual in
    ''' the same form. Example: "AssetName=" requires an empty AssetName element; a missing element
    ''' throws rather than failing the comparison.
    ''' </summary>
    Private Shared Sub AssertStored(c As XElement, ParamArray fields As String())
        Assert.NotNull(c)
        For Each field In fields
            Dim i = field.IndexOf("="c)
            Assert.Equal(field, field.Substring(0, i + 1) & c.Element(field.Substring(0, i)).Value)
        Next
    End Sub

    ''' <summary>The upload frame and the script that lists what it uploaded in HiddenField1 (CRLF after each name) and TextBox1.</summary>
    Private Shared Sub AssertUploadFrame(page As String)
        Assert.Contains("<iframe id=""frameUpload"" src=""fileuploader.aspx""", page)
        Assert.Contains("list.value = list.value + name + '\r\n';", page)
        Assert.Contains("document.getElementById('TextBox1').value =", page)
    End Sub

    <Fact>
    Public Sub SupportRequestListsFollowCategoryTypeAndAssetChoice()
        Dim b As New Browser(Browser.Customer)
        Dim page = b.Open("SupportRequest.aspx")
        ' The blank form already fills every drop-down list with its options.
        For Each item In {">Hardware</option>", ">LAPTOP-001</option>", ">Yes</option>", ">Internal</option>", ">Q4</option>"}
            Assert.Contains(item, page)
        Next
        ' Choosing a category posts back and narrows the problem types to that category.
        page = b.PostEvent("ddlProblemCategory", "ddlProblemCategory=Hardware")
        Assert.Contains(">Printer</option>", page)
        Assert.DoesNotContain(">Email</option>", page)
        ' Choosing a type adds the knowledge-base links for that type only.
        page = b.PostEvent("ddlProblemType", "ddlProblemType=Printer")
        Assert.Contains("href='ShowKB.aspx?category=Hardware&type=Printer&id=101 '>Printer shows offline</a>", page)
        Assert.Contains("&id=102 '>Paper jam in tray 2</a>", page)
        Assert.DoesNotContain("Laptop battery", page)
        Assert.Contains("id=""ddlAssetName""", page)
        Assert.DoesNotContain("id=""ddlAssetField2""", page)
        ' Choosing New for the asset replaces the asset name list with the fields of a new asset.
        page = b.PostEvent("ddlAsset", "ddlAsset=New")
        For Each item In {">Make</span>", ">Dell</option>", ">Head Office</option>", "id=""txtAssetField4""", ">Year</span>"}
            Assert.Contains(item, page)
        Next
        Assert.DoesNotContain("id=""ddlAssetName""", page)
    End Sub

    <Fact>
    Public Sub SupportRequestNeedsSubjectAndDescriptionThenReachesBackEnd()
        Dim b As New Browser(Browser.Customer)
        AssertUploadFrame(b.Open("SupportRequest.aspx"))
        ' A subject of a single space is rejected like an empty one.
        Assert.Contains("Please specify a subject for the support request!", b.Post("txtSubject= ", "oEdit1=It jams", "btnSubmit=Submit"))
        Assert.Contains("Please describe the problem!", b.Post("txtSubject=Printer jams", "oEdit1=", "btnSubmit=Submit"))
        ' An 8-character random part makes both the file name and the subject unique, so
        ' StoredCase finds this request only.
        Dim file = "jam-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".txt", subject = "Printer jams " & file
        Assert.Contains("photoUploadComplete('" & file & "', false)", Upload(file))
        ' The category and asset postbacks come first, so the problem type list and the new-asset
        ' fields exist when the full form is posted.
        b.PostEvent("ddlProblemCategory", "ddlProblemCategory=Hardware")
        b.PostEvent("ddlAsset", "ddlAsset=New")
        b.Post("txtSubject=" & subject, "oEdit1=<p>Paper jams</p>", "txtCallerName=Dan Grey", "txtCallerEmail=dan.grey@example.com",
               "txtCallerAddress=3 Mill Road", "txtCallerPhone=555-0301", "txtCallerMobile=555-0302", "txtCallerCompany=Grey Ltd",
               "ddlProblemType=Printer", "ddlAssetField2=HP", "ddlAssetField3=Warehouse", "txtAssetField4=SN-9", "txtAssetField5=2024",
               "txtMyField1=R1", "txtMyField2=L2", "txtMyField3=C3", "ddlMyField4=No", "ddlMyField5=External", "ddlMyField6=Q2",
               "txtMyField7=F7", "txtMyField8=F8", "txtMyField9=F9", "txtMyField10=F10", "HiddenField1=" & file & vbCrLf, "btnSubmit=Submit")
        ' A request ends on mode 1 of the confirmation page and a signed-in new case on mode 2,
        ' each with its own text.
        Assert.Equal("/Confirmation.aspx?mode=1", b.Url.PathAndQuery)
        Assert.Contains("Thank you for your support request.", b.Html)
        Assert.DoesNotContain("your new case has been registered", b.Html)
        Assert.Contains(">Example Helpdesk<BR>1 Support Street<BR>support@example.com<", b.Html)
        Dim c = StoredCase(subject)
        AssertStored(c, "Description=<p>Paper jams</p>", "CallerName=Dan Grey", "CallerEmail=dan.grey@example.com", "CallerAddress=3 Mill Road",
                     "CallerPhone=555-0301", "CallerMobile=555-0302", "CallerCompany=Grey Ltd", "ProblemCategory=Hardware", "ProblemType=Printer",
                     "AssetType=1", "AssetName=", "AssetField2=HP", "AssetField3=Warehouse", "AssetField4=SN-9", "AssetField5=2024",
                     "CustomField1=R1", "CustomField2=L2", "CustomField3=C3", "CustomField4=No", "CustomField5=External", "CustomField6=Q2",
                     "CustomField7=F7", "CustomField8=F8", "CustomField9=F9", "CustomField10=F10")
        ' Exactly one attachment is stored; its value ends in "_" followed by the uploaded name.
        Assert.EndsWith("_" & file, c.Element("Attachments").Elements().Single().Value)
    End Sub

    <Fact>
    Public Sub SignedInCustomersNewCaseReachesTheirCases()
        Dim stranger As New Browser(Browser.Customer)
        stranger.Open("newCase.aspx")
        Assert.EndsWith("/login.aspx", stranger.Url.AbsolutePath)

        Dim b = Browser.SignedInCustomer("carol.white@example.com")
        AssertUploadFrame(b.Open("newCase.aspx"))
        ' The signed-in customer's address is shown on the form.
        Assert.Contains(">carol.white@example.com<", b.Html)
        Assert.Contains("Please specify a subject for the support request!", b.Post("txtSubject=", "oEdit1=Slow", "btnSubmit=Submit"))
        Dim file = "screen-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".txt", subject = "Laptop slow " & file
        Assert.Contains("photoUploadComplete('" & file & "', false)", Upload(file))
        b.PostEvent("ddlProblemCategory", "ddlProblemCategory=Hardware")
        b.Post("txtSubject=" & subject, "oEdit1=<b>urgent</b> Takes ages to start", "ddlProblemType=Laptop", "ddlAssetName=LAPTOP-001",
               "txtMyField1=R7", "ddlMyField6=Q3", "HiddenField1=" & file & vbCrLf, "btnSubmit=Submit")
        Assert.Equal("/Confirmation.aspx?mode=2", b.Url.PathAndQuery)
        Assert.Contains("your new case has been registered", b.Html)
        Assert.DoesNotContain("Thank you for your support request.", b.Html)
        Dim c = StoredCase(subject)
        AssertStored(c, "CallerEmail=carol.white@example.com", "Description=<b>urgent</b> Takes ages to start", "ProblemCategory=Hardware",
                     "ProblemType=Laptop", "AssetName=LAPTOP-001", "CustomField1=R7", "CustomField6=Q3")
        Assert.EndsWith("_" & file, c.Element("Attachments").Elements().Single().Value)
        b.Open("myCases.aspx")
        ' The new case must appear in the customer's list once its timer has ticked.
        Assert.Contains(subject, b.TickUntil("TimerListAllMyCases", subject))
    End Sub

    <Fact>
    Public Sub ConfirmationWithoutModeIsInvalidRequest()
        Dim page = New Browser(Browser.Customer).Open("Confirmation.aspx")
        Assert.StartsWith("Invalid request!", page)
        ' The message must appear exactly once in the page.
        Assert.Single(Regex.Matches(page, "Invalid request!").Cast(Of Match)())
    End Sub

    <Fact>
    Public Sub CaseStatusShowsCaseOrSaysWhatIsWrong()
        Dim b As New Browser(Browser.Customer)
        b.Open("CaseStatus.aspx")
        Assert.Contains("Please wait... your query is being processed...", b.Post("txtEmail=alice.brown@example.com", "txtCaseID=1001", "btnSubmit=Submit"))
        Dim page = b.TickUntil("TimerStatus", "Case Status Retrieved!")
        ' Besides the case fields, the page must contain "enabled":false once the status is in.
        For Each item In {"id=""lblCaseNumber"">1001<", ">Printer on the second floor jams<", ">Alice Brown<", ">john.smith@helpdesk.local<", ">Ongoing<", """enabled"":false"}
            Assert.Contains(item, page)
        Next
        b.Post("txtEmail=nobody@example.com", "txtCaseID=1001", "btnSubmit=Submit")
        Assert.Contains("No cases are logged from the provided email address!", b.TickUntil("TimerStatus", "No cases are logged"))
        b.Post("txtEmail=alice.brown@example.com", "txtCaseID=9999", "btnSubmit=Submit")
        Assert.Contains("The Case ID specified is invalid/does not exist!", b.TickUntil("TimerStatus", "does not exist"))
    End Sub

    <Fact>
    Public Sub CaseStatusEmptyFieldsAreCaughtByValidators()
        ' The validators check in the browser, so the page is asked for as a browser with scripts asks.
        Using client As New HttpClient()
            ' A desktop browser user agent is sent so that the page includes the validator script
            ' checked below.
            client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/120.0 Safari/537.36")
            Dim page = client.GetStringAsync(Browser.Customer & "CaseStatus.aspx").Result
            Assert.Contains("if (!window.ValidatorOnSubmit()) return false;", page)
            Assert.Contains("RequiredFieldValidator1.controltovalidate = ""txtEmail"";", page)
            Assert.Contains("RequiredFieldValidator1.errormessage = ""Email field is required"";", page)
            Assert.Contains("req5.controltovalidate = ""txtCaseID"";", page)
            Assert.Contains("req5.errormessage = ""Case ID is required"";", page)
        End Using
    End Sub

    <Fact>
    Public Sub CaseStatusWaitEndsInTimeoutOrCancel()
        Dim b As New Browser(Browser.Customer)
        b.Open("CaseStatus.aspx")
        Browser.PauseBackend(True)
        Try
            b.Post("txtEmail=bob.green@example.com", "txtCaseID=1002", "btnSubmit=Submit")
            ' At most 20 ticks are allowed to reach the timeout text.
            Dim page = b.TickUntil("TimerStatus", "did not answer in time", 20)
            Assert.Contains("<b>The helpdesk did not answer in time.</b>", page)
            Assert.DoesNotContain("Please wait", page)
            Assert.Contains("""enabled"":false", page)
            ' Submitting again starts a new wait.
            Assert.Contains("Please wait", b.Post("txtEmail=bob.green@example.com", "txtCaseID=1002", "btnSubmit=Submit"))
            ' Cancel ends the wait and shows the form again.
            page = b.Post("cmdCancel=Cancel")
            Assert.DoesNotContain("Please wait", page)
            Assert.Contains("id=""txtCaseID""", page)
            Assert.Contains("""enabled"":false", page)
        Finally
            ' The back end is resumed even when an assertion fails.
            Browser.PauseBackend(False)
        End Try
    End Sub
End Class

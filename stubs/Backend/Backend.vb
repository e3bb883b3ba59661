' Stand-in for the helpdesk back end that both sites talk to through files: it picks up every
' SupportRequest_*.xml in the technician and customer sites' Temp folders, does the operation on
' its own case store (store.xml and an attachments folder in the store folder; a new store starts
' from SampleStore.xml) and writes the answer file that the asking page polls for.
' Start: Backend.exe <storeFolder> technician=<site Temp folder> customer=<site Temp folder>
Imports System.IO
Imports System.Data
Imports System.Globalization

Module Backend
    Private Const TicketPrefix As String = "HD"
    Private Const HelpdeskAddress As String = "helpdesk@helpdesk.local"
    Private Const StoreDateFormat As String = "yyyy-MM-dd HH:mm"
    Private ReadOnly CaseFields As String() = ("CaseNumber Subject Description Notes CreatedBy DateCreated LastModified IsResolved DateClosed " &
        "Origin ProblemCategory ProblemType Status Importance CallerName CallerEmail CallerAddress CallerMobile CallerCompany " &
        "CallerPhone CallerDepartment CustomField1 CustomField2 CustomField3 CustomField4 CustomField5 CustomField6 CustomField7 " &
        "CustomField8 CustomField9 CustomField10 DueDate SLA Technicians TimeSpent").Split(" "c)
    Private ReadOnly CallerFields As String() = {"CallerName", "CallerAddress", "CallerMobile", "CallerCompany", "CallerPhone", "CallerDepartment"}
    ' Request elements that are not stored as case fields as they are.
    Private ReadOnly NotStored As String() = {"Operation", "Parameter1", "Parameter2", "EntryID", "WorkedBy", "DateAction", "NewNote", "newDescription", "Attachments", "TimeSpent"}

    Private storeFolder, storeFile, attachmentFolder As String
    Private store As XElement
    Private ReadOnly firstSeen As New Dictionary(Of String, DateTime)

    Sub Main(ByVal args As String())
        Dim sites As New Dictionary(Of String, String)
        If args.Length < 2 Then
            Console.WriteLine("usage: Backend.exe <storeFolder> technician=<Temp folder> customer=<Temp folder>")
            Environment.Exit(2)
        End If
        storeFolder = Path.GetFullPath(args(0))
        For Each arg In args.Skip(1)
            Dim i = arg.IndexOf("="c)
            If i > 0 Then sites(arg.Substring(0, i).ToLowerInvariant()) = Path.GetFullPath(arg.Substring(i + 1))
        Next
        LoadStore()
        Console.WriteLine(Stamp() & " back end ready: " & Cases().Count() & " cases in " & storeFile)
        Do
            For Each site In sites
                Try
                    Poll(site.Key, site.Value)
                Catch ex As Exception
                    Console.WriteLine(Stamp() & " " & site.Key & ": " & ex.Message)
                End Try
            Next
            Threading.Thread.Sleep(500)
        Loop
    End Sub

    Private Function Stamp() As String
        Return DateTime.Now.ToString("HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    Private Function NowText() As String
        Return DateTime.Now.ToString(StoreDateFormat, CultureInfo.InvariantCulture)
    End Function

    Private Sub LoadStore()
        storeFile = Path.Combine(storeFolder, "store.xml")
        attachmentFolder = Path.Combine(storeFolder, "attachments")
        Directory.CreateDirectory(attachmentFolder)
        If Not File.Exists(storeFile) Then
            Dim sample = AppDomain.CurrentDomain.BaseDirectory
            File.Copy(Path.Combine(sample, "SampleStore.xml"), storeFile)
            If Directory.Exists(Path.Combine(sample, "SampleAttachments")) Then
                For Each f In Directory.GetFiles(Path.Combine(sample, "SampleAttachments"))
                    File.Copy(f, Path.Combine(attachmentFolder, Path.GetFileName(f)), True)
                Next
            End If
        End If
        store = XElement.Load(storeFile)
    End Sub

    Private Sub SaveStore()
        store.Save(storeFile & ".tmp")
        File.Copy(storeFile & ".tmp", storeFile, True)
        File.Delete(storeFile & ".tmp")
    End Sub

    ' A request is handled a second or more after it appeared (and after its last write).
    Private Sub Poll(ByVal site As String, ByVal temp As String)
        If Not Directory.Exists(temp) Then Return
        Dim files = Directory.GetFiles(temp, "SupportRequest_*.xml")
        For Each gone In firstSeen.Keys.Where(Function(k) k.StartsWith(temp) AndAlso Not files.Contains(k)).ToList()
            firstSeen.Remove(gone)
        Next
        For Each f In files
            Dim seen As DateTime
            If Not firstSeen.TryGetValue(f, seen) Then
                firstSeen(f) = DateTime.Now
                Continue For
            End If
            If (DateTime.Now - seen).TotalSeconds < 1 OrElse (DateTime.Now - File.GetLastWriteTime(f)).TotalSeconds < 1 Then Continue For
            firstSeen.Remove(f)
            Dim op = "?"
            Try
                Dim request = XElement.Load(f)
                File.Delete(f)
                op = Field(request, "Operation")
                Console.WriteLine(Stamp() & " " & site & " " & Path.GetFileName(f) & " " & op & ": " & Handle(site, temp, op, request))
            Catch ex As Exception
                Console.WriteLine(Stamp() & " " & site & " " & Path.GetFileName(f) & " " & op & ": skipped, " & ex.Message)
                Try
                    File.Delete(f)
                Catch
                End Try
            End Try
        Next
    End Sub

    Private Function Field(ByVal e As XElement, ByVal name As String) As String
        Dim child = e.Element(name)
        Return If(child Is Nothing, "", child.Value)
    End Function

    ' The list element of a case or e-mail, added when the store has none yet.
    Private Function Child(ByVal owner As XElement, ByVal name As String) As XElement
        If owner.Element(name) Is Nothing Then owner.Add(New XElement(name))
        Return owner.Element(name)
    End Function

    Private Function Same(ByVal a As String, ByVal b As String) As Boolean
        Return String.Equals(Trim(a), Trim(b), StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function Cases() As IEnumerable(Of XElement)
        Return store.Elements("Case")
    End Function

    Private Function Ticket(ByVal c As XElement) As String
        Return "[" & TicketPrefix & "-" & Field(c, "CaseNumber") & "]"
    End Function

    Private Function SplitList(ByVal list As String) As String()
        Return list.Split({"/"c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim()).Where(Function(s) s <> "").ToArray()
    End Function

    Private Function HasTechnician(ByVal c As XElement, ByVal technician As String) As Boolean
        Return SplitList(Field(c, "Technicians")).Any(Function(t) Same(t, technician))
    End Function

    Private Function HasText(ByVal text As String, ByVal word As String) As Boolean
        Return text.IndexOf(word, StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    Private Function Handle(ByVal site As String, ByVal temp As String, ByVal op As String, ByVal req As XElement) As String
        Dim p1 = Field(req, "Parameter1"), p2 = Field(req, "Parameter2")
        Dim technicianSite = (site = "technician")
        Dim c As XElement
        Select Case op
            Case "SCO_MYCASES"
                If technicianSite Then
                    Return WriteList(temp, "MyCases_" & p1 & ".xml", Cases().Where(Function(x) HasTechnician(x, p1)))
                End If
                Return WriteList(temp, "MyCases_" & p1 & ".xml", Cases().Where(Function(x) Same(Field(x, "CallerEmail"), p1)))
            Case "SCO_OTHERCASES_CALLER"
                Return WriteList(temp, "OtherCases_" & p2 & ".xml", Cases().Where(Function(x) Same(Field(x, "CallerEmail"), p1)))
            Case "SCO_OTHERCASES_TECHNICIAN"
                Return WriteList(temp, "OtherCases_" & p2 & ".xml", Cases().Where(Function(x) HasTechnician(x, p1)))
            Case "SCO_OTHERCASES_CASENUMBER"
                Return WriteList(temp, "OtherCases_" & p2 & ".xml", Cases().Where(Function(x) Field(x, "CaseNumber") = Trim(p1)))
            Case "SCO_OTHERCASES_KEYWORD"
                Return WriteList(temp, "OtherCases_" & p2 & ".xml", Cases().Where(Function(x) HasText(Field(x, "Subject"), p1) OrElse
                    HasText(Field(x, "Description"), p1) OrElse HasText(Field(x, "Notes"), p1) OrElse HasText(Ticket(x), p1)))
            Case "SCO_NEWCASE", "SCO_NEWSUPPORTREQUEST"
                c = NewCase(technicianSite, temp, req)
                If technicianSite AndAlso p1 <> "" Then
                    Publish(temp, "Confirmation_" & p1 & ".xml", <Confirmation><CaseNumber><%= Field(c, "CaseNumber") %></CaseNumber></Confirmation>)
                End If
                Return "new case " & Field(c, "CaseNumber")
            Case "SCO_CASE_LOAD"
                c = Cases().FirstOrDefault(Function(x) Field(x, "EntryID") = p1)
                If c Is Nothing Then Return "no case has entry id " & p1
                Publish(temp, Field(c, "CaseNumber") & ".xml", CaseAnswer(c, technicianSite, temp))
                Return "case " & Field(c, "CaseNumber")
            Case "SCO_CASE_SAVE", "SCO_CASE_CLOSE", "SCO_CASE_REOPEN", "SCO_CASE_DELETE", "SCO_MYCASE_SAVE", "SCO_MYCASE_REOPEN", "SCO_MYCASE_DELETE"
                c = Cases().FirstOrDefault(Function(x) Field(x, "EntryID") = p1)
                If c Is Nothing Then Return "no case has entry id " & p1
                Return UpdateCase(c, op, temp, req)
            Case "SCO_CASE_STATUS"
                Return CaseStatus(temp, p1, p2)
            Case "SCO_EMAIL_LOAD"
                Dim m = store.Descendants("Email").FirstOrDefault(Function(x) Field(x, "EntryID") = p1)
                If m Is Nothing Then Return "no e-mail has entry id " & p1
                Publish(temp, p1 & ".xml", <Email>
                                               <ReceivedDate><%= Field(m, "Date") %></ReceivedDate>
                                               <Subject><%= Field(m, "Subject") %></Subject>
                                               <Description><%= Field(m, "Description") %></Description>
                                               <From><%= Field(m, "From") %></From>
                                               <Importance><%= Field(m, "Importance") %></Importance>
                                               <%= AttachmentAnswer(m, temp) %>
                                           </Email>)
                Return "e-mail " & p1
            Case "SCO_EMAIL_SENT"
                Return SendEmail(temp, req)
        End Select
        Return "unknown operation, skipped"
    End Function

    ' Case lists: col 0 subject, 1 date created, 2 closed flag, 3 entry id, 4 the ticket tag.
    Private Function WriteList(ByVal temp As String, ByVal name As String, ByVal list As IEnumerable(Of XElement)) As String
        Dim table As New DataTable("Case")
        table.Columns.Add("Subject")
        table.Columns.Add("DateCreated")
        table.Columns.Add("IsClosed", GetType(Boolean))
        table.Columns.Add("EntryID")
        table.Columns.Add("Ticket")
        For Each c In list.OrderByDescending(Function(x) CInt(Field(x, "CaseNumber")))
            table.Rows.Add(Field(c, "Subject"), Field(c, "DateCreated"), Field(c, "IsResolved") = "True", Field(c, "EntryID"), Ticket(c))
        Next
        Dim data As New DataSet("Cases")
        data.Tables.Add(table)
        Publish(temp, name, Sub(path) data.WriteXml(path, XmlWriteMode.WriteSchema))
        Return table.Rows.Count & " cases in " & name
    End Function

    Private Sub Publish(ByVal temp As String, ByVal name As String, ByVal answer As XElement)
        Publish(temp, name, Sub(path) answer.Save(path))
    End Sub

    ' Writes under a temporary name, then renames, so a page never reads half an answer.
    Private Sub Publish(ByVal temp As String, ByVal name As String, ByVal write As Action(Of String))
        If name <> Path.GetFileName(name) OrElse name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            Throw New ArgumentException("bad answer name " & name)
        End If
        Dim target = Path.Combine(temp, name)
        write(target & ".part")
        If File.Exists(target) Then File.Delete(target)
        File.Move(target & ".part", target)
    End Sub

    ' Keeps a copy of each file the request names (files in the asking site's Temp) as
    ' "<owner>-<n>_<original name>".
    Private Sub KeepAttachments(ByVal owner As XElement, ByVal ownerId As String, ByVal list As String, ByVal temp As String)
        Dim files = Child(owner, "Attachments")
        For Each name In SplitList(list)
            Dim source = Path.Combine(temp, name)
            If name <> Path.GetFileName(name) OrElse Not File.Exists(source) Then Continue For
            Dim kept = ownerId & "-" & (files.Elements().Count() + 1) & "_" & name
            File.Copy(source, Path.Combine(attachmentFolder, kept), True)
            files.Add(<File><%= kept %></File>)
        Next
    End Sub

    ' Lists the kept files and puts a copy of each into the asking site's Temp.
    Private Function AttachmentAnswer(ByVal owner As XElement, ByVal temp As String) As XElement
        Dim answer = <Attachments/>
        For Each f In Child(owner, "Attachments").Elements()
            Dim kept = Path.Combine(attachmentFolder, f.Value)
            If Not File.Exists(kept) Then Continue For
            File.Copy(kept, Path.Combine(temp, f.Value), True)
            answer.Add(<File><%= f.Value %></File>)
        Next
        Return answer
    End Function

    ' Tab-separated "yyyy M d H m" (the pages' DateToString) or any date text; an unset date
    ' (year 1) becomes empty.
    Private Function StoreDate(ByVal text As String) As String
        Dim parts = text.Split(ControlChars.Tab)
        Dim d As DateTime
        If parts.Length = 5 Then
            d = New DateTime(CInt(parts(0)), CInt(parts(1)), CInt(parts(2)), CInt(parts(3)), CInt(parts(4)), 0)
        ElseIf Not DateTime.TryParse(text, d) Then
            Return ""
        End If
        If d.Year < 1900 Then Return ""
        Return d.ToString(StoreDateFormat, CultureInfo.InvariantCulture)
    End Function

    ' Stores every field of the request under the case answer's names.
    Private Sub StoreFields(ByVal c As XElement, ByVal req As XElement)
        For Each e In req.Elements().Where(Function(x) Not NotStored.Contains(x.Name.LocalName))
            Dim name = e.Name.LocalName, value = e.Value
            If name.StartsWith("MyField") Then name = "CustomField" & name.Substring(7)
            If name = "CaseAuthor" Then name = "CreatedBy"
            If name = "Priority" Then name = "Importance"
            If name = "Importance" AndAlso Not {"0", "1", "2"}.Contains(value) Then value = "0"
            If name = "DueDate" Then value = StoreDate(value)
            If name = "Technicians" Then value = String.Join("/", SplitList(value))
            c.SetElementValue(name, value)
        Next
    End Sub

    ' A note or a description of work (and time spent) goes to the notes and the work list.
    Private Sub AddWork(ByVal c As XElement, ByVal who As String, ByVal timeSpent As String, ByVal text As String)
        Dim minutes = CInt(Math.Max(0, Val(timeSpent)))
        If Trim(text) = "" AndAlso minutes = 0 Then Return
        Dim work = Child(c, "WorkDescriptions")
        work.Add(<Work>
                     <Entry><%= work.Elements().Count() + 1 %></Entry>
                     <Date><%= NowText() %></Date>
                     <Technician><%= who %></Technician>
                     <TimeSpent><%= minutes %></TimeSpent>
                     <Description><%= text %></Description>
                 </Work>)
        c.SetElementValue("TimeSpent", CInt(Val(Field(c, "TimeSpent"))) + minutes)
        If Trim(text) <> "" Then AddNote(c, who & ": " & text)
    End Sub

    Private Sub AddNote(ByVal c As XElement, ByVal text As String)
        Dim notes = Field(c, "Notes")
        c.SetElementValue("Notes", If(notes = "", "", notes & vbCrLf) & NowText() & " " & text)
    End Sub

    Private Function NewCase(ByVal technicianSite As Boolean, ByVal temp As String, ByVal req As XElement) As XElement
        Dim number = If(Cases().Any(), Cases().Max(Function(x) CInt(Field(x, "CaseNumber"))), 1000) + 1
        Dim c = <Case><EntryID><%= "C" & Guid.NewGuid().ToString("N").Substring(0, 12).ToUpperInvariant() %></EntryID></Case>
        For Each name In CaseFields
            c.Add(New XElement(name, ""))
        Next
        c.SetElementValue("CaseNumber", number)
        c.SetElementValue("DateCreated", NowText())
        c.SetElementValue("LastModified", NowText())
        c.SetElementValue("IsResolved", "False")
        c.SetElementValue("Status", "Open")
        c.SetElementValue("Importance", "1")
        c.SetElementValue("TimeSpent", "0")
        If Not technicianSite Then c.SetElementValue("Origin", "Web")
        StoreFields(c, req)
        If Field(c, "CreatedBy") = "" Then c.SetElementValue("CreatedBy", Field(c, "CallerEmail"))
        ' A signed-in customer's form carries only the e-mail: take the caller details from an earlier case.
        Dim earlier = Cases().LastOrDefault(Function(x) Same(Field(x, "CallerEmail"), Field(c, "CallerEmail")))
        If earlier IsNot Nothing AndAlso Field(c, "CallerName") = "" Then
            For Each name In CallerFields
                c.SetElementValue(name, Field(earlier, name))
            Next
        End If
        KeepAttachments(c, CStr(number), Field(req, "Attachments"), temp)
        store.Add(c)
        SaveStore()
        Return c
    End Function

    Private Function UpdateCase(ByVal c As XElement, ByVal op As String, ByVal temp As String, ByVal req As XElement) As String
        Dim number = Field(c, "CaseNumber")
        If op = "SCO_CASE_DELETE" Then
            For Each f In c.Descendants("Attachments").Elements().ToList()
                File.Delete(Path.Combine(attachmentFolder, f.Value))
            Next
            c.Remove()
            SaveStore()
            Return "case " & number & " deleted"
        End If
        StoreFields(c, req)
        KeepAttachments(c, number, Field(req, "Attachments"), temp)
        If op.StartsWith("SCO_CASE_") Then
            AddWork(c, Field(req, "WorkedBy"), Field(req, "TimeSpent"), Field(req, "NewNote"))
        Else
            AddWork(c, Field(c, "CallerEmail"), "", Field(req, "newDescription"))
        End If
        If op = "SCO_CASE_CLOSE" OrElse op = "SCO_MYCASE_DELETE" Then
            c.SetElementValue("IsResolved", "True")
            c.SetElementValue("DateClosed", NowText())
            c.SetElementValue("Status", "Resolved")
            If op = "SCO_MYCASE_DELETE" Then AddNote(c, "Withdrawn (cancelled) by the caller " & Field(c, "CallerEmail"))
        ElseIf op.EndsWith("_REOPEN") Then
            c.SetElementValue("IsResolved", "False")
            c.SetElementValue("DateClosed", "")
            If Field(c, "Status") = "" OrElse Field(c, "Status") = "Resolved" Then c.SetElementValue("Status", "Open")
        End If
        c.SetElementValue("LastModified", NowText())
        SaveStore()
        Return "case " & number & If(Field(c, "IsResolved") = "True", " resolved", " open")
    End Function

    ' The case answer: single values first (the pages take the first element of each name),
    ' then the lists, read by position. E-mail history rows differ between the two sites.
    Private Function CaseAnswer(ByVal c As XElement, ByVal technicianSite As Boolean, ByVal temp As String) As XElement
        Dim answer = <Case/>
        For Each name In CaseFields
            answer.Add(New XElement(name, Field(c, name)))
        Next
        answer.Add(AttachmentAnswer(c, temp))
        answer.Add(New XElement(Child(c, "WorkDescriptions")))
        Dim history = <EmailHistory/>
        For Each m In Child(c, "Emails").Elements()
            If technicianSite Then
                history.Add(<Email><Direction><%= Field(m, "Direction") %></Direction><Subject><%= Field(m, "Subject") %></Subject>
                                <Date><%= Field(m, "Date") %></Date><EntryID><%= Field(m, "EntryID") %></EntryID></Email>)
            Else
                history.Add(<Email><Subject><%= Field(m, "Subject") %></Subject><Date><%= Field(m, "Date") %></Date>
                                <EntryID><%= Field(m, "EntryID") %></EntryID></Email>)
            End If
        Next
        answer.Add(history)
        Dim others = <Caller/>
        For Each o In Cases().Where(Function(x) x IsNot c AndAlso Field(x, "CallerEmail") <> "" AndAlso Same(Field(x, "CallerEmail"), Field(c, "CallerEmail")))
            others.Add(<OtherCase><CaseNumber><%= Field(o, "CaseNumber") %></CaseNumber><DateCreated><%= Field(o, "DateCreated") %></DateCreated>
                           <Subject><%= Field(o, "Subject") %></Subject><EntryID><%= Field(o, "EntryID") %></EntryID>
                           <Status><%= Field(o, "Status") %></Status></OtherCase>)
        Next
        answer.Add(<OtherCasesFromCaller><%= others %></OtherCasesFromCaller>)
        Return answer
    End Function

    Private Function CaseStatus(ByVal temp As String, ByVal number As String, ByVal email As String) As String
        Dim c = Cases().FirstOrDefault(Function(x) Field(x, "CaseNumber") = Trim(number))
        Dim flag = "SUCCESS"
        If Not Cases().Any(Function(x) Same(Field(x, "CallerEmail"), email)) Then
            flag = "INVALIDEMAIL"
        ElseIf c Is Nothing OrElse Not Same(Field(c, "CallerEmail"), email) Then
            flag = "INVALIDCASEID"
        End If
        Dim answer = <CaseStatus><ActionFlag><%= flag %></ActionFlag></CaseStatus>
        If flag = "SUCCESS" Then
            Dim resolved = Field(c, "IsResolved") = "True"
            answer.Add(<CaseNumber><%= Field(c, "CaseNumber") %></CaseNumber>,
                       <CallerName><%= Field(c, "CallerName") %></CallerName>,
                       <Technicians><%= Field(c, "Technicians") %></Technicians>,
                       <ProblemCategory><%= Field(c, "ProblemCategory") %></ProblemCategory>,
                       <ProblemType><%= Field(c, "ProblemType") %></ProblemType>,
                       <CreatedOn><%= Field(c, "DateCreated") %></CreatedOn>,
                       <CallerDepartment><%= Field(c, "CallerDepartment") %></CallerDepartment>,
                       <Description><%= Field(c, "Description") %></Description>,
                       <DueDate><%= Field(c, "DueDate") %></DueDate>,
                       <LastWorkedOn><%= Field(c, "LastModified") %></LastWorkedOn>,
                       <CaseFlag><%= If(resolved, "Resolved", "Ongoing") %></CaseFlag>,
                       <Priority><%= {"Low", "Normal", "High"}(CInt(Val(Field(c, "Importance"))) Mod 3) %></Priority>,
                       <ResolvedDate><%= If(resolved, Field(c, "DateClosed"), "") %></ResolvedDate>,
                       <Status><%= Field(c, "Status") %></Status>,
                       <Subject><%= Field(c, "Subject") %></Subject>)
        End If
        Publish(temp, "CaseStatus_" & number & ".xml", answer)
        Return flag & " for case " & number
    End Function

    ' A sent message joins the history of the case whose tag its subject carries, else the outbox.
    Private Function SendEmail(ByVal temp As String, ByVal req As XElement) As String
        Dim id = "M" & Guid.NewGuid().ToString("N").Substring(0, 12).ToUpperInvariant()
        Dim m = <Email>
                    <EntryID><%= id %></EntryID>
                    <Direction>Sent</Direction>
                    <Subject><%= Field(req, "Subject") %></Subject>
                    <Date><%= NowText() %></Date>
                    <From><%= HelpdeskAddress %></From>
                    <To><%= Field(req, "To") %></To>
                    <CC><%= Field(req, "CC") %></CC>
                    <Importance><%= If({"0", "1", "2"}.Contains(Field(req, "Priority")), Field(req, "Priority"), "1") %></Importance>
                    <Description><%= Field(req, "Description") %></Description>
                    <Attachments/>
                </Email>
        KeepAttachments(m, id, Field(req, "Attachments"), temp)
        Dim c = Cases().FirstOrDefault(Function(x) HasText(Field(req, "Subject"), Ticket(x)))
        If c Is Nothing Then
            Child(store, "Outbox").Add(m)
        Else
            Child(c, "Emails").Add(m)
            c.SetElementValue("LastModified", NowText())
        End If
        SaveStore()
        Return "e-mail " & id & " to " & Field(req, "To") & If(c Is Nothing, " kept in the outbox", " kept with case " & Field(c, "CaseNumber"))
    End Function
End Module

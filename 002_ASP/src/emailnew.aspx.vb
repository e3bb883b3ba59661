' Shows one helpdesk email, picked by the entryid query string, in display, reply or forward mode,
' and lets the user send a reply or forward. The page never reads the email itself. RequestEmail
' drops a SupportRequest XML file into the Temp folder, and each TimerLoadEmail tick checks Temp
' for <entryid>.xml until it appears or the tick time adds up past 120000 ms. LoadEmailToForm then
' fills the controls. Sending also writes a SupportRequest file, this one carrying the form data.
' Entry ID, action and timeout counter live in label controls between postbacks, and Page_Unload
' deletes the cached email file once polling has stopped.
Imports System
Imports System.IO
Imports System.Xml
Imports System.Web.UI.WebControls

Partial Public Class _LoadEmail
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Attachment file names parsed from HiddenField1 by FromString and read by
    ''' WriteSupportCaseXML. A page instance serves one request, so the list starts empty each time,
    ''' but FromString only appends.
    ''' </summary>
    Dim dicList As New ArrayList
#Region "Declaration"
    ''' <summary>The profile for the current user</summary>
    Protected ReadOnly Property Profile() As Web.Profile.DefaultProfile
        Get
            Return Context.Profile
        End Get
    End Property
    ''' <summary>The Application Instance</summary>
    Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
        Get
            Return Context.ApplicationInstance
        End Get

    End Property
#End Region
#Region "Display"
    ''' <summary>
    ''' Runs on first load only. Without Session("MySession") the user is redirected to login, which
    ''' ends the request, so the rest does not run. The entry ID and action go into labels because
    ''' later postbacks (timer ticks, button clicks) read them back from there instead of from the
    ''' query string.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            If Session("MySession") Is Nothing Then
                Response.Redirect("login.aspx")
            Else
                'Load Email from Queue
                If Request.QueryString("action") <> "" And Request.QueryString("entryid") <> "" Then
                    lblEmailEntryID.Text = Request.QueryString("entryid")
                    lblEmailAction.Text = Request.QueryString("action")
                Else
                    ' Leaving here means RequestEmail never runs and the timer is never enabled,
                    ' so the page only shows the message.
                    ProgressCase("Invalid Email request!", False)
                    Exit Sub

                End If
                lblTechnicianEmail.Text = Session("MySession")
            End If

            ' lblTimeOut counts the milliseconds spent polling, and it is reset here before
            ' RequestEmail enables the timer.
            lblTimeOut.Text = "0"
            spanTimeOut.Visible = False
            EmailDisplayMode(lblEmailAction.Text)
            RequestEmail(lblEmailEntryID.Text)
            ddlPriority.SelectedIndex = 0
            TableCase.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets visibility and editability for the three actions. "display" is read-only and offers
    ''' Reply and Forward, while "reply" and "forward" show Send, Cc and the upload table. Reply
    ''' locks the To box, which is filled from the original sender, and forward leaves it editable
    ''' and white. Any other mode string changes only the To border.
    ''' </summary>
    Protected Sub EmailDisplayMode(ByVal strMode As String)
        txtTo.BorderStyle = BorderStyle.Groove
        Select Case strMode
            Case "forward"
                cmdSent.Visible = True
                cmdReply.Visible = False
                cmdForward.Visible = False
                cmdExit.Visible = True
                txtFrom.Visible = False
                lblFrom.Visible = False
                txtSubject.ReadOnly = False

                txtTo.Visible = True
                lblTo.Visible = True
                txtTo.ReadOnly = False
                txtTo.BackColor = System.Drawing.Color.White
                txtCc.Visible = True
                lblCc.Visible = True
                ddlPriority.Enabled = True
                tableUploadAttachments.Visible = True
            Case "reply"
                cmdSent.Visible = True
                cmdReply.Visible = False
                cmdForward.Visible = False
                cmdExit.Visible = True
                txtFrom.Visible = False
                lblFrom.Visible = False
                txtSubject.ReadOnly = False

                txtTo.Visible = True
                txtTo.ReadOnly = True
                txtTo.BackColor = txtFrom.BackColor
                lblCc.Visible = True
                lblTo.Visible = True
                txtCc.Visible = True
                ddlPriority.Enabled = True
                tableUploadAttachments.Visible = True
            Case "display"
                cmdSent.Visible = False
                cmdReply.Visible = True
                cmdForward.Visible = True
                cmdExit.Visible = True
                txtFrom.ReadOnly = True
                lblFrom.Visible = True
                txtSubject.ReadOnly = True
                txtTo.Visible = False
                txtCc.Visible = False
                lblTo.Visible = False
                lblCc.Visible = False
                ddlPriority.Enabled = False
                tableUploadAttachments.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Maps an entry ID to Temp\&lt;id&gt;.xml under the page's folder, or returns "" when the
    ''' resolved path falls outside Temp. GetFullPath collapses ".." segments first, so an ID such
    ''' as "..\x" resolves to the page folder and fails the prefix test. The trailing separator on
    ''' the folder stops a sibling folder like "TempOld" from passing. Every caller treats "" as no
    ''' file.
    ''' </summary>
    Private Function GetEmailFilePath(ByVal strEmailEntryID As String) As String
        Dim strTempFolder As String = Path.GetFullPath(Path.Combine(Server.MapPath("."), "Temp")) & Path.DirectorySeparatorChar
        Dim strFile As String = Path.GetFullPath(strTempFolder & strEmailEntryID & ".xml")
        If Not strFile.StartsWith(strTempFolder, StringComparison.OrdinalIgnoreCase) Then
            Return ""
        End If
        Return strFile
    End Function

    ''' <summary>
    ''' Returns the file's last write time as text in the server's current culture, or "" if the
    ''' file is missing.
    ''' </summary>
    Protected Function GetDateStampOfFile(ByVal strFilePath As String) As String
        Dim fi As New FileInfo(strFilePath)

        If fi.Exists Then
            GetDateStampOfFile = fi.LastWriteTime
        Else
            GetDateStampOfFile = ""
        End If
    End Function

    ''' <summary>
    ''' An empty message hides both the label and the busy icon, whatever the flag says. A non-empty
    ''' one is shown, with the busy icon only when blnShowBusyIcon is True, which callers use for
    ''' work still in progress.
    ''' </summary>
    Private Sub ProgressCase(ByVal strMessage As String, Optional ByVal blnShowBusyIcon As Boolean = True)
        If strMessage <> "" Then
            lblMessage.Text = strMessage
            lblMessage.Visible = True
            If blnShowBusyIcon Then 'If incomplete processing then show busy icon else hide it
                busyCase.Visible = True
            Else
                busyCase.Visible = False
            End If
        Else
            lblMessage.Text = strMessage
            lblMessage.Visible = False
            busyCase.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Scans a subject for the first bracketed token whose part after the first hyphen is numeric.
    ''' For example, "Re: [HD-1234] Printer" splits on "[" into "Re: " and "HD-1234] Printer". The
    ''' second piece has "]" at position 8, so "HD-1234]" goes to GetID, which returns "1234", and
    ''' that is the result. With no "[" nothing is scanned, and with no match the function returns
    ''' Nothing. On Error Resume Next makes a runtime error skip ahead instead of throwing.
    ''' </summary>
    Protected Function fncTicketIDOfMessage(ByVal strSubject As String) As String
        Dim intBracketStartPos As Integer
        Dim strID As String
        Dim strID_2 As String
        Dim data As Object
        Dim mydata As String

50:     On Error Resume Next
60:     If strSubject <> "" Then
70:         data = Split(strSubject, "[")
80:         If UBound(data) > 0 Then
90:             For Each mydata In data
100:                intBracketStartPos = InStr(mydata, "]")
110:                If intBracketStartPos > 0 Then
120:                    strID = Left(mydata, intBracketStartPos)
130:                    strID_2 = GetID(strID)
140:                    If IsNumeric(strID_2) Then
150:                        fncTicketIDOfMessage = strID_2
160:                        Exit For
170:                    End If
180:                End If
190:            Next
200:        End If
210:    End If
220:    Err.Clear()
    End Function

    ''' <summary>
    ''' Removes every bracket, then returns the text after the first hyphen, or the whole text if
    ''' there is no hyphen. In "ABC-DEF-12" the hyphen is at position 4, so the last 6 characters
    ''' "DEF-12" come back.
    ''' </summary>
    Public Function GetID(ByVal strPrefixCodeID As String) As String
        Dim blnExitFor As Boolean
        Dim intHypenPos As Integer
        Dim strID As String
        Dim strID2 As String

        strID = Replace(strPrefixCodeID, "[", "")
        strID = Replace(strID, "]", "")


        intHypenPos = InStr(strID, "-")

        If intHypenPos > 0 Then

            GetID = Right(strID, Len(strID) - intHypenPos)
        Else

            GetID = strID
        End If
        Err.Clear()
    End Function

    ''' <summary>
    ''' Each tick checks for the email file that answers RequestEmail. If it is found, the file is
    ''' loaded with its timestamp and polling stops. If not, lblTimeOut grows by the timer interval
    ''' and polling continues while the count, tested before the increment, is at most 120000. Past
    ''' that, the timeout span shows, the counter resets and the timer stops. The progress text
    ''' divides by 10000, so with a 10000 ms interval it reads 0/12 through 12/12 and the fourteenth
    ''' tick times out.
    ''' </summary>
    Protected Sub TimerLoadCase_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerLoadEmail.Tick
        Dim strEmailEntryID As String
        Dim strEmailFile As String
        ' An empty entry ID means the page never got a valid request, so the user is sent back to
        ' login.
        If lblEmailEntryID.Text <> "" Then
            Try
                strEmailEntryID = lblEmailEntryID.Text
                strEmailFile = GetEmailFilePath(strEmailEntryID)
                Dim EmailFile As System.IO.FileInfo = Nothing
                If strEmailFile <> "" Then
                    EmailFile = New System.IO.FileInfo(strEmailFile)
                End If
                'Check first is the email exists
                If EmailFile IsNot Nothing AndAlso EmailFile.Exists Then
                    ProgressCase("")

                    ProgressCase("Email loaded from Team Helpdesk history folder <b>(" & GetDateStampOfFile(strEmailFile) & "</b>)", False)
                    ' The action comes from the label because this tick is a postback without the
                    ' original query string.
                    LoadEmailToForm(strEmailFile, lblEmailAction.Text)
                    TableCase.Visible = True
                    TimerLoadEmail.Enabled = False
                Else
                    If CLng(lblTimeOut.Text) <= 120000 Then
                        ProgressCase("Please wait.. Still trying to get the email.. " & CLng(lblTimeOut.Text) / 10000 & "/12", True)
                        lblTimeOut.Text = CInt(lblTimeOut.Text) + TimerLoadEmail.Interval
                        spanTimeOut.Visible = False
                        TimerLoadEmail.Enabled = True
                    Else
                        ProgressCase("")
                        spanTimeOut.Visible = True
                        lblTimeOut.Text = "0"
                        TimerLoadEmail.Enabled = False
                    End If
                End If
            Catch ex As Exception
                ' Also catches parse errors thrown by xmlEmail.Load inside LoadEmailToForm, and
                ' stops the timer so a broken file is not retried on every tick.
                ProgressCase("Unable to load the email.", False)
                TimerLoadEmail.Enabled = False
            End Try
        Else
            Response.Redirect("login.aspx")
        End If
    End Sub

    ''' <summary>
    ''' Deletes any existing &lt;id&gt;.xml before asking for a new copy, so the first tick cannot
    ''' load a copy left from an earlier request. It then writes an SCO_EMAIL_LOAD request and
    ''' starts the timer.
    ''' </summary>
    Protected Sub RequestEmail(ByVal strEmailEntryID As String)
        Dim strEmailFile As String
        If strEmailEntryID <> "" Then
            Try
                Dim strTechnicianEmail As String

                strTechnicianEmail = lblTechnicianEmail.Text
                strEmailFile = GetEmailFilePath(strEmailEntryID)
                If strEmailFile = "" Then
                    ProgressCase("Invalid Email request!", False)
                    Exit Sub
                End If
                Dim EmailFile As New System.IO.FileInfo(strEmailFile)
                'Check first is the email exists
                If EmailFile.Exists Then
                    EmailFile.Delete()
                End If
                ProgressCase("Please wait.. getting email..", True)
                CreateXMLRequest(False, "SCO_EMAIL_LOAD", lblEmailEntryID.Text)
                TimerLoadEmail.Enabled = True
            Catch ex As Exception
                ' On an exception the line that enables the timer is skipped, and the error text
                ' goes straight into the response.
                Response.Write("Send failure: " & ex.ToString)
            End Try
        Else
            Response.Redirect("login.aspx")
        End If
    End Sub

    ''' <summary>
    ''' Builds &lt;SupportRequest&gt; with Operation, Parameter1 and Parameter2 (empty when
    ''' strvalue2 is omitted), plus the form fields when blnData is True. It saves the result as
    ''' Temp\SupportRequest_&lt;time&gt;.xml. The time part is Now as text in the current culture,
    ''' with "/", ":" and spaces turned into dots so the name holds no path or drive separators.
    ''' </summary>
    Protected Sub CreateXMLRequest(ByVal blnData As Boolean, ByVal strOperationKeyword As String, ByVal strValue1 As String, Optional ByVal strvalue2 As String = "")
        Dim XMLRequestElement As System.Xml.XmlElement

        Dim xmlNode As XmlNode

        Dim XMLDoc As New System.Xml.XmlDocument
        XMLDoc.AppendChild(XMLDoc.CreateProcessingInstruction("xml", "version=""1.0"""))
        XMLRequestElement = XMLDoc.CreateElement("SupportRequest")
        With XMLRequestElement

            'Operation
            xmlNode = .AppendChild(XMLDoc.CreateElement("Operation"))
            xmlNode.InnerText = strOperationKeyword

            'value1
            xmlNode = .AppendChild(XMLDoc.CreateElement("Parameter1"))
            xmlNode.InnerText = strValue1

            xmlNode = .AppendChild(XMLDoc.CreateElement("Parameter2"))
            xmlNode.InnerText = strvalue2

        End With
        'Add data
        If blnData Then
            WriteSupportCaseXML(XMLDoc, XMLRequestElement)
        End If
        'Request file
        XMLDoc.AppendChild(XMLRequestElement)
        XMLDoc.Save(Server.MapPath(".") & "\Temp\SupportRequest_" & Replace(Replace(Replace(Now, "/", "."), ":", "."), " ", ".") & ".xml")
        XMLDoc = Nothing
        XMLRequestElement = Nothing

        xmlNode = Nothing
    End Sub

    ''' <summary>
    ''' Appends To, CC, Priority (the dropdown index as a number), Subject, Description (the editor
    ''' text) and Attachments to the request root. Attachment names come from HiddenField1 as
    ''' CRLF-separated lines. A name is kept only if it is a bare file name and that file exists in
    ''' Temp, and kept names are joined with "/". For example, lines "a.txt" and "sub\b.txt" give
    ''' just "a.txt", because GetFileName of "sub\b.txt" is "b.txt". With no names, Attachments
    ''' stays empty.
    ''' </summary>
    Sub WriteSupportCaseXML(ByRef objXMLDoc As XmlDocument, ByRef objParent As XmlElement)
        Dim xmlNode As XmlNode
        Dim strParentCaseID As String = ""
        Dim strCurrentCaseID As String = ""
        Dim filePath As System.IO.FileInfo
        Dim temp As String
        Dim mydata As String
        Dim i As Integer
        Dim AttachmentString As String
        With objParent
            'To
            xmlNode = .AppendChild(objXMLDoc.CreateElement("To"))
            xmlNode.InnerText = txtTo.Text
            'CC
            xmlNode = .AppendChild(objXMLDoc.CreateElement("CC"))
            xmlNode.InnerText = txtCc.Text
            'Priority
            xmlNode = .AppendChild(objXMLDoc.CreateElement("Priority"))
            xmlNode.InnerText = ddlPriority.SelectedIndex
            'Subject
            xmlNode = .AppendChild(objXMLDoc.CreateElement("Subject"))
            xmlNode.InnerText = txtSubject.Text
            'Description
            xmlNode = .AppendChild(objXMLDoc.CreateElement("Description"))
            xmlNode.InnerText = oEdit1.Text
            'Attachments
            xmlNode = .AppendChild(objXMLDoc.CreateElement("Attachments"))
            AttachmentString = ""
            FromString(HiddenField1.Value)
            If dicList.Count > 0 Then
                For i = 0 To dicList.Count - 1
                    temp = Server.MapPath(".") & "\Temp\" & dicList.Item(i)
                    filePath = New System.IO.FileInfo(temp)
                    If filePath.Exists AndAlso Path.GetFileName(CStr(dicList.Item(i))) = CStr(dicList.Item(i)) Then
                        If AttachmentString = "" Then
                            AttachmentString = dicList.Item(i)
                        Else
                            AttachmentString = AttachmentString & "/" & dicList.Item(i)
                        End If
                    End If
                    filePath = Nothing
                Next
                xmlNode.InnerText = AttachmentString
            End If
        End With
    End Sub
    ''' <summary>
    ''' Splits JoinedList on the separator (CRLF by default) and appends each non-empty piece to
    ''' dicList. The empty piece left by a trailing or doubled separator is dropped, and an empty
    ''' input adds nothing.
    ''' </summary>
    Public Sub FromString(ByVal JoinedList As String, Optional ByVal strSeparator As String = ControlChars.CrLf)
        If JoinedList <> "" Then
            Dim data As String()
            Dim mydata As Object
            data = Split(JoinedList, strSeparator)
            For Each mydata In data
                If CStr(mydata) <> "" Then
                    dicList.Add(CStr(mydata))
                End If
            Next mydata
        End If
    End Sub

    ''' <summary>
    ''' Returns the inner text of the first element with that name anywhere in the document, or ""
    ''' when there is none. Later elements with the same name are ignored.
    ''' </summary>
    Private Function GetTagValueFromXMLDocument(ByVal objXMLFile As XmlDocument, ByVal strTagName As String) As String

        Dim xmlNode As XmlNode
        GetTagValueFromXMLDocument = ""

        xmlNode = objXMLFile.GetElementsByTagName(strTagName).Item(0)

        If Not xmlNode Is Nothing Then
            'Node
            If xmlNode.InnerText <> "" Then
                GetTagValueFromXMLDocument = xmlNode.InnerText
            End If
        End If
        xmlNode = Nothing

    End Function

    ''' <summary>
    ''' Returns what follows the first underscore, so "123_report.pdf" shows as "report.pdf". With
    ''' no underscore, InStr gives 0 and Mid starts at 1, which returns the whole name.
    ''' </summary>
    Private Function GetActualAttachmentName(ByVal strTempname As String) As String
        On Error Resume Next
        GetActualAttachmentName = Mid(strTempname, (InStr(strTempname, "_")) + 1, Len(strTempname))
        Err.Clear()
    End Function

    ''' <summary>
    ''' Turns each child with non-empty text under the first matching element into an icon plus a
    ''' link to Temp\&lt;name&gt;. The shown text is shortened by GetActualAttachmentName, both
    ''' parts are HTML-encoded, and links after the first are preceded by &lt;br&gt;. Text nodes
    ''' count as children, so an element holding only text becomes one link containing all of that
    ''' text. Returns "" when the element is missing or every child is empty.
    ''' </summary>
    Private Function GetAttachmentHTML(ByVal objXMLFile As XmlDocument, ByVal strTagName As String) As String
        Dim xmlNode As XmlNode
        Dim xmlNodeParent As XmlNode
        Dim i As Integer = 0
        Dim strHtml As String = ""
        GetAttachmentHTML = ""

        xmlNodeParent = objXMLFile.GetElementsByTagName(strTagName).Item(0)

        If Not xmlNodeParent Is Nothing Then
            'Node does exists 
            For i = 0 To xmlNodeParent.ChildNodes.Count - 1
                xmlNode = xmlNodeParent.ChildNodes.Item(i)
                If xmlNode.InnerText <> "" Then
                    If strHtml = "" Then
                        strHtml = "<img border='0' src='images/attachment.png'>&nbsp;<a href='Temp\" & Server.HtmlEncode(xmlNode.InnerText) & "'>" & Server.HtmlEncode(GetActualAttachmentName(xmlNode.InnerText)) & "</a>"
                    Else
                        strHtml = strHtml & "<br><img border='0' src='images/attachment.png'>&nbsp;<a href='Temp\" & Server.HtmlEncode(xmlNode.InnerText) & " '>" & Server.HtmlEncode(GetActualAttachmentName(xmlNode.InnerText)) & "</a>"
                    End If
                End If
            Next
            GetAttachmentHTML = strHtml
        End If
        xmlNodeParent = Nothing

    End Function

    ''' <summary>
    ''' Fills the form from an email XML file. The action decides where the sender goes: the To box
    ''' when replying, the From box when displaying, and forwarding clears To.
    ''' </summary>
    Protected Function LoadEmailToForm(ByVal strFile As String, ByVal strAction As String) As Boolean
        Dim xmlEmail As New XmlDocument()
        Dim strAttachments As String
        ' Clearing XmlResolver stops the parser from fetching external DTDs or entities that the
        ' file refers to. Load sits outside the Try, so a missing or malformed file throws to the
        ' caller, while errors in filling controls only show a message.
        xmlEmail.XmlResolver = Nothing
        xmlEmail.Load(strFile)
        'Grab all infoemation from email XML
        Try
            'Timestarted
            lblReceived.Text = GetTagValueFromXMLDocument(xmlEmail, "ReceivedDate")
            'Description
            oEdit1.Text = GetTagValueFromXMLDocument(xmlEmail, "Description")
            oEdit1.Width = 815
            oEdit1.Height = 460
            'Subject
            txtSubject.Text = GetTagValueFromXMLDocument(xmlEmail, "Subject")
            Select Case strAction
                Case "forward"
                    txtTo.Text = ""
                Case "reply"
                    txtTo.Text = GetTagValueFromXMLDocument(xmlEmail, "From")
                Case "display"
                    txtFrom.Text = GetTagValueFromXMLDocument(xmlEmail, "From")
            End Select

            Dim intImportance As Integer
            ' Importance is applied only if it parses to an index inside the priority list, so "5"
            ' with three items keeps the current choice.
            If Integer.TryParse(GetTagValueFromXMLDocument(xmlEmail, "Importance"), intImportance) AndAlso intImportance >= 0 AndAlso intImportance < ddlPriority.Items.Count Then
                ddlPriority.SelectedIndex = intImportance
            End If
            TableCase.Visible = True


            'Load email attachments in specific called "Attachments"
            strAttachments = GetAttachmentHTML(xmlEmail, "Attachments")
            If strAttachments = "" Then
                strAttachments = "<b>No Attachment(s)</b>"
            End If
            spanAttachments.InnerHtml = strAttachments
        Catch ex As Exception
            ProgressCase("Unable to load the email.", False)
        End Try
        xmlEmail = Nothing

    End Function

#End Region
    ''' <summary>
    ''' Runs at the end of every request. The cached email file is deleted once the timer is off,
    ''' which happens after a successful load, a timeout or a load error. The file is kept while
    ''' polling continues so the next tick can still find it.
    ''' </summary>
    Protected Sub Page_Unload(sender As Object, e As EventArgs) Handles Me.Unload

        dicList = Nothing
        Dim strEmailEntryID As String
        Dim strEmailFile As String
        strEmailFile = GetEmailFilePath(lblEmailEntryID.Text)
        If strEmailFile = "" Then
            Exit Sub
        End If
        Dim EmailFile As New System.IO.FileInfo(strEmailFile)
        'Check first is the email exists
        If EmailFile.Exists AndAlso Not TimerLoadEmail.Enabled Then
            EmailFile.Delete()
        End If
        EmailFile = Nothing

    End Sub

    ''' <summary>
    ''' Sends only if the To text is non-empty and contains "@" (so "helpdesk" is rejected) and the
    ''' editor is not empty. On success an SCO_EMAIL_SENT request carrying the form data is written
    ''' to Temp and the editing controls are hidden. The success message depends only on the request
    ''' file being saved.
    ''' </summary>
    Protected Sub cmdSent_Click(sender As Object, e As EventArgs) Handles cmdSent.Click
        'Check for a valid email address
        If txtTo.Text = "" Or InStr(txtTo.Text, "@") = 0 Then
            ProgressCase("Please specify a valid email address", False)
        Else
            If oEdit1.Text = "" Then
                ProgressCase("The description field is empty!", False)
            Else
                'Process Email
                CreateXMLRequest(True, "SCO_EMAIL_SENT", txtTo.Text)
                ProgressCase("Email sent to " & txtTo.Text & " successfully! <b>Close this window</b>", False)
                lblSubject.Visible = False
                txtSubject.Visible = False
                oEdit1.Visible = False
                TableCase.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Switches to reply mode and stores the action in the label for later postbacks. Copying
    ''' txtFrom first gives To a value even when Page_Unload has already deleted the file after the
    ''' earlier load. In that case the reload below is skipped and the posted-back values stay in
    ''' place.
    ''' </summary>
    Protected Sub cmdReply_Click(sender As Object, e As EventArgs) Handles cmdReply.Click
        Dim strEmailAction As String
        Dim strEmailFile As String


        strEmailAction = "reply"
        lblEmailAction.Text = strEmailAction
        EmailDisplayMode(strEmailAction)
        txtTo.Text = txtFrom.Text
        strEmailFile = GetEmailFilePath(lblEmailEntryID.Text)
        If strEmailFile = "" Then
            Exit Sub
        End If
        Dim EmailFile As New System.IO.FileInfo(strEmailFile)
        'Check first is the email exists
        If EmailFile.Exists Then
            LoadEmailToForm(strEmailFile, strEmailAction)
            TableCase.Visible = True
            TimerLoadEmail.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Works like reply, but forward mode leaves To editable. When the file still exists, the
    ''' reload clears To; otherwise the posted-back values remain.
    ''' </summary>
    Protected Sub cmdForward_Click(sender As Object, e As EventArgs) Handles cmdForward.Click
        Dim strEmailAction As String
        Dim strEmailFile As String
        strEmailAction = "forward"
        lblEmailAction.Text = strEmailAction
        EmailDisplayMode(strEmailAction)
        strEmailFile = GetEmailFilePath(lblEmailEntryID.Text)
        If strEmailFile = "" Then
            Exit Sub
        End If
        Dim EmailFile As New System.IO.FileInfo(strEmailFile)
        'Check first is the email exists
        If EmailFile.Exists Then
            LoadEmailToForm(strEmailFile, strEmailAction)
            TableCase.Visible = True
            TimerLoadEmail.Enabled = False
        End If
    End Sub
End Class

' Fetches one email for a logged-in user by writing a request XML file into the Temp folder under
' the page's directory and then polling, on an AJAX timer, for a result file named "<entryid>.xml"
' in that same folder. Page_Load stores the entry id and session address in labels, which carry
' them through the timer's postbacks, and calls RequestEmail to delete any stale result file,
' write the request and start the timer. Each tick either renders the result file through
' LoadEmailToForm, advances a millisecond counter kept in lblTimeOut, or gives up after the limit.
' Page_Unload deletes the result file once the timer has been switched off.
Option Explicit On

Imports System.Web.HttpServerUtility
Imports System.Web.HttpApplication

Public Class _LoadMyEmail
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager
    Protected WithEvents TimerLoadEmail As Global.System.Web.UI.Timer
    Protected WithEvents busyCase As Global.System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents lblMessage As Global.System.Web.UI.WebControls.Label
    Protected WithEvents TimeOut1 As Global.ASP.timeout
    Protected WithEvents spanTimeOut As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents spanEmailSubject As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents spanEmailBody As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents tableEmailBody As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents lblReceived As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblTechnicianEmail As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblEmailAction As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblEmailEntryID As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblTimeOut As Global.System.Web.UI.WebControls.Label
    Protected WithEvents spanAttachments As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents tableProblem As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents TableCase As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents UpdatePanelCase As Global.System.Web.UI.UpdatePanel
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' Filled only by FromString, which appends every non-empty piece of a joined list; released in
    ''' Page_Unload.
    ''' </summary>
    Dim dicList As New ArrayList()
    ''' <summary>
    ''' Everything runs on the first request only; the timer's partial postbacks skip this block and
    ''' are handled by TimerLoadCase_Tick.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            If Session("CustomerSession") Is Nothing Then
                Response.Redirect("login.aspx")
            Else
                ' A missing "entryid" parameter yields Nothing, which VB compares as equal to "",
                ' so it takes the invalid-request branch too.
                If Request.QueryString("entryid") <> "" Then
                    lblEmailEntryID.Text = CStr(Request.QueryString.Item("entryid"))
                Else
                    ProgressCase("Invalid Email request!", False)
                    Exit Sub
                End If
                lblTechnicianEmail.Text = CStr(Session("CustomerSession"))
            End If

            ' Elapsed polling time in milliseconds, kept in view state so it survives between
            ' ticks.
            lblTimeOut.Text = "0"
            spanTimeOut.Visible = False

            ' Must follow the label assignments above, because RequestEmail reads its values back
            ' from lblEmailEntryID and lblTechnicianEmail.
            RequestEmail(lblEmailEntryID.Text)

            ' Stays hidden until a tick finds the result file and LoadEmailToForm fills it.
            TableCase.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Returns the file's last write time formatted in the server's culture, or "" when the file
    ''' does not exist.
    ''' </summary>
    Protected Function GetDateStampOfFile(ByVal strFilePath As String) As String
        Dim objFileInfo As System.IO.FileInfo
        objFileInfo = New System.IO.FileInfo(strFilePath)

        If objFileInfo.Exists = True Then
            GetDateStampOfFile = CStr(objFileInfo.LastWriteTime)
        Else
            GetDateStampOfFile = ""
        End If
    End Function
    ''' <summary>
    ''' An empty message hides both the label and the busy icon whatever the flag says; a non-empty
    ''' one shows the label and shows the icon only if blnShowBusyIcon is True.
    ''' </summary>
    Private Sub ProgressCase(ByVal strMessage As String, Optional ByVal blnShowBusyIcon As Boolean = True)
        If strMessage <> "" Then
            lblMessage.Text = strMessage
            lblMessage.Visible = True
            If blnShowBusyIcon = True Then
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
    ''' Returns the first numeric id found inside square brackets. For "Re: [TH-1234] help",
    ''' splitting on "[" gives "Re: " and "TH-1234] help"; the second has "]" at position 8, so
    ''' "TH-1234]" goes to GetID, which returns "1234". With no "[" or no numeric match, the result
    ''' is left as Nothing.
    ''' </summary>
    Protected Function fncTicketIDOfMessage(ByVal strSubject As String) As String
        'Gets Ticket ID from the mail subject if any
        Dim lPos As Integer
        Dim strTestTickeID As String
        Dim strTestCodeID As String
        Dim strElement As String
        Dim listCodeVars
        Dim strItem As String

        strTestCodeID = ""
        strTestTickeID = ""

        On Error Resume Next

        If strSubject <> "" Then
            listCodeVars = Split(strSubject, "[")
            If UBound(listCodeVars) > 0 Then
                For Each strItem In listCodeVars
                    lPos = InStr(strItem, "]")
                    'Found position of closing character - ]
                    If lPos > 0 Then
                        strTestCodeID = Left(strItem, lPos)
                        strTestTickeID = GetID(strTestCodeID)
                        If IsNumeric(strTestTickeID) Then
                            fncTicketIDOfMessage = strTestTickeID
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
        Err.Clear()
    End Function
    ''' <summary>
    ''' Strips the brackets and keeps everything after the first dash, so "[A-B-7]" gives "B-7";
    ''' text without a dash is returned unchanged.
    ''' </summary>
    Public Function GetID(ByVal strPrefixCodeID As String) As String
        Dim lPos As Integer
        Dim strClean As String

        strClean = Replace(strPrefixCodeID, "[", "")
        strClean = Replace(strClean, "]", "")

        lPos = InStr(strClean, "-")
        If lPos > 0 Then
            GetID = Right(strClean, Len(strClean) - lPos)
        Else
            'Only CaseID in source - return the same source
            GetID = strClean
        End If
        Err.Clear()
    End Function
    ''' <summary>
    ''' With an Interval of 10000 ms, ticks show 0/12 up to 12/12 while the counter is at most
    ''' 120000, and the tick after that, at 130000, takes the timeout branch. The divisor 10000 in
    ''' the message assumes that interval, while the limit itself is counted in real milliseconds.
    ''' </summary>
    Protected Sub TimerLoadCase_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerLoadEmail.Tick
        If lblEmailEntryID.Text <> "" Then
            Try
                Dim strEmailEntryID As String
                Dim strFilePath As String
                Dim objFileInfo As System.IO.FileInfo
                strEmailEntryID = CStr(lblEmailEntryID.Text)
                strFilePath = GetEntryFilePath(strEmailEntryID)
                ' GetEntryFilePath returns "" for an id that resolves outside the Temp folder, so
                ' polling stops rather than probing another path.
                If strFilePath = "" Then
                    ProgressCase("Invalid Email request!", False)
                    TimerLoadEmail.Enabled = False
                    Return
                End If
                objFileInfo = New System.IO.FileInfo(strFilePath)

                ' The result file existing is the only signal that the email is ready, which is
                ' why RequestEmail deletes any earlier copy before asking.
                If objFileInfo.Exists = True Then
                    ProgressCase("")
                    ProgressCase("Email loaded from Team Helpdesk history folder <b>(" & GetDateStampOfFile(strFilePath) & "</b>)", False)
                    Call LoadEmailToForm(strFilePath)
                    TableCase.Visible = True
                    TimerLoadEmail.Enabled = False
                    Return
                End If
                If CLng(lblTimeOut.Text) <= 120000 Then
                    ProgressCase("Please wait.. Still trying to get the email.. " & CLng(lblTimeOut.Text) / 10000 & "/12", True)
                    lblTimeOut.Text = CStr(CInt(lblTimeOut.Text) + CInt(TimerLoadEmail.Interval))
                    spanTimeOut.Visible = False
                    TimerLoadEmail.Enabled = True
                Else
                    ' The empty message hides the label and the busy icon despite True;
                    ' spanTimeOut then shows, and the counter is reset to zero.
                    ProgressCase("", True)
                    spanTimeOut.Visible = True
                    lblTimeOut.Text = "0"
                    TimerLoadEmail.Enabled = False
                End If
            Catch ex As Exception
                ProgressCase("Unable to load the email. Please try again.", False)
                TimerLoadEmail.Enabled = False
            End Try
        Else '--> ID not grabbed.. means session has timed out and values are removed by asp.net
            Response.Redirect("login.aspx")
        End If
    End Sub
    ''' <summary>
    ''' Deletes any existing result file first, so a leftover from an earlier request cannot satisfy
    ''' the first tick, then writes the request and starts the timer. An exception is written into
    ''' the response instead of shown in lblMessage.
    ''' </summary>
    Protected Sub RequestEmail(ByVal strEmailEntryID As String)
        If strEmailEntryID <> "" Then
            Try
                Dim strTechnicianEmail As String
                Dim strFilePath As String
                Dim objFileInfo As System.IO.FileInfo
                strTechnicianEmail = CStr(lblTechnicianEmail.Text)

                strFilePath = GetEntryFilePath(strEmailEntryID)
                If strFilePath = "" Then
                    ProgressCase("Invalid Email request!", False)
                    Exit Sub
                End If
                objFileInfo = New System.IO.FileInfo(strFilePath)
                If objFileInfo.Exists = True Then
                    objFileInfo.Delete()
                End If

                ProgressCase("Please wait.. getting email..", True)
                ' Passes lblEmailEntryID.Text rather than the parameter; both hold the same value
                ' when called from Page_Load.
                CreateXMLRequest(False, "SCO_EMAIL_LOAD", lblEmailEntryID.Text)

                TimerLoadEmail.Enabled = True
            Catch ex As Exception
                Response.Write("Send failure: " & ex.ToString)
            End Try
        Else
            Response.Redirect("login.aspx")
        End If
    End Sub
    ''' <summary>
    ''' Builds the full path of Temp\&lt;id&gt;.xml and returns it only if it still begins with the
    ''' Temp folder path. An id such as "..\x" resolves outside that folder and gives "".
    ''' </summary>
    Private Function GetEntryFilePath(ByVal strEmailEntryID As String) As String
        Dim strBase As String = System.IO.Path.GetFullPath(Server.MapPath(".") & "\Temp\")
        Dim strFull As String = System.IO.Path.GetFullPath(strBase & strEmailEntryID & ".xml")
        If strFull.StartsWith(strBase, StringComparison.OrdinalIgnoreCase) Then
            Return strFull
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Writes &lt;SupportRequest&gt; holding Operation, Parameter1 and Parameter2 to
    ''' Temp\SupportRequest_&lt;time&gt;.xml. The name comes from Now with "/", ":" and spaces
    ''' turned into dots, so two requests with the same formatted time write the same file.
    ''' </summary>
    Protected Sub CreateXMLRequest(ByVal blnData As Boolean, ByVal strOperationKeyword As String, ByVal strValue1 As String, Optional ByVal strvalue2 As String = "")
        Dim objXDocument As System.Xml.XmlDocument
        Dim objXMLHeadNode As System.Xml.XmlElement
        Dim objXMLNode As System.Xml.XmlNode
        objXDocument = New System.Xml.XmlDocument

        'Create the xml declaration section.
        objXDocument.AppendChild( _
        objXDocument.CreateProcessingInstruction("xml", "version=""1.0"""))

        'Root Element of the XMLDocument
        objXMLHeadNode = objXDocument.CreateElement("SupportRequest")

        'Append all required subnodes of SupportRequest node
        With objXMLHeadNode
            objXMLNode = .AppendChild(objXDocument.CreateElement("Operation"))
            objXMLNode.InnerText = strOperationKeyword
            objXMLNode = .AppendChild(objXDocument.CreateElement("Parameter1"))
            objXMLNode.InnerText = strValue1
            objXMLNode = .AppendChild(objXDocument.CreateElement("Parameter2"))
            objXMLNode.InnerText = strvalue2
        End With

        ' The root is appended after the declaration so the declaration comes first in the saved
        ' file.
        objXDocument.AppendChild(objXMLHeadNode)
        objXDocument.Save(Server.MapPath(".") & "\Temp\SupportRequest_" & Replace(Replace(Replace(Now, "/", "."), ":", "."), " ", ".") & ".xml")

        objXDocument = Nothing
        objXMLHeadNode = Nothing
        objXMLNode = Nothing
    End Sub
    ''' <summary>
    ''' Splits on the separator and adds each non-empty piece to dicList, so "a" &amp; vbCrLf &amp;
    ''' vbCrLf &amp; "b" adds "a" and "b", and an empty string adds nothing.
    ''' </summary>
    Public Sub FromString(ByVal JoinedList As String, Optional ByVal strSeparator As String = vbCrLf)
        Dim aList As Object
        Dim item As Object

        If JoinedList <> "" Then
            aList = Split(JoinedList, strSeparator)
            For Each item In aList
                If CStr(item) <> "" Then
                    dicList.Add(CStr(item))
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Reads the first element with that tag name anywhere in the document; a missing element or
    ''' empty text gives "".
    ''' </summary>
    Private Function GetTagValueFromXMLDocument(ByVal objXMLFile As System.Xml.XmlDocument, ByVal strTagName As String) As String
        Dim objNode As System.Xml.XmlNode
        GetTagValueFromXMLDocument = ""
        objNode = objXMLFile.GetElementsByTagName(strTagName).Item(0)
        If Not (objNode Is Nothing) Then
            If objNode.InnerText <> "" Then
                GetTagValueFromXMLDocument = objNode.InnerText
            End If
        End If
        objNode = Nothing
    End Function
    ''' <summary>
    ''' Drops everything up to and including the first underscore, so "17_report.pdf" becomes
    ''' "report.pdf"; with no underscore InStr is 0 and the whole name is returned.
    ''' </summary>
    Private Function GetActualAttachmentName(ByVal strTempname As String) As String
        On Error Resume Next
        GetActualAttachmentName = Right(strTempname, Len(strTempname) - InStr(strTempname, "_"))
        Err.Clear()
    End Function
    ''' <summary>
    ''' Each non-empty child of the first element with that tag becomes an icon and a link into the
    ''' Temp folder, and the links are joined with "&lt;br&gt;". Both the stored name and the shown
    ''' name are HTML-encoded. The result is "" when the element is missing or all its children are
    ''' empty.
    ''' </summary>
    Private Function GetAttachmentHTML(ByVal objXMLFile As System.Xml.XmlDocument, ByVal strTagName As String) As String
        Dim objAttachmentNode, objNode As System.Xml.XmlNode
        Dim strValue As String
        Dim intCount As Integer = 0
        Dim strCurrHTML As String = ""
        GetAttachmentHTML = ""
        objNode = objXMLFile.GetElementsByTagName(strTagName).Item(0)

        If Not (objNode Is Nothing) Then
            For intCount = 0 To objNode.ChildNodes.Count - 1
                objAttachmentNode = objNode.ChildNodes.Item(intCount)
                If objAttachmentNode.InnerText <> "" Then
                    If strCurrHTML = "" Then
                        strCurrHTML = "<img border='0' src='images/attachment.png'>&nbsp;<a href='Temp\" & Server.HtmlEncode(objAttachmentNode.InnerText) & "'>" & Server.HtmlEncode(GetActualAttachmentName(objAttachmentNode.InnerText)) & "</a>"
                    Else
                        strCurrHTML = strCurrHTML & "<br><img border='0' src='images/attachment.png'>&nbsp;<a href='Temp\" & Server.HtmlEncode(objAttachmentNode.InnerText) & " '>" & Server.HtmlEncode(GetActualAttachmentName(objAttachmentNode.InnerText)) & "</a>"
                    End If
                End If
            Next
            GetAttachmentHTML = strCurrHTML
        End If

        objNode = Nothing
    End Function
    ''' <summary>
    ''' Load sits outside the Try, so a missing or malformed file reaches the caller's handler.
    ''' Errors while filling the controls are swallowed and leave the form partly filled.
    ''' </summary>
    Protected Function LoadEmailToForm(ByVal strFile As String) As Boolean
        Dim objXDoc As New Xml.XmlDocument
        objXDoc.Load(strFile)
        Try
            lblReceived.Text = GetTagValueFromXMLDocument(objXDoc, "ReceivedDate")
            ' The description is inserted as raw HTML through InnerHtml, while the subject goes
            ' through InnerText and is encoded.
            spanEmailBody.InnerHtml = GetTagValueFromXMLDocument(objXDoc, "Description")
            spanEmailSubject.InnerText = GetTagValueFromXMLDocument(objXDoc, "Subject")
            TableCase.Visible = True

            'Updating attachment list
            Dim strAttachmentText As String
            strAttachmentText = GetAttachmentHTML(objXDoc, "Attachments")
            If strAttachmentText = "" Then
                ' Shown when GetAttachmentHTML returns "", meaning there is no Attachments element
                ' or it has no non-empty children.
                strAttachmentText = "<b>No Attachment(s)</b>"
            End If
            spanAttachments.InnerHtml = strAttachmentText
        Catch ex As Exception

        End Try
        objXDoc = Nothing
    End Function
    ''' <summary>
    ''' Runs at the end of every request. The result file is kept while the timer is still enabled,
    ''' during polling and right after RequestEmail, and is deleted only once a tick has loaded it,
    ''' given up or failed.
    ''' </summary>
    Protected Sub Page_Unload(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Unload
        dicList = Nothing
        Dim strEmailEntryID As String
        Dim strFilePath As String
        Dim objFileInfo As System.IO.FileInfo
        strEmailEntryID = CStr(lblEmailEntryID.Text)
        strFilePath = GetEntryFilePath(strEmailEntryID)
        If strFilePath = "" OrElse TimerLoadEmail.Enabled = True Then
            Exit Sub
        End If
        objFileInfo = New System.IO.FileInfo(strFilePath)
        If objFileInfo.Exists = True Then
            objFileInfo.Delete()
        End If
        objFileInfo = Nothing
    End Sub
End Class

' Shows one support case to a signed-in customer by exchanging XML files with whatever processes
' the Temp folder. The first load validates the session and query string, deletes any old
' Temp\<case>.xml, writes an SCO_CASE_LOAD request file and starts a timer. Each timer tick checks
' for the case file, which this page does not write itself. When the file appears, its fields fill
' the form. The Submit, Re-open and Cancel buttons write further SupportRequest files, and the
' save and re-open requests carry the edited form. Case number, entry id and wait counter live in
' labels, so they survive postbacks through view state, and Page_Unload removes the case file once
' polling stops.
Imports System.Web
Imports System.Xml
Imports System.IO
Imports System.Web.Profile
Imports System.Web.UI
Imports System.Data.SqlTypes
Imports System.Configuration
Imports System.Web.UI.WebControls

''' <summary>
''' Implementing IRequiresSessionState gives the handler read and write access to Session, which
''' every entry point depends on for the CustomerSession value that identifies the customer.
''' </summary>
Public Class _LoadMyCase
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager
    Protected WithEvents TimerLoadCase As Global.System.Web.UI.Timer
    Protected WithEvents busyCase As Global.System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents lblCaseWarning As Global.System.Web.UI.WebControls.Label
    Protected WithEvents TimeOut2 As Global.ASP.timeout
    Protected WithEvents spanTimeOutCase As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents spanCaseSubject As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents spanCaseBody As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents tableCaseBody As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents spanAttachments As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents lblNewDescription As Global.System.Web.UI.WebControls.Label
    Protected WithEvents oEdit1 As Global.InnovaStudio.WYSIWYGEditor
    Protected WithEvents TextBox1 As Global.System.Web.UI.WebControls.TextBox
    ''' <summary>
    ''' Holds attachment file names separated by CR LF, which FromString splits into dicList when a
    ''' save or re-open request is built.
    ''' </summary>
    Protected WithEvents HiddenField1 As Global.System.Web.UI.WebControls.HiddenField
    Protected WithEvents btnSubmit As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdReOpen As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdDelete As Global.System.Web.UI.WebControls.Button
    Protected WithEvents lblTechnicianEmail As Global.System.Web.UI.WebControls.Label
    ''' <summary>
    ''' Carries the entry id from the query string across postbacks, because the label's text is
    ''' kept in view state. Every request file sends it as Parameter1.
    ''' </summary>
    Protected WithEvents lblCaseEntryID As Global.System.Web.UI.WebControls.Label
    ''' <summary>
    ''' Case number from the query string, used as the base name of Temp\&lt;case&gt;.xml. The timer
    ''' tick and Page_Unload read it, and the tick treats it being empty as a lost or failed
    ''' request.
    ''' </summary>
    Protected WithEvents lblSelectedCaseNumber As Global.System.Web.UI.WebControls.Label
    ''' <summary>
    ''' Milliseconds waited so far for the case file. The label keeps the count between timer
    ''' postbacks, and the tick compares it against the 120000 ms limit.
    ''' </summary>
    Protected WithEvents lblTimeOut As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtDateCreated As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents txtCreatedBy As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblCaseType As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblCaseNumber As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtLastModified As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents txtOrigin As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblClosedDate As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtDateClosed As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblCallerEmailNew As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtCallerEmail As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents txtCallerName As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents txtCallerAddress As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents txtCallerPhone As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents txtCallerMobile As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents txtCallerCompany As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents txtCallerDepartment As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents TableCaller As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents lblMyField1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtMyField1 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblMyField2 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtMyField2 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblMyField3 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtMyField3 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblMyField4 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtMyField4 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblMyField5 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtMyField5 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblMyField6 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtMyField6 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblMyField7 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtMyField7 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblMyField8 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtMyField8 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblMyField9 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtMyField9 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents lblMyField10 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtMyField10 As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents TableMyFields As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents txtProblemCategory As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents txtProblemType As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents txtProblemStatus As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents ddlPriority As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents txtTechnicianList As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents tableTechniciansMultiple As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents TableTechnicians As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents txtDueDate As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents tableProblem As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents lblTotalTime As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblTotalTimeSpent As Global.System.Web.UI.WebControls.Label
    Protected WithEvents gvTimeSpent As Global.System.Web.UI.WebControls.GridView
    Protected WithEvents TableTimeSpent As Global.System.Web.UI.HtmlControls.HtmlTable
    ''' <summary>
    ''' Parallel to gvEmailHistory: item N holds the entry id of grid row N, so a selected row index
    ''' can be turned into an entry id.
    ''' </summary>
    Protected WithEvents lstEmailHistoryEntryID As Global.System.Web.UI.WebControls.ListBox
    Protected WithEvents hlEmailHistoryDisplay As Global.System.Web.UI.WebControls.HyperLink
    Protected WithEvents gvEmailHistory As Global.System.Web.UI.WebControls.GridView
    Protected WithEvents TableEmailHistory As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents txtNotes As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents TableNotes As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents TableCase As Global.System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents UpdatePanelCase As Global.System.Web.UI.UpdatePanel
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' Attachment names for the current request only, because a new page instance is created per
    ''' request. FromString appends to it, WriteSupportCaseXML and RemoveFiles read it, and
    ''' Page_Unload sets it to Nothing.
    ''' </summary>
    Private dicList As New ArrayList
    Private Const CHOOSE As String = "--Choose--"
    Private Const CASESOURCE As String = "Webform (Admin)"


    ''' <summary>
    ''' Runs the case request only on the first GET. Timer ticks and button clicks are postbacks and
    ''' skip this block, so the load request is written once per page visit. Without a
    ''' CustomerSession value the user is sent to login instead.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            If Session.Item("CustomerSession") Is Nothing Then

                Response.Redirect("login.aspx")
            Else
                RefreshCase()
            End If
            ' The case body stays hidden until LoadCaseToForm succeeds and reveals it.
            tableCaseBody.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Both id and entryid must be present. A missing query key gives Nothing, which VB's &lt;&gt;
    ''' treats as equal to "", so it fails this test. The id must also be usable as a file name. On
    ''' failure only a message is written and nothing is requested.
    ''' </summary>
    Protected Sub RefreshCase()
        If Request.QueryString("id") <> "" And Request.QueryString("entryid") <> "" And IsValidFileName(Request.QueryString("id")) Then
            lblSelectedCaseNumber.Text = Request.QueryString("id")
            lblCaseEntryID.Text = Request.QueryString("entryid")
        Else
            Response.Write("Invalid case request!")
            Exit Sub
        End If

        ' The session value is copied into a label here, before RequestCaseNumber runs.
        lblTechnicianEmail.Text = Session.Item("CustomerSession")
        ' The client-side confirm returns false when the user declines, which cancels the
        ' postback, so cmdDelete_Click never runs.
        cmdDelete.Attributes.Add("onclick", "if(confirm('Are you sure you want to cancel/withdraw this support request case?')){}else{return false}")
        ' Restarts the wait counter so a fresh page always allows the full timeout before giving
        ' up.
        lblTimeOut.Text = "0"
        spanTimeOutCase.Visible = False
        ddlPriority.SelectedIndex = 0
        TableCase.Visible = False
        ' Each optional section is shown only when its AppSettings key is exactly "1". A missing
        ' key or any other value hides it.
        If ConfigurationManager.AppSettings("ShowMyFields") = "1" Then
            setMyFieldsCaption()
            TableMyFields.Visible = True
        Else
            TableMyFields.Visible = False
        End If

        ' Must follow the label assignments above, because RequestCaseNumber sends lblCaseEntryID
        ' as the request parameter and builds the file name from the case number.
        RequestCaseNumber(lblSelectedCaseNumber.Text)

        If ConfigurationManager.AppSettings("ShowNotes") = "1" Then
            TableNotes.Visible = True
        Else
            TableNotes.Visible = False
        End If

        If ConfigurationManager.AppSettings("ShowEmailHistory") = "1" Then
            TableEmailHistory.Visible = True
        Else
            TableEmailHistory.Visible = False
        End If

        If ConfigurationManager.AppSettings("ShowTimeSpent") = "1" Then
            TableTimeSpent.Visible = True
        Else
            TableTimeSpent.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rejects Nothing and any name containing a character from Path.GetInvalidFileNameChars, which
    ''' includes the path separators. For example, "12345" passes and "..\x" fails on the backslash.
    ''' An empty string passes, so callers test for "" themselves.
    ''' </summary>
    Private Function IsValidFileName(ByVal strName As String) As Boolean
        If strName Is Nothing Then
            Return False
        End If
        Return strName.IndexOfAny(Path.GetInvalidFileNameChars()) < 0
    End Function

    ''' <summary>
    ''' Returns the file's LastWriteTime, converted implicitly to text in the current culture, or ""
    ''' when the file does not exist.
    ''' </summary>
    Protected Function GetDateStampOfFile(ByVal strFilePath As String) As String
        Dim objFileInfo As New FileInfo(strFilePath)

        If objFileInfo.Exists Then
            Return objFileInfo.LastWriteTime
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' A non-empty message shows the warning label and, unless blnShowBusyIcon is False, the busy
    ''' image. An empty message hides both, so ProgressCase("") is the way to clear the status area.
    ''' </summary>
    Private Sub ProgressCase(ByVal strMessage As String, Optional ByVal blnShowBusyIcon As Boolean = True)
        If strMessage <> "" Then
            lblCaseWarning.Text = strMessage
            lblCaseWarning.Visible = True
            If blnShowBusyIcon Then
                busyCase.Visible = True
            Else
                busyCase.Visible = False
            End If
        Else
            lblCaseWarning.Text = strMessage
            lblCaseWarning.Visible = False
            busyCase.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Deletes the file if it exists. Any exception, such as a locked file or denied access, is
    ''' caught and ignored, so callers always carry on.
    ''' </summary>
    Private Sub DeleteMyCasesXML(ByVal strListXMLFile As String)
        Try
            Dim FileInfo As New FileInfo(strListXMLFile)
            If FileInfo.Exists Then
                FileInfo.Delete()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Splits the subject on "[" and, for each piece containing "]", passes the text up to and
    ''' including the "]" to GetID. It returns the first result that is numeric. For example, "Re:
    ''' [ABC-123] printer" gives the pieces "Re: " and "ABC-123] printer". The second yields
    ''' "ABC-123]", then "123". With no numeric match the function returns Nothing.
    ''' </summary>
    Protected Function fncTicketIDOfMessage(ByVal strSubject As String) As String
        Dim intLocationOfID As Integer
        Dim strIDStart As String = ""
        Dim strOne
        Dim strPrint As String = ""
        Dim strID As String = ""
        Dim strPrefixCode As String = ""

        ' Any runtime error skips to the next statement instead of throwing, so a malformed
        ' subject never stops the caller.
        On Error Resume Next
        If strSubject <> "" Then
            strOne = Split(strSubject, "[")
            ' A result above 0 means the subject contained at least one "[".
            If UBound(strOne) > 0 Then
                For Each strID In strOne
                    intLocationOfID = InStr(strID, "]")
                    If intLocationOfID > 0 Then
                        strPrefixCode = Left(strID, intLocationOfID)
                        strIDStart = GetID(strPrefixCode)
                        If IsNumeric(strIDStart) Then
                            fncTicketIDOfMessage = strIDStart
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
        Err.Clear()
    End Function

    ''' <summary>
    ''' Removes all brackets, then keeps only the text after the first dash. For example, "[PRE-45]"
    ''' becomes "PRE-45": the dash is at position 4 of 6 characters, so Right keeps 2 characters,
    ''' "45". "A-B-7" yields "B-7", and text without a dash is returned whole.
    ''' </summary>
    Public Function GetID(ByVal strPrefixCodeID As String) As String
        Dim intLocationDash As Integer
        Dim strID As String = Replace(strPrefixCodeID, "[", "")
        strID = Replace(strID, "]", "")
        intLocationDash = InStr(strID, "-")
        If intLocationDash > 0 Then
            GetID = Right(strID, Len(strID) - intLocationDash)
        Else
            GetID = strID
        End If

        Err.Clear()
    End Function

    ''' <summary>
    ''' Polling step for the case file. Each tick either loads the file and stops the timer, adds
    ''' one interval to the wait counter and keeps polling, or stops with the timeout panel once the
    ''' counter passes 120000 ms.
    ''' </summary>
    Protected Sub TimerLoadCase_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerLoadCase.Tick
        If lblSelectedCaseNumber.Text <> "" Then
            Try
                Dim strCaseNumber = lblSelectedCaseNumber.Text
                ' The label comes from view state, so it is checked again before being used in a
                ' path. An unusable name just stops polling.
                If Not IsValidFileName(strCaseNumber) Then
                    TimerLoadCase.Enabled = False
                    Exit Sub
                End If
                Dim strFile As String = Server.MapPath(".") & "\Temp\" & strCaseNumber & ".xml"
                Dim FileCase As New FileInfo(strFile)
                ' The timer is disabled before loading so that Page_Unload at the end of this
                ' request deletes the case file after it has been read.
                If FileCase.Exists Then
                    TimerLoadCase.Enabled = False
                    ProgressCase("")
                    ProgressCase("Case " & strCaseNumber & " loaded from Team Helpdesk folder <b>(" & GetDateStampOfFile(strFile) & "</b>)", False)
                    LoadCaseToForm(strFile)
                Else
                    ' The test is inclusive. With a 2000 ms interval, for example, the counter
                    ' goes 0, 2000, up to 120000, which gives 61 waiting ticks; the 62nd tick
                    ' shows the timeout.
                    If CLng(lblTimeOut.Text) <= 120000 Then
                        ProgressCase("Please wait.. Still trying to get case " & strCaseNumber & "......")
                        ' Adds the timer's Interval, in milliseconds, so the counter tracks
                        ' elapsed time rather than the number of ticks.
                        lblTimeOut.Text = CInt(lblTimeOut.Text) + TimerLoadCase.Interval
                        spanTimeOutCase.Visible = False
                        TimerLoadCase.Enabled = True
                    Else
                        ProgressCase("")
                        ' Shows the timeout panel and resets the counter, so any later restart of
                        ' polling begins from zero.
                        spanTimeOutCase.Visible = True
                        lblTimeOut.Text = "0"
                        TimerLoadCase.Enabled = False
                    End If
                End If
            Catch ex As Exception
                TimerLoadCase.Enabled = False
                ProgressCase("Case " & lblSelectedCaseNumber.Text & " could not be loaded.", False)
            End Try
        Else

            ' An empty case label means the first request never set it, so the user is sent back
            ' to login.
            Response.Redirect("login.aspx")
        End If
    End Sub

    ''' <summary>
    ''' Starts one load cycle. It shows the busy message, deletes any existing Temp\&lt;case&gt;.xml
    ''' so that an old file cannot be mistaken for the answer, hides the case table, writes the
    ''' SCO_CASE_LOAD request and finally enables the timer that waits for the new file.
    ''' </summary>
    Protected Sub RequestCaseNumber(ByVal strCaseNumber As String)


        If strCaseNumber <> "" And IsValidFileName(strCaseNumber) Then
            Try
                Dim strTechnician As String = lblTechnicianEmail.Text
                Dim strFileName As String = Server.MapPath(".") & "\Temp\" & strCaseNumber & ".xml"
                ProgressCase("Please wait.. getting case " & strCaseNumber)
                DeleteMyCasesXML(strFileName)
                ResetForm()
                CreateXMLRequest(False, "SCO_CASE_LOAD", lblCaseEntryID.Text)

                ' Enabled last, so polling begins only after the request file has been saved. If
                ' saving throws, the catch below runs and the timer stays off.
                TimerLoadCase.Enabled = True

            Catch objError As System.Exception
                Response.Write("Send failure: " & objError.ToString())
            End Try
        Else

            Response.Redirect("login.aspx")
        End If
    End Sub

    ''' <summary>
    ''' Builds a &lt;SupportRequest&gt; document with Operation, Parameter1 and Parameter2, and
    ''' saves it as a new SupportRequest_*.xml in Temp. With blnLoadUpdate True it also appends
    ''' every editable form field through WriteSupportCaseXML. Only the save and re-open buttons
    ''' pass True; the load and cancel requests carry just the operation and parameters.
    ''' </summary>
    Protected Sub CreateXMLRequest(ByVal blnLoadUpdate As Boolean, ByVal strOperationKeyword As String, ByVal strValue1 As String, Optional ByVal strvalue2 As String = "")
        Dim objXMLDoc As New XmlDocument
        ' Adds the <?xml version="1.0"?> declaration as the document's first node, ahead of the
        ' root appended later.
        objXMLDoc.AppendChild(objXMLDoc.CreateProcessingInstruction("xml", "version=""1.0"""))
        Dim objRoot As XmlElement = objXMLDoc.CreateElement("SupportRequest")
        Dim objXMLAction As XmlNode = objRoot.AppendChild(objXMLDoc.CreateElement("Operation"))
        objXMLAction.InnerText = strOperationKeyword
        objXMLAction = objRoot.AppendChild(objXMLDoc.CreateElement("Parameter1"))
        objXMLAction.InnerText = strValue1
        objXMLAction = objRoot.AppendChild(objXMLDoc.CreateElement("Parameter2"))
        objXMLAction.InnerText = strvalue2

        If blnLoadUpdate Then
            WriteSupportCaseXML(objXMLDoc, objRoot)
        End If

        ' The root is attached after all its children are built. The document then has exactly one
        ' element, the root, placed after the declaration.
        objXMLDoc.AppendChild(objRoot)
        ' Now is turned into text in the current culture, and its slashes, colons and spaces
        ' become dots. This makes the request file name unique only to the second of the server
        ' clock.
        objXMLDoc.Save(Server.MapPath(".") & "\Temp\SupportRequest_" & Replace(Replace(Replace(Now, "/", "."), ":", "."), " ", ".") & ".xml")
        objXMLDoc = Nothing
        objRoot = Nothing
        objXMLAction = Nothing
    End Sub


    ''' <summary>
    ''' Appends the form's current values to objParent in a fixed order. Element names here differ
    ''' from those LoadCaseToForm reads: MyFieldN here against CustomFieldN, and Priority against
    ''' Importance. Priority is written as the drop-down's numeric SelectedIndex, the same form
    ''' LoadCaseToForm assigns back from Importance.
    ''' </summary>
    Public Sub WriteSupportCaseXML(ByRef objXMLDoc As XmlDocument, ByRef objParent As XmlElement)
        Dim objXMLAction As XmlNode
        With objParent
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("DateAction"))
            ' DateAction uses DateToString's tab-separated format, which StringToDate can parse
            ' back.
            objXMLAction.InnerText = DateToString(Now)

            objXMLAction = .AppendChild(objXMLDoc.CreateElement("EntryID"))
            objXMLAction.InnerText = lblCaseEntryID.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("CallerName"))
            objXMLAction.InnerText = txtCallerName.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("CallerEmail"))
            objXMLAction.InnerText = txtCallerEmail.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("CallerAddress"))
            objXMLAction.InnerText = txtCallerAddress.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("CallerMobile"))
            objXMLAction.InnerText = txtCallerMobile.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("CallerCompany"))
            objXMLAction.InnerText = txtCallerCompany.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("CallerPhone"))
            objXMLAction.InnerText = txtCallerPhone.Text

            objXMLAction = .AppendChild(objXMLDoc.CreateElement("MyField1"))
            objXMLAction.InnerText = txtMyField1.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("MyField2"))
            objXMLAction.InnerText = txtMyField2.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("MyField3"))
            objXMLAction.InnerText = txtMyField3.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("MyField4"))
            objXMLAction.InnerText = txtMyField4.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("MyField5"))
            objXMLAction.InnerText = txtMyField5.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("MyField6"))
            objXMLAction.InnerText = txtMyField6.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("MyField7"))
            objXMLAction.InnerText = txtMyField7.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("MyField8"))
            objXMLAction.InnerText = txtMyField8.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("MyField9"))
            objXMLAction.InnerText = txtMyField9.Text
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("MyField10"))
            objXMLAction.InnerText = txtMyField10.Text


            objXMLAction = .AppendChild(objXMLDoc.CreateElement("Priority"))
            objXMLAction.InnerText = ddlPriority.SelectedIndex
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("newDescription"))
            objXMLAction.InnerText = oEdit1.Text
            ' The Attachments element is created even when no file qualifies, in which case it
            ' stays empty.
            objXMLAction = .AppendChild(objXMLDoc.CreateElement("Attachments"))

            Dim strFileLocation As String = ""
            Dim objFileInfo As FileInfo
            Dim intCtr As Integer = 0
            Dim strActualAttachmentName As String = ""

            ' Appends each non-empty line of the hidden field to dicList. No entries are removed
            ' first, because dicList starts empty on each request.
            FromString(HiddenField1.Value, vbCrLf)
            If dicList.Count > 0 Then
                For intCtr = 0 To dicList.Count - 1
                    ' Names that could escape the Temp folder or are otherwise invalid are
                    ' dropped, as are names whose file no longer exists in Temp.
                    If Not IsValidFileName(dicList.Item(intCtr)) Then
                        Continue For
                    End If
                    strFileLocation = Server.MapPath(".") & "\Temp\" & dicList.Item(intCtr)
                    objFileInfo = New FileInfo(strFileLocation)
                    If objFileInfo.Exists Then
                        ' Joins the surviving names with "/". For example, the lines "a.txt" and
                        ' "b.png", both present in Temp, give "a.txt/b.png"; if only a.txt exists,
                        ' the result is "a.txt".
                        If strActualAttachmentName = "" Then
                            strActualAttachmentName = dicList.Item(intCtr)
                        Else
                            strActualAttachmentName = strActualAttachmentName & "/" & dicList.Item(intCtr)
                        End If
                    End If
                    objFileInfo = Nothing
                Next intCtr
                objXMLAction.InnerText = strActualAttachmentName
            End If

        End With
    End Sub

    ''' <summary>
    ''' Writes an SCO_MYCASE_SAVE request with the full form, then replaces the form with the
    ''' confirmation message. The page itself does not wait for the save result.
    ''' </summary>
    Public Sub btnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit.Click
        Dim strMessage As String = "Case " & lblCaseNumber.Text & " has been submitted successfully for escalation! Refresh 'My Cases History' to load the changes. You may close this window!"
        CreateXMLRequest(True, "SCO_MYCASE_SAVE", lblCaseEntryID.Text)
        ProgressCase(strMessage, False)
        HideAll()
    End Sub

    ''' <summary>
    ''' Writes an SCO_MYCASE_REOPEN request with the full form contents. This button is visible only
    ''' when the loaded case is resolved.
    ''' </summary>
    Protected Sub cmdReOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdReOpen.Click
        Dim strMessage As String = "Case " & lblCaseNumber.Text & " is being submitted for re-opening! Refresh 'My Cases History' to load the changes. You may close this window!"
        CreateXMLRequest(True, "SCO_MYCASE_REOPEN", lblCaseEntryID.Text)
        ProgressCase(strMessage, False)
        HideAll()
    End Sub

    ''' <summary>
    ''' Writes an SCO_MYCASE_DELETE request carrying only the entry id. It runs only after the
    ''' browser confirm added in RefreshCase was accepted.
    ''' </summary>
    Protected Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        Dim strMessage As String = "Case " & lblCaseNumber.Text & " is being submitted for support cancellation! Refresh 'My Cases History' to load the changes. You may close this window!"
        CreateXMLRequest(False, "SCO_MYCASE_DELETE", lblCaseEntryID.Text)

        ProgressCase(strMessage, False)
        HideAll()
    End Sub

    ''' <summary>
    ''' Hides the case table, the case body and the description editor after a button request, so
    ''' the same case cannot be submitted again from this view.
    ''' </summary>
    Public Sub HideAll()
        ResetForm()
        spanCaseBody.Visible = False
        spanCaseSubject.Visible = False
        spanAttachments.Visible = False
        lblNewDescription.Visible = False
        oEdit1.Visible = False
        tableCaseBody.Visible = False
    End Sub

    Public Sub ResetForm()
        TableCase.Visible = False
    End Sub

    ''' <summary>
    ''' Deletes Temp\&lt;case&gt;.xml and every Temp file named in dicList. dicList holds names only
    ''' after FromString has run in the same request, and it is emptied at the end.
    ''' </summary>
    Public Sub RemoveFiles()
        If IsValidFileName(lblCaseNumber.Text) Then
            Dim strFile As String = Server.MapPath(".") & "\Temp\" & lblCaseNumber.Text & ".xml"
            DeleteMyCasesXML(strFile)
        End If

        Dim strFileLocation As String = ""
        Dim objFileInfo As FileInfo
        Dim intCtr As Integer = 0

        If dicList.Count > 0 Then
            For intCtr = 0 To dicList.Count - 1
                If Not IsValidFileName(dicList.Item(intCtr)) Then
                    Continue For
                End If
                strFileLocation = Server.MapPath(".") & "\Temp\" & dicList.Item(intCtr)
                objFileInfo = New FileInfo(strFileLocation)
                If objFileInfo.Exists Then
                    objFileInfo.Delete()
                    objFileInfo = Nothing
                End If
                objFileInfo = Nothing
            Next intCtr
            dicList.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Splits JoinedList on strSeparator and appends every non-empty piece to dicList. For example,
    ''' "a\r\n\r\nb" adds "a" and "b". Duplicates are kept, and an empty input adds nothing.
    ''' </summary>
    Public Sub FromString(ByVal JoinedList As String, Optional ByVal strSeparator As String = vbCrLf)
        Dim item
        Dim opts
        If JoinedList <> "" Then
            opts = Split(JoinedList, strSeparator)
            For Each item In opts
                If CStr(item) <> "" Then
                    dicList.Add(CStr(item))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies the ten caption settings into the labels. A missing key gives Nothing, which shows as
    ''' an empty caption.
    ''' </summary>
    Protected Sub setMyFieldsCaption()
        lblMyField1.Text = ConfigurationManager.AppSettings("MyField1Title")
        lblMyField2.Text = ConfigurationManager.AppSettings("MyField2Title")
        lblMyField3.Text = ConfigurationManager.AppSettings("MyField3Title")
        lblMyField4.Text = ConfigurationManager.AppSettings("MyField4Title")
        lblMyField5.Text = ConfigurationManager.AppSettings("MyField5Title")
        lblMyField6.Text = ConfigurationManager.AppSettings("MyField6Title")
        lblMyField7.Text = ConfigurationManager.AppSettings("MyField7Title")
        lblMyField8.Text = ConfigurationManager.AppSettings("MyField8Title")
        lblMyField9.Text = ConfigurationManager.AppSettings("MyField9Title")
        lblMyField10.Text = ConfigurationManager.AppSettings("MyField10Title")
    End Sub

    ''' <summary>
    ''' Resets the selection to the first item, then looks for an item whose Text equals strValue.
    ''' Setting ddl.Text selects by item Value, so this works only when an item's Text and Value are
    ''' equal. With no match, the first item stays selected.
    ''' </summary>
    Protected Sub SetSafeValue(ByRef ddl As DropDownList, ByVal strValue As String)
        If ddl.Items.Count > 0 Then
            Dim intCtr As Integer
            ddl.SelectedIndex = 0
            For intCtr = 0 To ddl.Items.Count - 1
                If ddl.Items(intCtr).Text = strValue Then
                    ddl.Text = strValue
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Reads the first element with this tag name anywhere in the document. A missing element and
    ''' an empty one both give "", so callers cannot tell them apart.
    ''' </summary>
    Private Function GetTagValueFromXMLDocument(ByVal objXMLFile As XmlDocument, ByVal strTagName As String) As String
        Dim objXMLNode As XmlNode
        Dim strValue As String = ""
        objXMLNode = objXMLFile.GetElementsByTagName(strTagName).Item(0)
        If Not (objXMLNode Is Nothing) Then
            If objXMLNode.InnerText <> "" Then
                strValue = objXMLNode.InnerText
            End If
        End If
        objXMLNode = Nothing
        Return (strValue)
    End Function

    ''' <summary>
    ''' Drops everything up to and including the first underscore. For example, "123_report.pdf" has
    ''' its underscore at position 4 of 14 characters, so Right keeps 10, "report.pdf". Without an
    ''' underscore, InStr returns 0 and the whole name is kept.
    ''' </summary>
    Private Function GetActualAttachmentName(ByVal strTempname As String) As String
        On Error Resume Next
        GetActualAttachmentName = Right(strTempname, Len(strTempname) - InStr(strTempname, "_"))
        Err.Clear()
    End Function

    ''' <summary>
    ''' Expects the first element with the given tag to hold one child per attachment. Each
    ''' non-empty child becomes an icon and a link into Temp, with the href attribute-encoded and
    ''' the visible name HTML-encoded after GetActualAttachmentName. Links are joined with
    ''' &lt;br&gt;. A missing element gives "".
    ''' </summary>
    Private Function GetAttachmentHTML(ByVal objXMLFile As XmlDocument, ByVal strTagName As String) As String
        Dim intCtr As Integer = 0
        Dim objXMLNodeList As XmlNode
        Dim objXMLNode As XmlNode
        Dim strOne As String = ""
        GetAttachmentHTML = ""
        objXMLNodeList = objXMLFile.GetElementsByTagName(strTagName).Item(0)
        If Not (objXMLNodeList Is Nothing) Then
            For intCtr = 0 To objXMLNodeList.ChildNodes.Count - 1
                objXMLNode = objXMLNodeList.ChildNodes.Item(intCtr)
                If objXMLNode.InnerText <> "" Then
                    If strOne = "" Then
                        strOne = "<img border='0' src='images/attachment.png'>&nbsp;<a href='Temp\" & HttpUtility.HtmlAttributeEncode(objXMLNode.InnerText) & "'>" & HttpUtility.HtmlEncode(GetActualAttachmentName(objXMLNode.InnerText)) & "</a>"
                    Else
                        strOne = strOne & "<br><img border='0' src='images/attachment.png'>&nbsp;<a href='Temp\" & _
                        HttpUtility.HtmlAttributeEncode(objXMLNode.InnerText) & "'>" & _
                        HttpUtility.HtmlEncode(GetActualAttachmentName(objXMLNode.InnerText)) & "</a>"
                    End If
                End If
            Next
            GetAttachmentHTML = strOne
        End If
        objXMLNodeList = Nothing

    End Function


    ''' <summary>
    ''' Fills the form from the case file, then shows the case tables. Load runs outside the Try, so
    ''' a parse error reaches the timer tick's handler ("could not be loaded"). Errors after that
    ''' are caught here ("could not be displayed") and leave TableCase hidden.
    ''' </summary>
    Protected Function LoadCaseToForm(ByVal strFile As String) As Boolean
        Dim objXMLFile As New XmlDocument
        objXMLFile.Load(strFile)
        Dim strAttachments As String
        Try
            ' The case's CallerEmail must equal the session value, ignoring case. Otherwise the
            ' exception skips all filling, so another customer's case is never shown.
            If StrComp(GetTagValueFromXMLDocument(objXMLFile, "CallerEmail"), Session.Item("CustomerSession"), CompareMethod.Text) <> 0 Then Throw New UnauthorizedAccessException()
            lblCaseNumber.Text = GetTagValueFromXMLDocument(objXMLFile, "CaseNumber")
            spanCaseBody.InnerHtml = GetTagValueFromXMLDocument(objXMLFile, "Description")
            txtNotes.Text = GetTagValueFromXMLDocument(objXMLFile, "Notes")
            spanCaseSubject.InnerHtml = GetTagValueFromXMLDocument(objXMLFile, "Subject")
            txtCreatedBy.Text = GetTagValueFromXMLDocument(objXMLFile, "CreatedBy")
            txtDateCreated.Text = StringToDateText(GetTagValueFromXMLDocument(objXMLFile, "DateCreated"))
            txtLastModified.Text = StringToDateText(GetTagValueFromXMLDocument(objXMLFile, "LastModified"))
            txtOrigin.Text = GetTagValueFromXMLDocument(objXMLFile, "Origin")
            ' The tag text is converted with CBool. "True" or "False" work, while an empty or
            ' other value throws and lands in the catch below.
            Dim blnIsClosed As Boolean = GetTagValueFromXMLDocument(objXMLFile, "IsResolved")
            ' Resolved cases offer only Re-open. Ongoing cases offer Submit and Cancel.
            If blnIsClosed Then
                txtDateClosed.Text = StringToDateText(GetTagValueFromXMLDocument(objXMLFile, "DateClosed"))
                txtDateClosed.Visible = True
                lblClosedDate.Visible = True
                lblCaseType.Text = "Resolved"
                btnSubmit.Visible = False
                cmdReOpen.Visible = True
                cmdDelete.Visible = False
            Else
                txtDateClosed.Visible = False
                lblClosedDate.Visible = False
                lblCaseType.Text = "Ongoing"
                cmdReOpen.Visible = False
                btnSubmit.Visible = True
                cmdDelete.Visible = True
            End If

            txtProblemCategory.Text = GetTagValueFromXMLDocument(objXMLFile, "ProblemCategory")
            txtProblemType.Text = GetTagValueFromXMLDocument(objXMLFile, "ProblemType")
            txtProblemStatus.Text = GetTagValueFromXMLDocument(objXMLFile, "Status")
            ' Importance must be numeric text within the drop-down's item range. Otherwise the
            ' conversion or the assignment throws and the case is not displayed.
            ddlPriority.SelectedIndex = GetTagValueFromXMLDocument(objXMLFile, "Importance")

            txtCallerName.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerName")
            txtCallerEmail.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerEmail")
            txtCallerAddress.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerAddress")
            txtCallerMobile.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerMobile")
            txtCallerCompany.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerCompany")
            txtCallerPhone.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerPhone")
            txtCallerDepartment.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerDepartment")

            txtMyField1.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField1")
            txtMyField2.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField2")
            txtMyField3.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField3")
            txtMyField4.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField4")
            txtMyField5.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField5")
            txtMyField6.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField6")
            txtMyField7.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField7")
            txtMyField8.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField8")
            txtMyField9.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField9")
            txtMyField10.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField10")

            txtDueDate.Text = StringToDateText(GetTagValueFromXMLDocument(objXMLFile, "DueDate"))
            Dim strTechnicians As String = GetTagValueFromXMLDocument(objXMLFile, "Technicians")
            ' Technicians arrive separated by "/" and are shown one per line in the text box.
            txtTechnicianList.Text = Replace(strTechnicians, "/", vbCrLf)
            lblTotalTimeSpent.Text = GetTagValueFromXMLDocument(objXMLFile, "TimeSpent")
            spanAttachments.InnerHtml = GetAttachmentHTML(objXMLFile, "Attachments")

            ' Both grids are filled before the tables are made visible. Each loader can hide its
            ' own table again when its section is absent.
            subLoadEmailHistory(objXMLFile)
            subLoadTimeSpent(objXMLFile)
            TableCase.Visible = True
            tableCaseBody.Visible = True
        Catch ex As Exception
            ProgressCase("Case " & lblSelectedCaseNumber.Text & " could not be displayed.", False)

        End Try
        objXMLFile = Nothing
    End Function

    ''' <summary>
    ''' Runs at the end of every request. The case file is deleted only once the timer is off: after
    ''' a successful load, a timeout or an error. While polling is still active the file is kept, so
    ''' the next tick can find it.
    ''' </summary>
    Protected Sub Page_Unload(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Unload
        dicList = Nothing
        If IsValidFileName(lblSelectedCaseNumber.Text) Then
            Dim strFile As String = Server.MapPath(".") & "\Temp\" & lblSelectedCaseNumber.Text & ".xml"
            Dim objFileInfo As New FileInfo(strFile)
            If objFileInfo.Exists AndAlso Not TimerLoadCase.Enabled Then
                objFileInfo.Delete()
            End If
            objFileInfo = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Builds a four-column string table from the children of the first WorkDescriptions element
    ''' and binds it to gvTimeSpent. Children are read by position: index 2 is the technician, 1 the
    ''' date, 4 the description and 3 the time spent. Entries without child nodes are skipped, and a
    ''' missing WorkDescriptions element hides the section.
    ''' </summary>
    Protected Sub subLoadTimeSpent(ByVal objXMLDocument As XmlDocument)
        Dim objDTTimeDue As New System.Data.DataTable("tblTimeSpent")
        Dim intctr As Integer = 0
        Dim intctr2 As Integer = 0
        Dim objXMLNode As XmlNode
        Dim objXMLNodeList As XmlNode
        Dim objItemTotal As DataRow
        Dim objColumn As DataColumn
        objColumn = New DataColumn("Technician")
        objColumn.DataType = System.Type.GetType("System.String")
        objDTTimeDue.Columns.Add(objColumn)
        objColumn = New DataColumn("Date")
        objColumn.DataType = System.Type.GetType("System.String")
        objDTTimeDue.Columns.Add(objColumn)
        objColumn = New DataColumn("Description")
        objColumn.DataType = System.Type.GetType("System.String")
        objDTTimeDue.Columns.Add(objColumn)
        objColumn = New DataColumn("Time Spent")
        objColumn.DataType = System.Type.GetType("System.String")
        objDTTimeDue.Columns.Add(objColumn)
        objXMLNodeList = objXMLDocument.GetElementsByTagName("WorkDescriptions").Item(0)
        If Not (objXMLNodeList Is Nothing) Then
            For intctr = 0 To objXMLNodeList.ChildNodes.Count - 1
                objXMLNode = objXMLNodeList.ChildNodes.Item(intctr)
                If objXMLNode.HasChildNodes Then
                    objItemTotal = objDTTimeDue.NewRow()
                    objItemTotal(0) = objXMLNode.ChildNodes.Item(2).InnerText
                    ' StringToDate returns a DateTime, which is stored in the string column as
                    ' text in the current culture.
                    objItemTotal(1) = StringToDate(objXMLNode.ChildNodes.Item(1).InnerText)
                    objItemTotal(2) = objXMLNode.ChildNodes.Item(4).InnerText
                    objItemTotal(3) = objXMLNode.ChildNodes.Item(3).InnerText
                    objDTTimeDue.Rows.Add(objItemTotal)
                End If
            Next intctr
        Else
            TableTimeSpent.Visible = False
        End If
        If Not (objDTTimeDue Is Nothing) Then
            ' The grid is shown only when at least one row was added.
            If objDTTimeDue.Rows.Count > 0 Then
                gvTimeSpent.DataSource = objDTTimeDue
                gvTimeSpent.DataBind()
                gvTimeSpent.Visible = True
            Else
                gvTimeSpent.Visible = False
            End If
        End If
        objXMLNodeList = Nothing
        objDTTimeDue = Nothing
        objColumn = Nothing
        objXMLNode = Nothing
        objItemTotal = Nothing
    End Sub

    ''' <summary>
    ''' Builds the subject and date table from the children of the first EmailHistory element. Child
    ''' 2 of each entry, its entry id, goes into lstEmailHistoryEntryID. Rows and list items are
    ''' added only for entries with children, so grid row N and list item N always describe the same
    ''' email.
    ''' </summary>
    Protected Sub subLoadEmailHistory(ByVal objXMLDocument As XmlDocument)
        Dim objDTTimeDue As New System.Data.DataTable("tblEmailHistory")
        Dim intctr As Integer = 0
        Dim intctr2 As Integer = 0
        Dim objXMLNode As XmlNode
        Dim objXMLNodeList As XmlNode
        Dim objItemTotal As DataRow
        Dim objColumn As DataColumn
        objColumn = New DataColumn("Subject")
        objColumn.DataType = System.Type.GetType("System.String")
        objDTTimeDue.Columns.Add(objColumn)
        objColumn = New DataColumn("Date")
        objColumn.DataType = System.Type.GetType("System.String")
        objDTTimeDue.Columns.Add(objColumn)

        ' The list is cleared first, because ListBox items persist in view state and would
        ' otherwise build up across loads.
        lstEmailHistoryEntryID.Items.Clear()
        objXMLNodeList = objXMLDocument.GetElementsByTagName("EmailHistory").Item(0)

        If Not (objXMLNodeList Is Nothing) Then
            For intctr = 0 To objXMLNodeList.ChildNodes.Count - 1
                objXMLNode = objXMLNodeList.ChildNodes.Item(intctr)
                If objXMLNode.HasChildNodes Then
                    objItemTotal = objDTTimeDue.NewRow()
                    objItemTotal(0) = objXMLNode.ChildNodes.Item(0).InnerText
                    objItemTotal(1) = StringToDate(objXMLNode.ChildNodes.Item(1).InnerText)
                    lstEmailHistoryEntryID.Items.Add(objXMLNode.ChildNodes.Item(2).InnerText)
                    objDTTimeDue.Rows.Add(objItemTotal)
                End If
            Next intctr
        Else
            TableEmailHistory.Visible = False
        End If

        If Not (objDTTimeDue Is Nothing) Then
            If objDTTimeDue.Rows.Count > 0 Then
                gvEmailHistory.DataSource = objDTTimeDue
                gvEmailHistory.DataBind()
                gvEmailHistory.Visible = True
                hlEmailHistoryDisplay.Visible = True
            Else
                gvEmailHistory.Visible = False
                hlEmailHistoryDisplay.Visible = False
            End If
        End If
        objXMLNodeList = Nothing
        objDTTimeDue = Nothing
        objColumn = Nothing
        objXMLNode = Nothing
        objItemTotal = Nothing
    End Sub

    ''' <summary>
    ''' Toggles the table and swaps the link text between "[show]" and "[hide]". Any text other than
    ''' "[show]" counts as the shown state and hides the table.
    ''' </summary>
    Public Sub ShowTable(ByVal tt As HtmlControls.HtmlTable, ByVal ll As LinkButton)
        If ll.Text = "[show]" Then
            tt.Visible = True
            ll.Text = "[hide]"
        Else
            tt.Visible = False
            ll.Text = "[show]"
        End If
    End Sub

    ''' <summary>
    ''' Uses the selected row index to pick the entry id at the same position in the parallel list
    ''' box. The list's items come back from view state on this postback. The link opens the email
    ''' page in a new window.
    ''' </summary>
    Protected Sub gvEmailHistory_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gvEmailHistory.SelectedIndexChanged
        hlEmailHistoryDisplay.Target = "_blank"
        hlEmailHistoryDisplay.NavigateUrl = "loadmyemail.aspx?entryid=" & lstEmailHistoryEntryID.Items(gvEmailHistory.SelectedIndex).Text
        hlEmailHistoryDisplay.Visible = True
    End Sub

    ''' <summary>
    ''' Joins year, month, day, hour and minute with tabs and no zero padding. For example, 14:05
    ''' contributes "14" and "5". Seconds are dropped, so StringToDate rebuilds the time with zero
    ''' seconds.
    ''' </summary>
    Public Function DateToString(ByVal dt As DateTime) As String
        DateToString = Year(dt) & vbTab & Month(dt) & vbTab & Day(dt) & vbTab & Hour(dt) & vbTab & Minute(dt)
    End Function

    'Handles Only Format created by DateToString
    Public Function StringToDate(ByVal strDate As String) As DateTime
        ' Any text that IsDate accepts in the current culture is converted directly. Only other
        ' text is treated as DateToString's tab-separated form.
        If IsDate(strDate) Then
            Return (CDate(strDate))
        End If

        Dim sDate = Split(strDate, vbTab)
        ' Three or more tab-separated fields are rebuilt with DateSerial and TimeSerial from
        ' fields 0 to 4. Fewer fields, including an empty string, give the current time.
        If UBound(sDate) > 1 Then
            Return (CDate(DateSerial(sDate(0), sDate(1), sDate(2)) & " " & TimeSerial(sDate(3), sDate(4), 0)))
        Else
            Return (Now)
        End If
    End Function

    ''' <summary>
    ''' Guards the empty case, so a missing date shows as blank rather than as the current time that
    ''' StringToDate would return.
    ''' </summary>
    Private Function StringToDateText(ByVal strDate As String) As String
        If strDate = "" Then
            Return ""
        End If
        Return CStr(StringToDate(strDate))
    End Function


End Class

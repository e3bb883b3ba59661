' Lets a logged-in technician search support cases by caller email, technician, case number or
' keyword: a request XML file is written into the Temp folder, then the page polls for a
' per-technician result file that it never writes itself. LoadMyCases checks the chosen search,
' writes the request through CreateXMLRequest and enables TimerListAllMyCases. Each tick looks for
' Temp\OtherCases_<email>.xml, and ListMyCases turns it into tree nodes. The selected index of
' ddlSelectCasesType decides both which input is shown and which operation keyword is sent, so the
' two Select Case blocks must stay in step. Selecting a node builds a loadcase.aspx link from the
' bracketed ID in its text.
Imports System.Web.UI.WebControls
Imports System.Web.HttpPostedFile
Imports System.Web.UI
Imports System.Data
Imports System.Data.SqlClient
Imports System.Xml
Imports System.IO

Public Class _OtherCases
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager
    Protected WithEvents TimerListAllMyCases As Global.System.Web.UI.Timer
    Protected WithEvents TopHeader As Global.ASP.header
    Protected WithEvents span3 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents ddlSelectCasesType As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents ddlCallerEmail As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents ddlTechnicians As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents txtCaseID As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents txtKeyword As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents cmdLoadList As Global.System.Web.UI.WebControls.Button
    ''' <summary>
    ''' Holds the session email set on first load; later postbacks read it from here rather than
    ''' from Session, so it names the result file and fills Parameter2 of every request.
    ''' </summary>
    Protected WithEvents lblTechnicianEmail As Global.System.Web.UI.WebControls.Label
    ''' <summary>
    ''' Polling time used so far, in milliseconds, kept as text; reset to "0" on first load, on each
    ''' Display click and after a timeout.
    ''' </summary>
    Protected WithEvents lblTimeOut As Global.System.Web.UI.WebControls.Label
    Protected WithEvents hlOpenCase As Global.System.Web.UI.WebControls.HyperLink
    Protected WithEvents span2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents busyMyCases As Global.System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents lblMessage As Global.System.Web.UI.WebControls.Label
    Protected WithEvents TimeOut1 As Global.ASP.timeout
    Protected WithEvents spanTimeOut As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents lblDateList As Global.System.Web.UI.WebControls.Label
    Protected WithEvents tvMyCases As Global.System.Web.UI.WebControls.TreeView
    Protected WithEvents Footer As Global.ASP.footer
    Protected WithEvents UpdatePanelMyCases As Global.System.Web.UI.UpdatePanel
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' Always item 0 of a filled dropdown, which is why LoadMyCases accepts only SelectedIndex 1
    ''' and above.
    ''' </summary>
    Const CHOOSE As String = "--Choose--"
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            ' Response.Redirect ends the request by default, so the setup below runs only when a
            ' session email exists.
            If Session("MySession") Is Nothing Then
                Response.Redirect("login.aspx")
            Else
                lblTechnicianEmail.Text = Session("MySession")
            End If
            lblTimeOut.Text = "0"
            spanTimeOut.Visible = False
            TimerListAllMyCases.Enabled = False
            busyMyCases.Visible = False
            lblMessage.Visible = False
            txtCaseID.Visible = False
            ' The dropdowns are filled only on the first request; their items then persist across
            ' postbacks through view state.
            fillDropDownFields(ddlCallerEmail, "CallerEmails.xml")
            fillDropDownFields(ddlTechnicians, "Technicians.xml")
            ddlCallerEmail.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Builds a dropdown from an XML file in the Bin folder: "--Choose--" first, then the first
    ''' column of each row of the first table. A file with rows "a" and "b" gives items at indices
    ''' 0, 1 and 2.
    ''' </summary>
    Private Sub fillDropDownFields(ByRef ddl As DropDownList, ByVal strXMLName As String)
        Dim dss As New DataSet
        Dim intCounter As Integer = 0
        Dim itemFastID As ListItem
        Dim strXmlFile As String = Server.MapPath(".") & "\Bin\" & strXMLName
        If Not isPostBack Then
            ddl.Items.Clear()
        End If
        Dim fi As New System.IO.fileinfo(strXmlFile)
        ' When the file is missing the list stays empty, without even "--Choose--". SelectedIndex
        ' is then -1, so LoadMyCases reports an invalid selection.
        If fi.Exists Then
            dss.ReadXml(strXmlFile)
            itemFastID = New ListItem
            itemFastID.Text = CHOOSE
            ddl.Items.Add(itemFastID)
            For intCounter = 0 To dss.Tables(0).Rows.Count - 1
                itemFastID = New ListItem
                itemFastID.Text = dss.Tables(0).Rows(intCounter)(0)
                ddl.Items.Add(itemFastID)
            Next
        End If
        fi = Nothing
    End Sub
    Protected Function GetDateStampOfFile(ByVal strFilePath As String) As String
        Dim fi As New FileInfo(strFilePath)
        If fi.Exists Then
            ' LastWriteTime is converted implicitly to a string, so its shape follows the server
            ' culture; a missing file gives "".
            GetDateStampOfFile = fi.LastWriteTime
        Else
            GetDateStampOfFile = ""
        End If
    End Function
    Private Sub ProgressMyCases(ByVal strMessage As String, Optional ByVal blnBusyIcon As Boolean = True)
        'PURPOSE: To display message and progress while generating the list of new case
        If Not strMessage = "" Then
            lblMessage.Text = strMessage
            lblMessage.Visible = True
            ' blnBusyIcon only matters when there is a message; an empty message always hides both
            ' the label and the icon.
            If blnBusyIcon Then
                busyMyCases.Visible = True
            Else
                busyMyCases.Visible = False
            End If
        Else
            ' Clear the message when the task is done
            lblMessage.Text = strMessage
            lblMessage.Visible = False
            busyMyCases.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Reads the result XML and rebuilds the tree under one "Result Cases" root. A read or
    ''' conversion error is caught and leaves the tree as it was cleared, with no message.
    ''' </summary>
    Private Sub ListMyCases(ByVal strFile As String)
        Dim dss As New DataSet
        Dim intCounter As Integer = 0
        Try
            Dim tnFolder As New TreeNode("Result Cases")
            Dim tnCases As TreeNode
            Dim blnStatus As Boolean = False
            tvMyCases.Nodes.Clear()
            dss.ReadXml(strFile)
            For intCounter = 0 To dss.Tables(0).Rows.Count - 1
                ' Node text is column 4, " - ", then column 0; it must contain a bracketed numeric
                ' ID for tvMyCases_SelectedNodeChanged to build a link.
                tnCases = New TreeNode(dss.Tables(0).Rows(intCounter)(4) & " - " & dss.Tables(0).Rows(intCounter)(0))
                ' Column 3 becomes the node value, which is later passed as entryid to
                ' loadcase.aspx.
                tnCases.Value = dss.Tables(0).Rows(intCounter)(3)
                ' Column 2 is converted to Boolean: False gives the open-case icon, True the
                ' resolved icon.
                blnStatus = dss.Tables(0).Rows(intCounter)(2)
                If Not blnStatus Then
                    tnCases.ImageUrl = "images/openCase.gif"
                Else
                    tnCases.ImageUrl = "images/resolvedCase.gif"
                End If
                tnFolder.ChildNodes.Add(tnCases)
            Next
            lblDateList.Text = "This case list is extracted on <b>" & GetDateStampOfFile(strFile) & "</b>"
            ' The root is added only when at least one row was read; otherwise the tree stays
            ' empty and the no-match message is shown without the busy icon.
            If Not tnFolder.ChildNodes.Count = 0 Then
                tnFolder.Value = ""
                tnFolder.ImageUrl = "images/openFolder.gif"
                ' Mono's TreeView applies ExpandDepth only on the first request, so a list that
                ' arrives on a postback would show collapsed.
                tnFolder.Expanded = True
                tvMyCases.Nodes.Add(tnFolder)
            Else
                ProgressMyCases("No cases found that matches your search!", False)
            End If
            tnFolder = Nothing
            tnCases = Nothing
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LoadMyCases(ByVal intCaseType As Integer)
        ' An index of -1 means nothing is selected, so no request is written and no polling
        ' starts.
        If intCaseType = -1 Then Exit Sub
        Try
            ' The same per-technician path is built in TimerListAllMyCases_Tick and Page_Unload,
            ' so all three must match.
            Dim filPath As String = Server.MapPath(".") & "\Temp\OtherCases_" & lblTechnicianEmail.Text & ".xml"
            Dim fi As New System.IO.fileinfo(filPath)
            ' Removing the old result first keeps the next tick from showing a previous search as
            ' the new answer.
            If fi.Exists Then DeleteMyCasesXML(filPath)
            spanTimeOut.Visible = False
            Dim strTechnicianEmail As String = lblTechnicianEmail.Text
            If Not strTechnicianEmail = "" Then
                'Check the value of drop down to choose what type of list should be run
                Select Case ddlSelectCasesType.SelectedIndex
                    ' Cases 0 to 3 match the input shown by
                    ' ddlSelectCasesType_SelectedIndexChanged; each writes a request with its own
                    ' operation keyword.
                    Case 0
                        'Case Others
                        If ddlCallerEmail.SelectedIndex >= 1 Then
                            Dim strValueCallerEmail As String = ddlCallerEmail.SelectedItem.Text
                            CreateXMLRequest("SCO_OTHERCASES_CALLER", strValueCallerEmail, strTechnicianEmail)
                        Else
                            ProgressMyCases("Please select a valid caller email!", False)
                            Exit Sub
                        End If
                    Case 1
                        'Case My Tickets
                        If ddlTechnicians.SelectedIndex >= 1 Then
                            Dim strValueTechnician As String = ddlTechnicians.SelectedItem.Text
                            CreateXMLRequest("SCO_OTHERCASES_TECHNICIAN", strValueTechnician, strTechnicianEmail)
                        Else
                            ProgressMyCases("Please select a valid technician!", False)
                            Exit Sub
                        End If
                    Case 2
                        'Case input specific case number
                        Dim strTextValue As String = Trim(txtCaseID.Text)
                        ' Trimmed input must be numeric: " 42 " is sent as "42", while "abc" or
                        ' blank shows the validation message and returns before polling.
                        If Not strTextValue = "" And IsNumeric(strTextValue) Then
                            CreateXMLRequest("SCO_OTHERCASES_CASENUMBER", strTextValue, strTechnicianEmail)
                        Else
                            ProgressMyCases("Please input a valid number!", False)
                            Exit Sub
                        End If
                    Case 3
                        'Case Select all cases with keyword...
                        Dim strTextValue As String = Trim(txtKeyword.Text)
                        If Not strTextValue = "" Then
                            CreateXMLRequest("SCO_OTHERCASES_KEYWORD", strTextValue, strTechnicianEmail)
                        Else
                            ProgressMyCases("Please input a keyword and click Display!", False)
                            Exit Sub
                        End If
                    Case Else
                End Select
                ' Remove existing XML list at start
                tvMyCases.Nodes.Clear()
                ' Clearing the old list and link here keeps stale results from showing while the
                ' new search is pending.
                lblDateList.Text = ""
                hlOpenCase.Text = ""
                hlOpenCase.NavigateUrl = ""
                ProgressMyCases("Please wait..getting the case list", True)
                ' The list is not loaded in this request; polling starts, and a later tick finds
                ' the result file.
                TimerListAllMyCases.Enabled = True
            Else
                ' An empty email label means no session was recorded, so the user is sent back to
                ' login.
                Response.Redirect("login.aspx")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Protected Sub cmdLoadList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLoadList.Click
        ' Resetting the counter gives each search the full wait before it times out.
        lblTimeOut.Text = "0"
        LoadMyCases(ddlSelectCasesType.SelectedIndex)
    End Sub

    ''' <summary>
    ''' A failed delete, for example on a locked file, is ignored and the caller carries on.
    ''' </summary>
    Private Sub DeleteMyCasesXML(ByVal strListXMLFile As String)
        Try
            Dim fi As New System.IO.fileinfo(strListXMLFile)
            If fi.Exists Then
                fi.Delete()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Example: "Printer [HD-1234] down" splits into "Printer " and "HD-1234] down"; the second is
    ''' cut to "HD-1234]", GetID gives "1234", and that is returned. Text with no "[" returns
    ''' Nothing, which the caller's Trim turns into "".
    ''' </summary>
    Protected Function fncTicketIDOfMessage(ByVal strSubject As String) As String
        ' Finds the CodeID on subject and returns it.  If no numeric
        ' ID is found, nothing is returned.
50:     On Error Resume Next
60:     If Not strSubject = "" Then
            Dim intPos As Integer
            Dim strOutputValue As String
            Dim strTemp As String
70:         Dim arrElements As Object = Split(strSubject, "[")
80:         If UBound(arrElements) > 0 Then
                ' Each piece is cut at its first "]" and checked in order; the first numeric ID
                ' wins, and non-numeric ones are skipped.
                Dim strElement As String
90:             For Each strElement In arrElements
100:                intPos = InStr(strElement, "]")
110:                If intPos > 0 Then
120:                    strOutputValue = Left(strElement, intPos)
130:                    strTemp = GetID(strOutputValue)
140:                    If IsNumeric(strTemp) Then
150:                        fncTicketIDOfMessage = strTemp
160:                        Exit For
170:                    End If
180:                End If
190:            Next strElement
200:        End If
210:    End If
220:    Err.Clear()
    End Function
    ''' <summary>
    ''' Strips every bracket and keeps what follows the first dash: "[HD-1234]" gives "1234",
    ''' "[A-B-12]" gives "B-12", and "[77]" gives "77".
    ''' </summary>
    Public Function GetID(ByVal strPrefixCodeID As String) As String
        ' ultimately returns the ID part, no matter what form
        Dim intDashPosition As Integer
        Dim strTemp As String
        strTemp = Replace(strPrefixCodeID, "[", "")
        strTemp = Replace(strTemp, "]", "")
        intDashPosition = InStr(strTemp, "-")
        If intDashPosition > 0 Then
            GetID = Right(strTemp, Len(strTemp) - intDashPosition)
        Else
            GetID = strTemp
        End If
        Err.Clear()
    End Function
    Protected Sub TimerListAllMyCases_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerListAllMyCases.Tick
        'Process the list all my cases
        Dim filPath As String = Server.MapPath(".") & "\Temp\OtherCases_" & lblTechnicianEmail.Text & ".xml"
        ' With no email label the tick does nothing, not even changing the timer.
        If Not lblTechnicianEmail.Text = "" Then
            Try
                Dim fi As New System.IO.fileinfo(filPath)
                ' Once the result file exists it is listed and polling stops; Page_Unload of this
                ' same request then deletes the file.
                If fi.Exists Then
                    ProgressMyCases("", True)
                    ListMyCases(filPath)
                    TimerListAllMyCases.Enabled = False
                ElseIf CLng(lblTimeOut.Text) <= 120000 Then
                    ' Dividing by 10000 shows progress on a twelve-step scale: a counter of 30000
                    ' displays "3/12".
                    ProgressMyCases("Still trying.. Please wait..." & CLng(lblTimeOut.Text) / 10000 & "/12", True)
                    lblTimeOut.Text = CInt(lblTimeOut.Text) + TimerListAllMyCases.Interval
                    spanTimeOut.Visible = False
                    TimerListAllMyCases.Enabled = True
                Else
                    ProgressMyCases("", True)
                    spanTimeOut.Visible = True
                    lblTimeOut.Text = "0"
                    TimerListAllMyCases.Enabled = False
                End If
            Catch ex As Exception
                lblMessage.Text = "Send failure: " & ex.ToString & vbCrLf & filPath
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes a SupportRequest document with Operation, Parameter1 and Parameter2 elements into the
    ''' Temp folder; Parameter2 is empty when omitted, but every call here passes the technician
    ''' email.
    ''' </summary>
    Protected Sub CreateXMLRequest(ByVal strOperationKeyword As String, ByVal strValue1 As String, Optional ByVal strvalue2 As String = "")
        Dim newElem As XmlNode
        Dim xmlDoc As New System.Xml.XmlDocument
        xmlDoc.AppendChild(xmlDoc.CreateProcessingInstruction("xml", "version=""1.0"""))
        Dim root As XmlElement = xmlDoc.CreateElement("SupportRequest")
        With root
            newElem = .AppendChild(xmlDoc.CreateElement("Operation"))
            newElem.InnerText = strOperationKeyword      'Change to send appropriate type of operation call to web service
            newElem = .AppendChild(xmlDoc.CreateElement("Parameter1"))
            newElem.InnerText = strValue1
            newElem = .AppendChild(xmlDoc.CreateElement("Parameter2"))
            newElem.InnerText = strvalue2
        End With
        'Add the root node to the XML document
        xmlDoc.AppendChild(root)
        ' The file name comes from Now() with "/", ":" and spaces turned into dots, so its exact
        ' form depends on the server culture's date format.
        xmlDoc.Save(Server.MapPath(".") & "\Temp\SupportRequest_" & Replace(Replace(Replace(Now(), "/", "."), ":", "."), " ", ".") & ".xml")
        xmlDoc = Nothing
        root = Nothing
        newElem = Nothing
    End Sub
    ''' <summary>
    ''' Hides every search input, then shows only the one for the selected index, using the same
    ''' index meanings as LoadMyCases.
    ''' </summary>
    Protected Sub ddlSelectCasesType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlSelectCasesType.SelectedIndexChanged
        txtCaseID.Visible = False
        txtKeyword.Visible = False
        ddlCallerEmail.Visible = False
        ddlTechnicians.Visible = False
        spanTimeOut.Visible = False
        Select Case ddlSelectCasesType.SelectedIndex
            Case 0
                'Show caller email
                ddlCallerEmail.Visible = True
            Case 1
                'Show technician
                ddlTechnicians.Visible = True
            Case 2
                'Show text box
                txtCaseID.Visible = True
            Case 3
                txtKeyword.Visible = True
            Case Else
        End Select
    End Sub
    Protected Sub tvMyCases_SelectedNodeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvMyCases.SelectedNodeChanged
        ' The "Result Cases" root has no bracketed ID, so selecting it yields "" and leaves the
        ' link unchanged.
        Dim strCaseID As String = Trim(fncTicketIDOfMessage(tvMyCases.SelectedNode.Text))
        If Not strCaseID = "" Then
            hlOpenCase.Target = "_blank"
            hlOpenCase.Text = "Open Case #" & strCaseID
            ' The link opens loadcase.aspx in a new window, with the parsed ID and the node value
            ' from column 3 of the result row.
            hlOpenCase.NavigateUrl = "loadcase.aspx?id=" & strCaseID & "&entryid=" & tvMyCases.SelectedNode.Value
        End If
    End Sub

    ''' <summary>
    ''' Runs at the end of every request. While the timer is still polling, the result file is kept
    ''' for the next tick; otherwise it is removed, so a result file is listed at most once and
    ''' never carries over into the next search.
    ''' </summary>
    Protected Sub Page_Unload(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Unload
        ' The path must match the one built in LoadMyCases and TimerListAllMyCases_Tick.
        Dim filPath As String = Server.MapPath(".") & "\Temp\OtherCases_" & lblTechnicianEmail.Text & ".xml"
        Dim fi As New System.IO.fileinfo(filPath)
        ' The file survives only while the timer is enabled, which LoadMyCases sets and each
        ' waiting tick keeps.
        If fi.Exists And Not TimerListAllMyCases.Enabled Then fi.Delete()
        fi = Nothing
    End Sub
End Class

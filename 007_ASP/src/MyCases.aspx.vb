' Shows a signed-in customer's support cases as a tree by writing a request file into the Temp
' folder and then polling for a reply file, Temp\MyCases_<email>.xml, which this page never writes
' itself. The first load and the Refresh button both delete any old reply, write a
' SupportRequest_*.xml request and enable a timer. Each tick either builds the tree from the
' reply, shows a progress count, or gives up once the waited-time counter passes 120000. The
' customer's email, held in a hidden label, and that counter, held in lblTimeOut, carry the state
' across postbacks. Selecting a case pulls a numeric ID out of the node text to build an open-case
' link, and Page_Unload removes the reply file once the timer is off.
Imports System.IO
Imports System.xml
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Class _MyCases
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    '*******************************************************************************************************************************
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '*******************************************************************************************************************************
        ' Purpose to display my cases list
        '*******************************************************************************************************************************

        If Not IsPostBack Then
            ' Without a session email there is nothing to build the file paths from, so the
            ' request goes to the login page; Response.Redirect with one argument ends the
            ' response, so the setup below does not run.
            If (Session("CustomerSession") Is Nothing) Then
                Response.Redirect("login.aspx")
            Else
                ' The email is kept in a hidden label whose Text survives postbacks in view state,
                ' so the tick, Refresh and Unload handlers read it from here rather than from the
                ' session.
                lblCustomerEmail.Text = CType(Session("CustomerSession"), String)
            End If
            ' lblTimeOut holds the milliseconds waited so far by the polling loop; it starts at
            ' zero and is reset whenever polling stops.
            lblTimeOut.Text = "0"
            spanTimeOut.Visible = False

            ' The timer stays off until LoadMyCases has written a request, so no tick looks for a
            ' reply that was never asked for.
            TimerListAllMyCases.Enabled = False
            busyMyCases.Visible = False

            lblCustomerEmail.Visible = False

            ' Refresh stays disabled until ListMyCases either builds a tree or fails to read the
            ' file.
            cmdRefreshMyCases.Enabled = False

            LoadMyCases()

        End If
    End Sub
    '*******************************************************************************************************************************
    Protected Function GetDateStampOfFile(ByVal strFilePath As String) As String
        '*******************************************************************************************************************************
        ' Purpose: this function give the local date timestamp of a file
        '*******************************************************************************************************************************
        Dim fi As New FileInfo(strFilePath)

        ' LastWriteTime is local time; assigning it to the String result formats it with the
        ' current culture.
        If (fi.Exists) Then
            GetDateStampOfFile = fi.LastWriteTime
        Else
            ' A missing file gives an empty string, so the caller's label shows no time instead of
            ' failing.
            GetDateStampOfFile = ""
        End If
    End Function
    '*******************************************************************************************************************************
    Private Sub ProgressMyCases(ByVal strMessage As String)
        '*******************************************************************************************************************************
        ' Purpose display message while creating or refreshing my cases
        '*******************************************************************************************************************************
        If strMessage <> "" Then
            ' A non-empty message shows the text and the busy indicator together; callers pass an
            ' empty string to hide both when polling ends or fails.
            lblMessage.Text = strMessage
            lblMessage.Visible = True
            busyMyCases.Visible = True
        Else
            lblMessage.Text = strMessage
            lblMessage.Visible = False
            busyMyCases.Visible = False
        End If
    End Sub
    '*******************************************************************************************************************************
    Private Sub ListMyCases(ByVal strFile As String)
        '*******************************************************************************************************************************
        'Purpose: This procedure Generates the tree view of the categories
        '*******************************************************************************************************************************
        Dim ds_XMLList As New DataSet
        Dim lnt_Counter As Integer = 0
        Dim lnd_ParentNode As TreeNode
        Dim lnd_ChildNode As TreeNode

        Try

            ' Case nodes are collected under this root first; the root is added to the tree only
            ' if at least one row was read.
            lnd_ParentNode = New TreeNode("My Cases")
            Dim ClosedCase As Boolean = False

            ' Clearing first keeps a re-read from adding a second root.
            tvMyCases.Nodes.Clear()

            ' ReadXml infers tables from the reply file; if the file cannot be parsed or yields no
            ' table, the resulting exception lands in the Catch below.
            ds_XMLList.ReadXml(strFile)

            ' Columns are read by position in the first table: 4 and 0 form the label, 3 becomes
            ' the node Value later sent as entryid, and 2 is the closed flag.
            For lnt_Counter = 0 To ds_XMLList.Tables(0).Rows.Count - 1
                lnd_ChildNode = New TreeNode(ds_XMLList.Tables(0).Rows(lnt_Counter).Item(4) & " - " & ds_XMLList.Tables(0).Rows(lnt_Counter).Item(0))
                lnd_ChildNode.Value = (ds_XMLList.Tables(0).Rows(lnt_Counter).Item(3))
                ' A value that cannot be converted to Boolean throws, which abandons the whole
                ' list in the Catch.
                ClosedCase = CType(ds_XMLList.Tables(0).Rows(lnt_Counter).Item(2), Boolean)

                If Not (ClosedCase) Then
                    lnd_ChildNode.ImageUrl = "images/openCase.gif"
                Else
                    lnd_ChildNode.ImageUrl = "images/resolvedCase.gif"
                End If

                lnd_ParentNode.ChildNodes.Add(lnd_ChildNode)
            Next

            ' The time shown is the reply file's write time, so it tells when the list was
            ' produced, not when it was displayed.
            lblDateList.Text = "This case list is extracted on <b>" & GetDateStampOfFile(strFile) & "</b>"
            lblDateList.Visible = True

            ' With no rows the tree stays empty and Refresh stays disabled.
            If lnd_ParentNode.ChildNodes.Count > 0 Then
                lnd_ParentNode.Value = ""
                lnd_ParentNode.ImageUrl = "images/openFolder.gif"
                ' Mono's TreeView applies ExpandDepth only on the first request, so a list that
                ' arrives on a postback would show collapsed.
                lnd_ParentNode.Expanded = True
                tvMyCases.Nodes.Add(lnd_ParentNode)
                cmdRefreshMyCases.Enabled = True
            End If

            lnd_ParentNode = Nothing
            lnd_ChildNode = Nothing

        Catch ex As Exception
            ' Refresh is enabled here as well so the user can ask again after an unreadable file.
            lblMessage.Text = "The case list could not be read."
            lblMessage.Visible = True
            cmdRefreshMyCases.Enabled = True
        End Try
    End Sub
    '*******************************************************************************************************************************
    Private Sub LoadMyCases()
        '*******************************************************************************************************************************
        'Purpose: This procedure create a request for the engine so as to create the my cases xml if necessary.
        '*******************************************************************************************************************************

        Dim filExistingMyCases As FileInfo
        Dim strExistingMyCasesFalePath As String

        Try

            ' The reply name is keyed by the customer email, so each customer polls their own
            ' file; the tick, Refresh and Unload handlers rebuild this same path.
            strExistingMyCasesFalePath = Server.MapPath(".") & "\Temp\MyCases_" & lblCustomerEmail.Text & ".xml"
            filExistingMyCases = New FileInfo(strExistingMyCasesFalePath)

            ' Removing an old reply first keeps the first tick from taking a leftover list as the
            ' answer to this request.
            If filExistingMyCases.Exists = True Then
                DeleteMyCasesXML(strExistingMyCasesFalePath)
            End If

            Dim strEmailAddress As String = lblCustomerEmail.Text
            '******************************************************************
            If strEmailAddress <> "" Then

                ProgressMyCases("Please wait..getting the case list")
                ' Sends operation SCO_MYCASES with the email as Parameter1 and an empty
                ' Parameter2.
                CreateXMLRequest("SCO_MYCASES", strEmailAddress)
                ' Enabling the timer starts polling in TimerListAllMyCases_Tick.
                TimerListAllMyCases.Enabled = True
            Else
                Response.Redirect("login.aspx")
            End If
        Catch ex As Exception
            ' ProgressMyCases("") hides the message label along with the busy indicator, so the
            ' text and visibility are set again afterwards.
            ProgressMyCases("")
            lblMessage.Text = "The case list could not be requested. Please try again later."
            lblMessage.Visible = True
        End Try
    End Sub
    '*******************************************************************************************************************************
    Private Sub DeleteMyCasesXML(ByVal strListXMLFile As String)
        '*******************************************************************************************************************************
        'Purpose: This procedure delete the my cases xml from the temp folder.
        '*******************************************************************************************************************************

        Dim filExistingMyCases As FileInfo

        Try

            ' Any delete failure is swallowed, so it never stops a load or refresh.
            filExistingMyCases = New FileInfo(strListXMLFile)
            If filExistingMyCases.Exists = True Then
                filExistingMyCases.Delete()
            End If
        Catch ex As Exception

        End Try
    End Sub
    '*******************************************************************************************************************************
    Protected Sub cmdRefreshMyCases_Click(sender As Object, e As EventArgs) Handles cmdRefreshMyCases.Click
        '*******************************************************************************************************************************
        'Purpose: This procedure delete the my cases xml from the temp folder and prepare to load my cases from the server.
        '*******************************************************************************************************************************
        Dim strMyCasesXMLFile As String
        Dim strMyCasesTargetIDs As String

        Try
            strMyCasesTargetIDs = lblCustomerEmail.Text
            strMyCasesXMLFile = Server.MapPath(".") & "\Temp\MyCases_" & lblCustomerEmail.Text & ".xml"
            If strMyCasesTargetIDs <> "" Then
                ' Same sequence as LoadMyCases, plus hiding the date and clearing the tree so
                ' nothing from the previous list shows while waiting.
                lblDateList.Visible = False
                ProgressMyCases("Please wait.. getting cases list")
                DeleteMyCasesXML(strMyCasesXMLFile)
                tvMyCases.Nodes.Clear()

                CreateXMLRequest("SCO_MYCASES", strMyCasesTargetIDs)

                TimerListAllMyCases.Enabled = True
            Else
                Response.Redirect("login.aspx")
            End If
        Catch ex As Exception
            ProgressMyCases("")
            lblMessage.Text = "The case list could not be requested. Please try again later."
            lblMessage.Visible = True
        End Try
    End Sub
    '*******************************************************************************************************************************
    Protected Function fncTicketIDOfMessage(ByVal strSubject As String) As String
        '*******************************************************************************************************************************
        'Purpose: This function extracts the case ID from the email subject
        '*******************************************************************************************************************************
        Dim lnt_TestZone As Integer
        ' The subject is split on "[", and each piece is cut just after its first "]" and passed
        ' to GetID; the first numeric result is returned and the loop stops. If no piece gives a
        ' number, the result stays Nothing, which the caller's Trim turns into "". On Error Resume
        ' Next makes any runtime error continue at the next statement.
        Dim lst_ResultString As String = ""
        Dim lst_CodeMatch As String
        Dim lst_Zone As String
        Dim lst_ResultZone As String = ""
        Dim lst_ResultID As String
        Dim lvr_TableZone As Object
        Dim lvt_YourVariant As Object
        lst_CodeMatch = ""
        lst_Zone = ""

50:     On Error Resume Next

60:     If (strSubject <> "") Then
70:         lvt_YourVariant = Split(strSubject, "[")
80:         If UBound(lvt_YourVariant) > 0 Then
90:             For Each lvr_TableZone In lvt_YourVariant
                    ' Example: "Printer down [ABC-1234] x" splits into "Printer down " (no "]",
                    ' skipped) and "ABC-1234] x"; InStr finds "]" at 9, Left gives "ABC-1234]",
                    ' and GetID returns "1234".
                    lst_ResultID = ""
                    lst_Zone = lvr_TableZone
100:                lnt_TestZone = InStr(lst_Zone, "]")
110:                If lnt_TestZone > 0 Then
120:                    lst_CodeMatch = Left(lst_Zone, lnt_TestZone)
130:                    lst_ResultID = GetID(lst_CodeMatch)
140:                    If IsNumeric(lst_ResultID) Then
150:                        fncTicketIDOfMessage = lst_ResultID
160:                        Exit For
170:                    End If
180:                End If
190:            Next
200:        End If
210:    End If
220:    Err.Clear()
    End Function
    '************************************************************************************
    Public Function GetID(ByVal strPrefixCodeID As String) As String
        '************************************************************************************
        'Purpose: this function extract just code ID of a subject string
        '************************************************************************************

        Dim strCodeID As String
        Dim intPos As Integer

        ' Hide bracket[ ]

        strCodeID = Replace(strPrefixCodeID, "[", "")
        ' Brackets are removed wherever they occur, and then everything after the first hyphen is
        ' kept.
        strCodeID = Replace(strCodeID, "]", "")

        intPos = InStr(strCodeID, "-")

        If intPos > 0 Then
            ' Right keeps Len minus intPos characters: for "ABC-1234", Len is 8 and intPos is 4,
            ' giving "1234". With two hyphens, "A-B-7" yields "B-7", which the caller rejects as
            ' non-numeric; with none, "[1234]" yields "1234".
            GetID = Right(strCodeID, Len(strCodeID) - intPos)
        Else
            GetID = strCodeID
        End If

        Err.Clear()
    End Function
    '*******************************************************************************************************************************
    Protected Sub TimerListAllMyCases_Tick(sender As Object, e As EventArgs) Handles TimerListAllMyCases.Tick
        '*******************************************************************************************************************************
        'Purpose: This procedure this procedure check on the timer, if the xml is created based on the requested criteria from server.
        'If not, display in progress. If ok, create tree
        '*******************************************************************************************************************************

        Dim strMyCasesXMLFile As String
        Dim strMyCasesTargetIDs As String

        strMyCasesXMLFile = Server.MapPath(".") & "\Temp\MyCases_" & lblCustomerEmail.Text & ".xml"

        strMyCasesTargetIDs = lblCustomerEmail.Text

        ' With no email there is no file to look for, and the tick changes nothing.
        If strMyCasesTargetIDs <> "" Then
            Try
                Dim filExistingMyCases As New FileInfo(strMyCasesXMLFile)
                '******************************************************************
                If filExistingMyCases.Exists Then
                    ' Turning the timer off here also lets Page_Unload delete the reply at the end
                    ' of this same request, so each reply is read once.
                    ProgressMyCases("")
                    ListMyCases(strMyCasesXMLFile)
                    lblTimeOut.Text = "0"
                    Me.TimerListAllMyCases.Enabled = False
                Else
                    ' The check uses the counter before it grows, so at exactly 120000 the message
                    ' shows 12/12 and one more interval is waited. The "/" division gives
                    ' fractions, so a counter of 35000 shows 3.5/12.
                    If CType(lblTimeOut.Text, Long) <= 120000 Then
                        ProgressMyCases("Still trying.. Please wait..." & (CType(lblTimeOut.Text, Long) / 10000) & "/12")
                        ' The counter grows by the timer's Interval, in milliseconds, on each
                        ' waiting tick.
                        lblTimeOut.Text = CStr(CType(lblTimeOut.Text, Integer) + TimerListAllMyCases.Interval)

                        spanTimeOut.Visible = False
                        TimerListAllMyCases.Enabled = True
                    Else
                        ' Past the limit, the progress is hidden, the timeout notice shown and the
                        ' counter reset, so a later Refresh starts counting from zero.
                        ProgressMyCases("")
                        spanTimeOut.Visible = True
                        lblTimeOut.Text = "0"
                        TimerListAllMyCases.Enabled = False
                    End If
                End If
            Catch ex As Exception
                ' The exception text and file path go into lblMessage, and the timer keeps its
                ' state, so a later tick tries again.
                lblMessage.Text = "Send failure: " & ex.ToString & vbCrLf & strMyCasesXMLFile
            End Try
        End If
    End Sub

    '*******************************************************************************************************************************
    Protected Sub tvMyCases_SelectedNodeChanged(sender As Object, e As EventArgs) Handles tvMyCases.SelectedNodeChanged
        '*******************************************************************************************************************************
        'Purpose: Load the selected case
        '*******************************************************************************************************************************
        Dim strTicketID As String

        ' The root node "My Cases" and any case without a bracketed numeric ID give "", which
        ' leaves the link as it was.
        strTicketID = Trim(fncTicketIDOfMessage(tvMyCases.SelectedNode.Text))

        If strTicketID <> "" Then
            hlOpenCase.Target = "_blank"
            hlOpenCase.Text = "Open Case #" & strTicketID
            ' entryid carries the node Value taken from column 3 of the reply row.
            hlOpenCase.NavigateUrl = "loadmycase.aspx?id=" & strTicketID & "&entryid=" & tvMyCases.SelectedNode.Value
        End If
    End Sub
    ''' <summary>
    ''' Builds &lt;SupportRequest&gt; holding Operation, Parameter1 and Parameter2 elements, with
    ''' Parameter2 empty when omitted, and saves it as a new file in the Temp folder.
    ''' </summary>
    Protected Sub CreateXMLRequest(ByVal strOperationKeyword As String, ByVal strValue1 As String, Optional ByVal strvalue2 As String = "")
        '************************************************************************************
        'Purpose: this procedure create a xml request file for the engine
        '************************************************************************************
        Dim objXMLDoc As XmlDocument
        Dim objRoot As XmlElement
        Dim objNode As XmlNode

        objXMLDoc = New XmlDocument()
        objXMLDoc.AppendChild(objXMLDoc.CreateProcessingInstruction("xml", "version=""1.0"""))
        ' Root node
        objRoot = objXMLDoc.CreateElement("SupportRequest")

        With objRoot

            ' Operation node
            objNode = .AppendChild(objXMLDoc.CreateElement("Operation"))
            objNode.InnerText = strOperationKeyword

            ' value 1
            objNode = .AppendChild(objXMLDoc.CreateElement("Parameter1"))
            objNode.InnerText = strValue1

            ' value 2
            objNode = .AppendChild(objXMLDoc.CreateElement("Parameter2"))
            objNode.InnerText = strvalue2

        End With
        ' The root is attached to the document only after its three children are filled in,
        ' following the xml declaration added above.
        objXMLDoc.AppendChild(objRoot)
        ' The name comes from Now as text with "/", ":" and spaces replaced by dots, so it has
        ' one-second resolution; two requests in the same second write the same name, and the
        ' second Save replaces the first.
        objXMLDoc.Save(Server.MapPath(".") & "\Temp\SupportRequest_" & Replace(Replace(Replace(Now, "/", "."), ":", "."), " ", ".") & ".xml")

        objXMLDoc = Nothing
        objRoot = Nothing
        objNode = Nothing
    End Sub
    Protected Sub Page_Unload(sender As Object, e As EventArgs) Handles Me.Unload
        '************************************************************************************
        'Deleting my cases file
        '************************************************************************************
        Dim strExistingMyCasesFalePath As String
        Dim filExistingMyCases As FileInfo

        strExistingMyCasesFalePath = Server.MapPath(".") & "\Temp\MyCases_" & lblCustomerEmail.Text & ".xml"
        filExistingMyCases = New FileInfo(strExistingMyCasesFalePath)

        ' While the timer is still on, the reply must survive for the next tick, so it is deleted
        ' only when polling is off.
        If filExistingMyCases.Exists = True AndAlso Not TimerListAllMyCases.Enabled Then
            filExistingMyCases.Delete()
        End If

        filExistingMyCases = Nothing
    End Sub
End Class

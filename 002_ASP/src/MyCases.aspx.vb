Imports System
Imports System.Web.Mail
Imports System.IO
Imports System.Data
Imports System.Xml
Imports System.Web.UI.WebControls

Partial Class _MyCases
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If IsPostBack = False Then
            If Session("MySession") Is Nothing Then
                ' Redirect ends the response, so nothing below runs without a session.
                Response.Redirect("login.aspx")
            Else
                ' The address is kept in a hidden label, so later postbacks read it from view
                ' state instead of the session; it is also part of the answer file name.
                lblTechnicianEmail.Text = Session("MySession")
            End If

            lblTimeOut.Text = "0"
            spanTimeOut.Visible = False
            'Disable the list timer
            TimerListAllMyCases.Enabled = False
            'Disable the "busy" control
            busyMyCases.Visible = False
            lblTechnicianEmail.Visible = False
            cmdRefreshMyCases.Enabled = False

            LoadMyCases()
        End If
    End Sub
    Protected Function GetDateStampOfFile(ByVal strFilePath As String) As String
        Dim objFileInfo As FileInfo
        objFileInfo = New FileInfo(strFilePath)
        If objFileInfo.Exists Then
            ' LastWriteTime is converted to a string in the current culture; a missing file gives
            ' "".
            GetDateStampOfFile = objFileInfo.LastWriteTime
        Else
            GetDateStampOfFile = ""
        End If
    End Function

    Private Sub ProgressMyCases(ByVal strMessage As String)
        ' An empty message hides both the label and the busy image.
        If strMessage <> "" Then
            lblMessage.Text = strMessage
            lblMessage.Visible = True
            'Show the "busy" control
            busyMyCases.Visible = True
        Else
            lblMessage.Text = strMessage
            lblMessage.Visible = False
            'Hide the yellow "busy" control
            busyMyCases.Visible = False
        End If
    End Sub

    Private Sub ListMyCases(ByVal strFile As String)
        Dim dsAllMyCases As New DataSet
        Dim mytNode As TreeNode
        Dim leafNode As TreeNode
        Dim i As Integer = 0
        Dim isClosed As Boolean

        Try
            mytNode = New TreeNode("My Cases")
            isClosed = False

            'clear the list first
            tvMyCases.Nodes.Clear()
            ' A missing or malformed file, or one with no table, throws here; the tree stays
            ' cleared, and the catch says so and enables the refresh button.
            dsAllMyCases.ReadXml(strFile)
            'Loop for each record to create a tree 
            For i = 0 To dsAllMyCases.Tables(0).Rows.Count - 1
                ' The text is column 4, " - ", column 0. fncTicketIDOfMessage later looks for a
                ' bracketed "[...-number]" in this text, and column 3 becomes the entryid of the
                ' link.
                leafNode = New TreeNode(dsAllMyCases.Tables(0).Rows(i)(4) & " - " & dsAllMyCases.Tables(0).Rows(i)(0))
                leafNode.Value = (dsAllMyCases.Tables(0).Rows(i)(3))
                ' The flag is converted implicitly; a value that cannot be read as Boolean throws,
                ' and the catch below drops the whole list.
                isClosed = dsAllMyCases.Tables(0).Rows(i)(2)
                If isClosed = False Then 'False means is Not Closed = Open
                    leafNode.ImageUrl = "images/openCase.gif"
                Else
                    leafNode.ImageUrl = "images/resolvedCase.gif"
                End If
                mytNode.ChildNodes.Add(leafNode)

            Next i

            lblDateList.Text = "This case list is extracted on <b>" & GetDateStampOfFile(strFile) & "</b>"
            lblDateList.Visible = True

            'List with content, display it
            If mytNode.ChildNodes.Count > 0 Then
                ' The root text holds no ticket id, so selecting it gives no link.
                mytNode.Value = ""
                mytNode.ImageUrl = "images/openFolder.gif"
                ' Mono's TreeView applies ExpandDepth only on the first request, so a list that
                ' arrives on a postback would show collapsed.
                mytNode.Expanded = True
                tvMyCases.Nodes.Add(mytNode)
                'Enable refresh button
                cmdRefreshMyCases.Enabled = True

            End If

            mytNode = Nothing
            leafNode = Nothing

        Catch ex As Exception
            lblMessage.Text = "The case list could not be read."
            lblMessage.Visible = True
            cmdRefreshMyCases.Enabled = True
        End Try

    End Sub

    Private Sub LoadMyCases()
        Dim objFileInfo As FileInfo
        Dim strListFileName As String
        Dim strID As String
        Try
            strListFileName = Server.MapPath(".") & "\Temp\MyCases_" & lblTechnicianEmail.Text & ".xml"
            objFileInfo = New FileInfo(strListFileName)
            ' Removing the old answer first keeps the timer from listing a stale file before the
            ' new answer arrives.
            If objFileInfo.Exists Then
                'Technician May already closed the case. Latest case will have the latest status. Perform CLEAN UP first
                DeleteMyCasesXML(strListFileName)
            End If

            strID = lblTechnicianEmail.Text
            If strID <> "" Then
                'Progress the "Busy" in the list
                ProgressMyCases("Please wait..getting the case list")
                'Create support request xml
                CreateXMLRequest("SCO_MYCASES", strID)
                'Start the list timer
                TimerListAllMyCases.Enabled = True

            Else
                Response.Redirect("login.aspx")
            End If
        Catch ex As Exception
            ProgressMyCases("")
            lblMessage.Text = "The case list request could not be sent."
            lblMessage.Visible = True
        End Try
    End Sub

    Private Sub DeleteMyCasesXML(ByVal strListXMLFile As String)
        Try
            Dim objFileInfo As New FileInfo(strListXMLFile)
            If objFileInfo.Exists Then
                objFileInfo.Delete()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Protected Sub cmdRefreshMyCases_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefreshMyCases.Click
        Try
            Dim strListFileName As String
            Dim strID As String = lblTechnicianEmail.Text

            'Might be getting block2 because not logged in 
            strListFileName = Server.MapPath(".") & "\Temp\MyCases_" & lblTechnicianEmail.Text & ".xml"
            If strID <> "" Then

                'Display the "get the cases list" progression
                lblDateList.Visible = False
                ProgressMyCases("Please wait.. getting cases list")

                'Delete xml reuslts
                DeleteMyCasesXML(strListFileName)

                tvMyCases.Nodes.Clear()

                'Create a request file
                CreateXMLRequest("SCO_MYCASES", strID)

                'Start the list timer
                TimerListAllMyCases.Enabled = True
            Else
                Response.Redirect("login.aspx")
            End If

        Catch ex As Exception
            ProgressMyCases("")
            lblMessage.Text = "The case list request could not be sent."
            lblMessage.Visible = True
        End Try
    End Sub

    Protected Function fncTicketIDOfMessage(ByVal strSubject As String) As String
        On Error Resume Next
        Dim vArray As Object
        Dim strItem As String
        Dim iPosition As Integer
        Dim strIDCode As String
        Dim strID As String

        If strSubject <> "" Then
            ' Example: "Issue [REF-123] x" splits into "Issue " and "REF-123] x"; the second piece
            ' gives "REF-123]", GetID returns "123", which is numeric and returned. Without a
            ' numeric id the result is Nothing, which Trim turns into "".
            vArray = Split(strSubject, "[")
            If UBound(vArray) > 0 Then
                For Each strItem In vArray
                    iPosition = InStr(strItem, "]")
                    If iPosition > 0 Then
                        strIDCode = Left(strItem, iPosition)
                        strID = GetID(strIDCode)
                        If IsNumeric(strID) Then
                            fncTicketIDOfMessage = strID
                            Exit For
                        End If
                    End If
                Next strItem
            End If
        End If
        Err.Clear()
    End Function

    Public Function GetID(ByVal strPrefixCodeID As String) As String
        Dim iPosition As Integer
        Dim strTempID As String
        strTempID = Replace(strPrefixCodeID, "[", "")
        strTempID = Replace(strTempID, "]", "")
        ' Only the text after the first "-" is kept, so "A-B-7" gives "B-7", which is not numeric.
        iPosition = InStr(strTempID, "-")
        If iPosition > 0 Then
            GetID = Right(strTempID, Len(strTempID) - iPosition)
        Else
            GetID = strTempID
        End If
        Err.Clear()
    End Function

    Protected Sub TimerListAllMyCases_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerListAllMyCases.Tick
        Dim objFileInfo As FileInfo
        Dim strListFile As String
        strListFile = Server.MapPath(".") & "\Temp\MyCases_" & lblTechnicianEmail.Text & ".xml"
        ' Without an address the tick does nothing and the timer keeps its state.
        If lblTechnicianEmail.Text <> "" Then
            Try
                objFileInfo = New FileInfo(strListFile)
                If objFileInfo.Exists Then
                    'Remove the busy control
                    ProgressMyCases("")
                    ListMyCases(strListFile)
                    'reset time out counter
                    lblTimeOut.Text = "0"
                    'disable the timer from ticking more
                    TimerListAllMyCases.Enabled = False
                Else
                    ' lblTimeOut keeps the elapsed milliseconds as text across postbacks through
                    ' view state. The shown count divides by 10000, so with a 10 second interval
                    ' 30000 elapsed shows "3/12". Because the test is <=, the wait ends on the
                    ' first tick after the counter passes 120000.
                    If CLng(lblTimeOut.Text) <= (1000 * 120) Then '120000 is the max time of waiting
                        ProgressMyCases("Still trying.. Please wait..." & CLng(lblTimeOut.Text) / (1000 * 10) & "/12")
                        lblTimeOut.Text = CInt(lblTimeOut.Text) + TimerListAllMyCases.Interval 'count tickings
                        spanTimeOut.Visible = False
                        TimerListAllMyCases.Enabled = True
                    Else
                        'Remove the busy control
                        ProgressMyCases("")
                        'Display the timeout message
                        spanTimeOut.Visible = True
                        'reset time out counter
                        lblTimeOut.Text = "0"
                        'disable the timer from ticking more
                        TimerListAllMyCases.Enabled = False
                    End If
                End If
                objFileInfo = Nothing
            Catch ex As Exception
                lblMessage.Text = "Send failure: " + ex.ToString & vbCrLf & strListFile
            End Try
        End If
    End Sub
    Protected Sub tvMyCases_SelectedNodeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvMyCases.SelectedNodeChanged
        Dim ID As String
        ID = Trim(fncTicketIDOfMessage(tvMyCases.SelectedNode.Text))

        ' The link opens in a new window with the ticket id and the node value (column 3 of its
        ' row).
        If ID <> "" Then
            hlOpenCase.Target = "_blank"
            hlOpenCase.Text = "Open Case #" & ID
            hlOpenCase.NavigateUrl = "loadcase.aspx?id=" & ID & "&entryid=" & tvMyCases.SelectedNode.Value
        End If

    End Sub
    Protected Sub CreateXMLRequest(ByVal strOperationKeyword As String, ByVal strValue1 As String, Optional ByVal strvalue2 As String = "")
        Dim xmlNode As XmlNode
        Dim xmlRoot As XmlElement

        Dim xmlDoc As New XmlDocument()
        'xmlValues is the XML file being created, it starts out by 
        'creating a xml entry into the document, it reads xml version=1.0 
        xmlDoc.AppendChild(xmlDoc.CreateProcessingInstruction("xml", "version=""1.0"""))

        'Next, it creates the root element, and add it to the main XML 
        xmlRoot = xmlDoc.CreateElement("SupportRequest")
        With xmlRoot
            xmlNode = .AppendChild(xmlDoc.CreateElement("Operation"))
            xmlNode.InnerText = strOperationKeyword
            xmlNode = .AppendChild(xmlDoc.CreateElement("Parameter1"))
            xmlNode.InnerText = strValue1
            xmlNode = .AppendChild(xmlDoc.CreateElement("Parameter2"))
            xmlNode.InnerText = strvalue2

        End With

        'Lastly, it adds the root element into the document, and the document into the XML 
        xmlDoc.AppendChild(xmlRoot)

        'Finally. Save the XML document 
        'define the file name, path 
        'it gets away anything that could cause error... 
        xmlDoc.Save(Server.MapPath(".") & "\Temp\SupportRequest_" & Replace(Replace(Replace(Now(), "/", "."), ":", "."), " ", ".") & ".xml")

        xmlDoc = Nothing
        xmlRoot = Nothing
        xmlNode = Nothing
    End Sub

    ''' <summary>
    ''' Runs at the end of every request of this page. While the timer polls, the answer file is kept
    ''' for the next tick; otherwise it is deleted, so it goes right after the tick that lists it.
    ''' </summary>
    Protected Sub Page_Unload(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Unload
        Dim objFileInfo As FileInfo
        Dim strListFileName As String
        strListFileName = Server.MapPath(".") & "\Temp\MyCases_" & lblTechnicianEmail.Text & ".xml"
        objFileInfo = New FileInfo(strListFileName)
        If objFileInfo.Exists AndAlso Not TimerListAllMyCases.Enabled Then
            objFileInfo.Delete()
        End If
        objFileInfo = Nothing
    End Sub
End Class

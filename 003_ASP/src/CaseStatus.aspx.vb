' Lets a visitor look up a support case by case ID and email address, using files in the page's
' Temp folder rather than a direct call. Submitting deletes any old reply for that case ID, saves
' a SupportRequest XML file, and starts TimerStatus. On each tick the page checks for
' CaseStatus_<id>.xml, counting elapsed milliseconds in lblTimeOut. It stops polling when the
' reply appears, after about two minutes, on Cancel, or on an error. When the reply arrives, its
' ActionFlag element decides whether the case details or an error message are shown.
Imports System.Xml
Imports System.IO

Partial Class _CaseStatus
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Only on the first request, the page hides results, progress, time-out notice and Cancel, and
    ''' leaves the timer off until a search is submitted.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            ProgressStatus("")
            tableResult.Visible = False
            TimerStatus.Enabled = False
            spanTimeOutCase.Visible = False
            cmdCancel.Visible = False
        End If
    End Sub

    Protected Sub btnSubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        ' Ticks read the case ID from lblCaseID, not the textbox, so polling keeps using the
        ' submitted value even if the textbox is edited.
        lblEmail.Text = txtEmail.Text
        lblCaseID.Text = txtCaseID.Text
        tableStatusSearch.Visible = False

        Try
            Dim strFileName As String
            Dim objFileInfo As FileInfo

            ' The old reply is deleted first because the timer treats the file's mere existence as
            ' a finished answer.
            strFileName = GetCaseStatusFilePath(lblCaseID.Text)

            objFileInfo = New FileInfo(strFileName)

            If (objFileInfo.Exists) Then
                objFileInfo.Delete()
            End If

            objFileInfo = Nothing

            CreateXMLRequest("SCO_CASE_STATUS", txtCaseID.Text, txtEmail.Text)
            ' lblTimeOut is the elapsed-milliseconds counter for this request and is carried
            ' between timer postbacks.
            lblTimeOut.Text = "0"

            ProgressStatus("Please wait... your query is being processed...")
            TimerStatus.Enabled = True
        Catch ex As Exception
            ' Errors here, such as the ArgumentException from GetCaseStatusFilePath or a failed
            ' save, are written to the response, and the timer stays off.
            Response.Write("Send failure: " & ex.ToString())
        End Try
    End Sub

    Protected Sub TimerStatus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerStatus.Tick
        Dim objFileInfo As FileInfo
        Dim strFileName As String

        Try
            strFileName = GetCaseStatusFilePath(lblCaseID.Text)

            objFileInfo = New FileInfo(strFileName)

            If Not objFileInfo Is Nothing And objFileInfo.Exists Then
                TimerStatus.Enabled = False

                ProgressStatus("Case Status Retrieved!", False)

                LoadCaseDetails(strFileName)

                lblTimeOut.Text = "0"
                spanTimeOutCase.Visible = False
                tableStatusSearch.Visible = True
            Else
                ' The counter grows by one Interval each tick and is compared before it grows.
                ' With a 5000 ms interval, the tick that sees 120000 still waits and raises it to
                ' 125000, so the next tick times out.
                If CLng(lblTimeOut.Text) <= 120000 Then
                    ProgressStatus("Please wait.. Still processing....")
                    lblTimeOut.Text = CInt(lblTimeOut.Text) + TimerStatus.Interval
                    spanTimeOutCase.Visible = False
                    TimerStatus.Enabled = True
                    tableStatusSearch.Visible = False
                Else
                    ProgressStatus("")
                    spanTimeOutCase.Visible = True
                    ' The time-out message sits in the progress table, which ProgressStatus("") hides.
                    tableProgress.Visible = True
                    lblTimeOut.Text = "0"
                    TimerStatus.Enabled = False
                    tableStatusSearch.Visible = True
                End If
            End If
        Catch ex As Exception
            ' Any failure while reading the reply ends polling, including an XML file that won't
            ' parse, since LoadCaseDetails loads it outside its own Try.
            TimerStatus.Enabled = False
            ProgressStatus("Unable to retrieve the case status. Please try again.", False)
            tableStatusSearch.Visible = True
        End Try
    End Sub

    Private Function GetCaseStatusFilePath(ByVal strCaseID As String) As String
        ' The base folder is normalized and ends in a backslash, so the prefix test below only
        ' matches paths inside Temp itself.
        Dim strBaseFolder As String = Path.GetFullPath(Server.MapPath(".") & "\Temp\")
        Dim strFullPath As String = Path.GetFullPath(strBaseFolder & "CaseStatus_" & strCaseID & ".xml")

        ' A case ID of 42 gives <Temp>\CaseStatus_42.xml. An ID whose ".." segments resolve
        ' outside Temp fails this test and throws.
        If Not strFullPath.StartsWith(strBaseFolder, StringComparison.OrdinalIgnoreCase) Then
            Throw New ArgumentException("Invalid case ID.")
        End If

        Return strFullPath
    End Function

    Private Sub LoadCaseDetails(ByVal strXMLPath As String)
        Dim objXMLDoc As XmlDocument
        Dim objXMLNode As XmlNode
        Dim strxmlStatusReply As String

        strxmlStatusReply = ""
        objXMLDoc = New XmlDocument
        ' With no resolver, external DTDs or entities named in the file are not fetched.
        objXMLDoc.XmlResolver = Nothing
        objXMLDoc.Load(strXMLPath)

        Try
            strxmlStatusReply = GetTagValueFromXMLDocument(objXMLDoc, "ActionFlag")

            ' An ActionFlag other than these three values changes nothing, so the "Case Status
            ' Retrieved!" message stays and no results appear.
            If strxmlStatusReply = "SUCCESS" Then
                lblCaseNumber.Text = GetTagValueFromXMLDocument(objXMLDoc, "CaseNumber")
                spanCallerName.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "CallerName")
                spanAssignedTechnicians.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "Technicians")
                spanCategory.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "ProblemCategory")
                spanType.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "ProblemType")
                spanCreatedOn.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "CreatedOn")
                spanDepartment.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "CallerDepartment")
                ' Description and CaseFlag go into InnerHtml, so their text is rendered as markup,
                ' while the other fields use InnerText.
                spanDescription.InnerHtml = GetTagValueFromXMLDocument(objXMLDoc, "Description")
                spanDueDate.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "DueDate")
                spanLastWorkedOn.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "LastWorkedOn")
                spanOngoingResolved.InnerHtml = "<font size='3'><b>" & GetTagValueFromXMLDocument(objXMLDoc, "CaseFlag") & "</b></font>"
                spanPriority.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "Priority")
                spanResolvedDate.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "ResolvedDate")
                spanStatus.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "Status")
                spanSubject.InnerText = GetTagValueFromXMLDocument(objXMLDoc, "Subject")

                tableResult.Visible = True
            ElseIf strxmlStatusReply = "INVALIDEMAIL" Then
                ProgressStatus("No cases are logged from the provided email address!", False)
                tableResult.Visible = False
            ElseIf strxmlStatusReply = "INVALIDCASEID" Then
                ProgressStatus("The Case ID specified is invalid/does not exist!", False)
                tableResult.Visible = False
            End If

        Catch ex As Exception

        End Try

        objXMLDoc = Nothing
    End Sub

    Private Function GetTagValueFromXMLDocument(ByVal objXMLFile As XmlDocument, ByVal strTagName As String) As String
        Dim strValue As String
        Dim strNode As XmlNode

        strValue = ""

        ' Only the first element with that name anywhere in the document is used. A missing
        ' element or empty text gives "".
        strNode = objXMLFile.GetElementsByTagName(strTagName).Item(0)

        If Not strNode Is Nothing Then
            If strNode.InnerText <> "" Then
                strValue = strNode.InnerText
            End If
        End If
        strNode = Nothing

        GetTagValueFromXMLDocument = strValue
    End Function

    ''' <summary>
    ''' A non-empty message shows the progress table, and the flag shows or hides the busy icon and
    ''' Cancel together. An empty message hides the whole progress area.
    ''' </summary>
    Private Sub ProgressStatus(ByVal strMessage As String, Optional ByVal blnShowBusyIcon As Boolean = True)
        If strMessage <> "" Then
            lblMessage.Text = strMessage
            lblMessage.Visible = True
            tableProgress.Visible = True

            If blnShowBusyIcon Then
                busyMyCases.Visible = True
                cmdCancel.Visible = True
            Else
                busyMyCases.Visible = False
                cmdCancel.Visible = False
            End If
        Else
            tableProgress.Visible = False
            lblMessage.Text = strMessage
            lblMessage.Visible = False
            cmdCancel.Visible = False
            busyMyCases.Visible = False
        End If
    End Sub

    Protected Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Cancel only stops polling. It deletes no files and leaves lblTimeOut alone until the
        ' next submit resets it.
        tableStatusSearch.Visible = True
        TimerStatus.Enabled = False
        tableProgress.Visible = False
    End Sub

    Protected Sub CreateXMLRequest(ByVal strOperationKeyword As String, ByVal strValue1 As String, Optional ByVal strvalue2 As String = "")
        Dim objXMLDoc As New XmlDocument

        ' The "xml" processing instruction serves as the document's XML declaration.
        Dim declaration As XmlNode = objXMLDoc.CreateProcessingInstruction("xml", "version=""1.0""")
        objXMLDoc.AppendChild(declaration)

        Dim objRootNode As XmlElement
        objRootNode = objXMLDoc.CreateElement("SupportRequest")

        Dim objXMLElement As XmlNode
        Dim objXMLNode As XmlNode

        With objRootNode

            objXMLElement = objXMLDoc.CreateElement("Operation")
            ' AppendChild returns the node now in the tree, so InnerText is set on the attached
            ' element.
            objXMLElement = .AppendChild(objXMLElement)
            objXMLElement.InnerText = strOperationKeyword

            objXMLNode = objXMLDoc.CreateElement("Parameter1")
            objXMLElement = .AppendChild(objXMLNode)
            objXMLElement.InnerText = strValue1

            objXMLNode = objXMLDoc.CreateElement("Parameter2")
            objXMLElement = .AppendChild(objXMLNode)
            objXMLElement.InnerText = strvalue2

        End With

        With objXMLDoc
            objXMLElement = .AppendChild(objRootNode)
            ' Now is turned into a string by the current culture, and slashes, colons and spaces
            ' become dots so the timestamp can sit in a file name.
            .Save(Server.MapPath(".") & "\Temp\" & "SupportRequest_" & Replace(Replace(Replace(Now, "/", "."), ":", "."), " ", ".") & ".xml")
        End With

        objXMLDoc = Nothing
        objRootNode = Nothing
        objXMLElement = Nothing
        objXMLNode = Nothing
    End Sub
End Class

' Shows a technician, identified by the email kept in session, the case number allotted to them by
' polling for a confirmation XML file on a timer. Page_Load sets up the waiting display and
' enables the timer on every request, including tick postbacks, and TimerConfirmation_Tick then
' overrides that state. Each tick looks for Temp\Confirmation_<email>.xml under the page's folder
' and reads its CaseNumber element through the two XML helpers. It then either shows the number or
' adds the timer interval to the elapsed count in lblTimeOut until the limit is passed.
Imports System
Imports System.Xml
Imports System.IO

Partial Class _Confirmation
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Without a session value there is no email to build the file name from, so the user is
        ' sent to log in.
        If Session("MySession") Is Nothing Then
            Response.Redirect("login.aspx")
        Else
            lblTechnicianEmail.Text = Session("MySession")
            ' lblTimeOut is a hidden label that carries elapsed milliseconds as text between timer
            ' postbacks. "0" starts the count when the page opens; the ticks carry it on.
            If Not IsPostBack Then lblTimeOut.Text = "0"
            ' Both result spans are hidden on every load, tick postbacks included, and the tick
            ' handler shows one again only when its case applies.
            spanConfirmation.Visible = False
            spanTimeOutCase.Visible = False
            ProgressCase("Please wait... checking for case allotment confirmation...")
            TimerConfirmation.Enabled = True
        End If
    End Sub

    Private Sub ProgressCase(ByVal strMessage As String, Optional ByVal blnShowBusyIcon As Boolean = True)
        ' An empty message hides both the label and the busy icon whatever blnShowBusyIcon says,
        ' which the timeout branch relies on.
        If strMessage <> "" Then
            lblCaseWarning.Text = strMessage
            lblCaseWarning.Visible = True
            If blnShowBusyIcon = True Then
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

    Protected Sub TimerConfirmation_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerConfirmation.Tick
        Try
            Dim myfFileConfirmationXML As FileInfo
            Dim strXMLFilePath As String = Server.MapPath(".") & "\Temp\Confirmation_" & lblTechnicianEmail.Text & ".xml"
            myfFileConfirmationXML = New FileInfo(strXMLFilePath)
            Dim strCaseNumber As String = Nothing
            If myfFileConfirmationXML Is Nothing = False And myfFileConfirmationXML.Exists = True Then
                Try
                    strCaseNumber = Me.GetCaseNumberFromXML(strXMLFilePath)
                Catch exRead As Exception
                End Try
            End If
            ' A file whose CaseNumber element is missing or empty gives "", which is not Nothing,
            ' so it also ends polling and shows a blank number.
            If strCaseNumber IsNot Nothing Then
                ' Polling stops once the file exists and has been read. A file that cannot be read
                ' yet is treated as a waiting tick.
                TimerConfirmation.Enabled = False
                ProgressCase("Confirmation Received!", False)
                spanConfirmation.InnerHtml = "Case Number Alloted : <font size='2'><b>" & strCaseNumber & "</font></b>"
                spanConfirmation.Visible = True
            Else
                ' The count is checked before it is increased; with a 5000 ms interval, ticks 1 to
                ' 25 wait (the 25th sees 120000), and tick 26 sees 125000 and times out.
                If CLng(lblTimeOut.Text) <= 120000 Then
                    ProgressCase("Please wait.. Still waiting for the allotment confirmation....", True)
                    lblTimeOut.Text = CInt(lblTimeOut.Text) + TimerConfirmation.Interval
                    spanTimeOutCase.Visible = False
                    TimerConfirmation.Enabled = True
                Else
                    ProgressCase("", True)
                    spanTimeOutCase.Visible = True
                    ' Resetting the count means a restarted timer waits the full period again.
                    lblTimeOut.Text = "0"
                    TimerConfirmation.Enabled = False
                End If
            End If
        Catch ex As Exception
            ' Any other failure stops polling and leaves the current message as it is.
            TimerConfirmation.Enabled = False
        End Try
    End Sub

    'Gets the case number from the confirmation XMl
    Protected Function GetCaseNumberFromXML(ByVal strXMLConfirmationFile As String) As String
        Dim objXML As XmlDocument
        objXML = New XmlDocument
        ' With no resolver, external DTDs and entities named in the file are not fetched; a load
        ' failure is not caught here and reaches the caller.
        objXML.XmlResolver = Nothing
        Dim strCaseNumber As String = ""
        objXML.Load(strXMLConfirmationFile)
        Try
            strCaseNumber = GetTagValueFromXMLDocument(objXML, "CaseNumber")
        Catch ex As Exception
        End Try
        GetCaseNumberFromXML = strCaseNumber
        objXML = Nothing
    End Function

    'Retrieve XMl tag value

    Private Function GetTagValueFromXMLDocument(ByVal objXMLFile As XmlDocument, ByVal strTagName As String) As String
        Dim objXMLNode As XmlNode
        GetTagValueFromXMLDocument = ""
        ' Takes the first element with this name anywhere in the document; Item(0) gives Nothing
        ' when there is none, so the empty default is returned.
        objXMLNode = objXMLFile.GetElementsByTagName(strTagName).Item(0)
        If Not objXMLNode Is Nothing Then
            If objXMLNode.InnerText <> "" Then
                GetTagValueFromXMLDocument = objXMLNode.InnerText
            End If
        End If
        objXMLNode = Nothing
    End Function

End Class

' Implements the page where a signed-in technician fills in a new support case and submits it as
' an XML request file. On first load, Page_Load checks the session and fills every dropdown from
' XML files under the Bin folder, each with a "--Choose--" placeholder at index 0. It also sets
' captions from appSettings and a default due date. Change handlers fill dependent fields from the
' same XML files. On submit, the subject and description are checked, then CreateXMLRequest and
' WriteSupportCaseXML turn the form into a timestamped SupportRequest file under Temp before
' redirecting to the confirmation page.
Imports System.Xml
Imports System.IO
Imports System.Web.UI.Page
Imports System.Web.UI.WebControls
Imports System.Configuration

Partial Public Class _NewCase
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Attachment file names for the current request. FromString appends to this list and
    ''' WriteSupportCaseXML reads it. Because it is an instance field, each request starts with an
    ''' empty list.
    ''' </summary>
    Dim dicList As New ArrayList
    ''' <summary>
    ''' Placeholder text always added at index 0, so every "SelectedIndex &gt; 0" check below means
    ''' the user picked a real entry.
    ''' </summary>
    Private Const CHOOSE As String = "--Choose--"
    Private Const CASESOURCE As String = "Web Access"

    ''' <summary>
    ''' Looks up the named SLA in SLAs.xml and copies its priority and response time onto the form,
    ''' the latter as a due date counted from today.
    ''' </summary>
    Protected Sub GetSelectedSLADetails(ByVal strSLA As String)
        Dim fi As FileInfo
        Dim strFile As String = Server.MapPath(".") & "\Bin\SLAs.xml"
        fi = New FileInfo(strFile)
        If fi.Exists = True Then
            Dim doc As New XmlDocument
            Dim nodeList As XmlNodeList = Nothing
            ' With no resolver, loading the file does not fetch external DTDs or entities.
            doc.XmlResolver = Nothing
            doc.Load(strFile)
            If doc.ChildNodes.Count > 0 Then
                ' Only the first matching SLA node is used; an SLA name with no match leaves
                ' priority and due date untouched.
                nodeList = doc.SelectNodes("//SLAs/SLA[@name='" & strSLA & "']")
                If nodeList IsNot Nothing Then
                    If nodeList.Count > 0 Then
                        Dim node As XmlNode
                        node = nodeList.Item(0)
                        Dim responsePriority As String = node.Attributes("priority").Value
                        Dim responseTime As String = node.Attributes("responsetime").Value
                        ' Empty attributes are skipped, so an SLA may set only one of priority or
                        ' due date.
                        If responsePriority <> "" Then
                            Me.ddlPriority.SelectedValue = responsePriority
                        End If
                        If responseTime <> "" Then
                            ' Unknown response time strings map to 0 hours and so take the today
                            ' branch below.
                            Dim intInHours As Integer = ResponseTimeInHours(responseTime)
                            If intInHours >= 24 Then
                                ' Whole hours become days, e.g. "1-week" gives 168 / 24 = 7 and a
                                ' due date of today plus 7. Every entry of 24 hours or more in the
                                ' table is a multiple of 24, so no fraction arises.
                                intInHours = intInHours / 24
                                Me.calDueDate.SelectedDate = DateAdd(DateInterval.Day, (intInHours), Date.Today)
                            Else
                                ' Anything under a day, such as "8-hrs", counts as due today
                                ' because the calendar holds dates only.
                                Me.calDueDate.SelectedDate = Date.Today
                            End If
                        End If
                        node = Nothing
                    End If
                End If
            End If
        End If
        fi = Nothing
    End Sub

    ''' <summary>
    ''' Maps the fixed response time keys used in SLAs.xml to hours, e.g. "2-days" gives 48. A key
    ''' not listed falls through every case and returns the Integer default 0.
    ''' </summary>
    Protected Function ResponseTimeInHours(ByVal strResponseTime As String) As Integer
        Select Case strResponseTime
            Case "1-hr"
                ResponseTimeInHours = 1
            Case "2-hrs"
                ResponseTimeInHours = 2
            Case "3-hrs"
                ResponseTimeInHours = 3
            Case "4-hrs"
                ResponseTimeInHours = 4
            Case "5-hrs"
                ResponseTimeInHours = 5
            Case "6-hrs"
                ResponseTimeInHours = 6
            Case "7-hrs"
                ResponseTimeInHours = 7
            Case "8-hrs"
                ResponseTimeInHours = 8
            Case "9-hrs"
                ResponseTimeInHours = 9
            Case "10-hrs"
                ResponseTimeInHours = 10
            Case "11-hrs"
                ResponseTimeInHours = 11
            Case "12-hrs"
                ResponseTimeInHours = 12
            Case "15-hrs"
                ResponseTimeInHours = 15
            Case "20-hrs"
                ResponseTimeInHours = 20
            Case "1-day"
                ResponseTimeInHours = 24
            Case "2-days"
                ResponseTimeInHours = 48
            Case "3-days"
                ResponseTimeInHours = 72
            Case "4-days"
                ResponseTimeInHours = 96
            Case "5-days"
                ResponseTimeInHours = 120
            Case "6-days"
                ResponseTimeInHours = 144
            Case "1-week"
                ResponseTimeInHours = 168
            Case "8-days"
                ResponseTimeInHours = 192
            Case "9-days"
                ResponseTimeInHours = 216
            Case "10-days"
                ResponseTimeInHours = 240
            Case "11-days"
                ResponseTimeInHours = 264
            Case "12-days"
                ResponseTimeInHours = 288
            Case "13-days"
                ResponseTimeInHours = 312
            Case "2-weeks"
                ResponseTimeInHours = 336
            Case "3-weeks"
                ResponseTimeInHours = 504
            Case "1-month"
                ResponseTimeInHours = 720
        End Select
    End Function

    Protected Sub ddlProblemCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlProblemCategory.SelectedIndexChanged
        ddlProblemCategory.Enabled = True
        ' Rebuilds the problem type list for the category text just chosen.
        fillProblemType(ddlProblemCategory.SelectedItem.Text)
    End Sub

    ''' <summary>
    ''' Index 0 of the caller mode list means an existing caller; any other index means a new caller
    ''' typed by hand.
    ''' </summary>
    Protected Sub ddlCaller_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlCaller.SelectedIndexChanged
        ' Clearing first stops details of a previously picked caller from being submitted with the
        ' other mode.
        ResetCallerFields()
        If Me.ddlCaller.SelectedIndex = 0 Then 'Existing caller
            ShowCallerFields(False)
        Else 'New caller
            ShowCallerFields(True)
        End If
    End Sub

    ''' <summary>
    ''' Puts every caller input back to blank or to its placeholder entry at index 0.
    ''' </summary>
    Protected Sub ResetCallerFields()
        Me.ddlCallerEmail.SelectedIndex = 0
        Me.txtCallerEmail.Text = ""
        Me.txtCallerName.Text = ""
        Me.txtCallerAddress.Text = ""
        Me.txtCallerCompany.Text = ""
        Me.txtCallerMobile.Text = ""
        Me.txtCallerPhone.Text = ""
        Me.ddlCallerDepartment.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fills the caller inputs from the first row of CallerDetails.xml whose seventh column (index
    ''' 6) equals the given email. Columns 0 to 5 hold name, address, phone, mobile, company and
    ''' department in that order.
    ''' </summary>
    Private Sub GetCallerDetail(ByVal strCallerEmail As String)
        Dim ds As DataSet = New DataSet
        Dim i As Integer = 0
        Dim fi As FileInfo
        Dim strFile As String = Server.MapPath(".") & "\Bin\CallerDetails.xml"
        fi = New FileInfo(strFile)
        If fi.Exists = True Then
            ds.ReadXml(strFile)
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If ds.Tables(0).Rows(i).Item(6) = strCallerEmail Then
                    Me.txtCallerName.Text = ds.Tables(0).Rows(i).Item(0)
                    Me.txtCallerAddress.Text = ds.Tables(0).Rows(i).Item(1)
                    Me.txtCallerPhone.Text = ds.Tables(0).Rows(i).Item(2)
                    Me.txtCallerMobile.Text = ds.Tables(0).Rows(i).Item(3)
                    Me.txtCallerCompany.Text = ds.Tables(0).Rows(i).Item(4)
                    ' The department goes through SetSafeValue, so a value missing from the
                    ' department list leaves the placeholder selected.
                    SetSafeValue(Me.ddlCallerDepartment, ds.Tables(0).Rows(i).Item(5))
                    Exit For
                End If
            Next
        End If
        fi = Nothing
    End Sub

    ''' <summary>
    ''' True shows the free text email box for a new caller; False shows the dropdown of known
    ''' emails. The two sets of controls are always opposite.
    ''' </summary>
    Protected Sub ShowCallerFields(ByVal blnNew As Boolean)
        Me.ddlCallerEmail.Visible = Not (blnNew)
        Me.lblCallerEmailExisting.Visible = Not (blnNew)
        Me.lblCallerEmailNew.Visible = blnNew
        Me.txtCallerEmail.Visible = blnNew
    End Sub

    Protected Sub ddlCallerEmail_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        GetCallerDetail(ddlCallerEmail.SelectedItem.Text)
    End Sub

    ''' <summary>
    ''' Rebuilds the problem type dropdown with the placeholder plus every row of ProblemTypes.xml
    ''' whose second column equals the category.
    ''' </summary>
    Private Sub fillProblemType(ByVal strCategory As String)
        Dim ds As DataSet = New DataSet
        Dim i As Integer = 0
        ' The placeholder is added even when the file is missing, so the list is never empty.
        Me.ddlProblemType.Items.Clear()
        Dim li As New ListItem
        li.Text = CHOOSE
        Me.ddlProblemType.Items.Add(li)
        Dim fi As FileInfo
        Dim strFile As String
        strFile = Server.MapPath(".") & "\Bin\ProblemTypes.xml"
        fi = New FileInfo(strFile)
        If fi.Exists = True Then
            ds.ReadXml(strFile)
            'PROBLEM TYPE column: 0
            'CATEGORY column: 1
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If ds.Tables(0).Rows(i).Item(1) = strCategory Then
                    li = New ListItem
                    li.Text = ds.Tables(0).Rows(i).Item(0)
                    Me.ddlProblemType.Items.Add(li)
                End If
            Next
            ' Enabling depends on the file having any rows at all, counted before filtering by
            ' category.
            If ds.Tables(0).Rows.Count > 0 Then
                Me.ddlProblemType.Enabled = True
            Else
                Me.ddlProblemType.Enabled = False
            End If
        End If
        fi = Nothing
    End Sub

    ''' <summary>
    ''' Setup runs only on the first request; postbacks keep control state through view state and
    ''' only resize the editor.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim intDueDateSpan As Integer
        Dim strDueDateSpan As String

        If Not IsPostBack Then
            If Session("MySession") Is Nothing Then
                ' Without a MySession value the user is sent to the login page. On success, the
                ' session value is shown as the technician email, which later names the
                ' confirmation file and the case author.
                Response.Redirect("login.aspx")
            Else
                Me.lblTechnicianEmail.Text = Session("MySession")
            End If

            Me.fillDropDownFields(Me.ddlProblemCategory, "ProblemCategories.xml")
            Me.fillDropDownFields(Me.ddlAssetName, "AssetDetails.xml")
            Me.fillDropDownFields(Me.ddlAssetField2, "AssetField2List.xml")
            Me.fillDropDownFields(Me.ddlAssetField3, "AssetField3List.xml")

            Me.fillDropDownFields(Me.ddlCallerEmail, "CallerEmails.xml")
            Me.fillDropDownFields(Me.ddlCallerDepartment, "CallerDepartments.xml")

            Me.fillDropDownFields(Me.ddlTechnicians, "Technicians.xml")

            Me.fillDropDownFields(Me.ddlMyField4, "MyField4List.xml")
            Me.fillDropDownFields(Me.ddlMyField5, "MyField5List.xml")
            Me.fillDropDownFields(Me.ddlMyField6, "MyField6List.xml")

            '------------Pa-load lang naten ang SLAs------------
            Me.fillDropDownFields(Me.ddlSLA, "SLAs.xml")
            Me.fillDropDownFields(Me.ddlOrigin, "Origins.xml")

            ' fillDropDownFields adds the placeholder only when the file exists, and the list was
            ' just cleared. So a count above 0 here means SLAs.xml exists, and that decides
            ' whether the SLA panel shows.
            If Me.ddlSLA.Items.Count > 0 Then
                Me.tableSLA.Visible = True
                Me.chkSetDueDateSLA.Checked = True
            Else
                Me.tableSLA.Visible = False
                Me.chkSetDueDateSLA.Checked = False
            End If

            ' A missing or non-numeric DueDateInterval leaves the span at 0, giving today. A value
            ' of "3" gives today plus 3 days.
            strDueDateSpan = System.Configuration.ConfigurationManager.AppSettings("DueDateInterval")
            intDueDateSpan = 0
            If IsNumeric(strDueDateSpan) = True Then
                intDueDateSpan = CInt(strDueDateSpan)
            End If

            Me.calDueDate.SelectedDate = DateAdd(DateInterval.Day, (intDueDateSpan), Date.Today)

            SetAssetFieldsCaption()
            setMyFieldsCaption()
            ' Both asset and caller start in the existing-entry mode, matching index 0 of their
            ' mode dropdowns.
            ShowAssetFields(False)
            ShowCallerFields(False)
            Me.ddlPriority.SelectedIndex = 0
        End If

        ' Set on every request, postbacks included, so the editor keeps this size.
        oEdit1.Width = 810
        oEdit1.Height = 460
    End Sub

    ''' <summary>
    ''' Fills a dropdown with the placeholder followed by the first column of each row in the named
    ''' Bin XML file. If the file is missing, nothing is added, not even the placeholder.
    ''' </summary>
    Private Sub fillDropDownFields(ByRef ddl As DropDownList, ByVal strXMLName As String)
        Dim ds As DataSet = New DataSet
        Dim i As Integer = 0

        ' Clearing only on first load stops a repeat call from doubling the entries.
        If Not IsPostBack Then
            ddl.Items.Clear()
        End If
        Dim li As ListItem
        Dim fi As FileInfo
        Dim strFile As String
        strFile = Server.MapPath(".") & "\Bin\" & strXMLName
        fi = New FileInfo(strFile)
        If fi.Exists = True Then
            ds.ReadXml(strFile)
            li = New ListItem
            li.Text = CHOOSE
            ddl.Items.Add(li)
            For i = 0 To ds.Tables(0).Rows.Count - 1
                li = New ListItem
                ' Only the text is set, so each item's value equals its text; SetSafeValue and the
                ' asset handler rely on that.
                li.Text = ds.Tables(0).Rows(i).Item(0)
                ddl.Items.Add(li)
            Next
        End If
        fi = Nothing
    End Sub

    ''' <summary>
    ''' A non-empty message shows the warning label; an empty one clears and hides it.
    ''' </summary>
    Private Sub ProgressCase(ByVal strMessage As String)
        If strMessage <> "" Then
            Me.lblCaseWarning.Text = strMessage
            Me.lblCaseWarning.Visible = True
        Else
            Me.lblCaseWarning.Text = strMessage
            Me.lblCaseWarning.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Validates, removes any earlier confirmation file for this technician, writes the request
    ''' file, then redirects. Any exception is written into the response instead.
    ''' </summary>
    Public Sub btnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Trim means a subject of only spaces counts as missing. The same holds for the
            ' description check below.
            If Trim(Me.txtSubject.Text) = "" Then
                ProgressCase("Subject is required!")
                Exit Sub
            End If

            If Trim(Me.oEdit1.Text) = "" Then
                ProgressCase("Description field is required!")
                Exit Sub
            End If

            Dim fi As FileInfo
            Dim strFile As String
            ' The file name is built from the technician email shown on the page, so each
            ' technician has at most one confirmation file.
            strFile = Server.MapPath(".") & "\Temp\" & "Confirmation_" & Me.lblTechnicianEmail.Text & ".xml"
            fi = New FileInfo(strFile)
            If fi.Exists Then
                fi.Delete()
            End If

            CreateXMLRequest("SCO_NEWCASE", Me.lblTechnicianEmail.Text)
            Response.Redirect("confirmation.aspx")
        Catch exc As Exception
            Response.Write("Send failure: " & exc.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Splits a joined list, by default on CR LF, and appends each non-empty part to dicList. An
    ''' empty input adds nothing, and calls add to the list rather than replacing it.
    ''' </summary>
    Public Sub FromString(ByVal JoinedList As String, Optional ByVal strSeparator As String = vbCrLf)
        Dim ArrayVariable As Object
        Dim tmpVariable As Object

        If JoinedList = "" Then
            Exit Sub
        Else
            ArrayVariable = Split(JoinedList, strSeparator)
        End If

        For Each tmpVariable In ArrayVariable
            ' Skipping empty parts drops the blank entry a trailing separator would leave.
            If CStr(tmpVariable) <> "" Then
                dicList.Add(CStr(tmpVariable))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Captions come from appSettings; a missing key leaves the label blank.
    ''' </summary>
    Protected Sub setMyFieldsCaption()
        Me.lblMyField1.Text = System.Configuration.ConfigurationManager.AppSettings("MyField1Title")
        Me.lblMyField2.Text = System.Configuration.ConfigurationManager.AppSettings("MyField2Title")
        Me.lblMyField3.Text = System.Configuration.ConfigurationManager.AppSettings("MyField3Title")
        Me.lblMyField4.Text = System.Configuration.ConfigurationManager.AppSettings("MyField4Title")
        Me.lblMyField5.Text = System.Configuration.ConfigurationManager.AppSettings("MyField5Title")
        Me.lblMyField6.Text = System.Configuration.ConfigurationManager.AppSettings("MyField6Title")
        Me.lblMyField7.Text = System.Configuration.ConfigurationManager.AppSettings("MyField7Title")
        Me.lblMyField8.Text = System.Configuration.ConfigurationManager.AppSettings("MyField8Title")
        Me.lblMyField9.Text = System.Configuration.ConfigurationManager.AppSettings("MyField9Title")
        Me.lblMyField10.Text = System.Configuration.ConfigurationManager.AppSettings("MyField10Title")
    End Sub

    ''' <summary>
    ''' True shows the free text asset name; False shows the dropdown of known assets.
    ''' </summary>
    Protected Sub ShowAssetFields(ByVal blnNew As Boolean)
        Me.ddlAssetName.Visible = Not (blnNew)
        Me.lblAssetNameExisting.Visible = Not (blnNew)
        Me.txtAssetName.Visible = blnNew
        Me.lblAssetNameNew.Visible = blnNew
    End Sub

    Protected Sub ddlAsset_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlAsset.SelectedIndexChanged
        ResetAssetFields()
        If Me.ddlAsset.SelectedIndex = 0 Then 'Existing asset
            ShowAssetFields(False)
        Else 'New asset
            ShowAssetFields(True)
        End If
    End Sub

    Protected Sub ddlAssetName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlAssetName.SelectedIndexChanged
        ' Text of a DropDownList is its selected value, which here equals the item text.
        GetAssetDetail(ddlAssetName.Text)
    End Sub

    ''' <summary>
    ''' Selects the item whose text equals the value. It resets to index 0 first, so a value not in
    ''' the list leaves the placeholder selected instead of a stale choice.
    ''' </summary>
    Protected Sub SetSafeValue(ByRef ddl As DropDownList, ByVal strValue As String)
        Dim i As Integer = 0
        If ddl.Items.Count > 0 Then
            ddl.SelectedIndex = 0
            For i = 0 To ddl.Items.Count - 1
                If ddl.Items(i).Text = strValue Then
                    ' Setting Text selects by value, and values equal texts for items built by
                    ' fillDropDownFields.
                    ddl.Text = strValue
                    Exit For
                End If
            Next
        End If
    End Sub

    Protected Sub SetAssetFieldsCaption()
        Me.lblAssetField2.Text = System.Configuration.ConfigurationManager.AppSettings("AssetField2Title")
        Me.lblAssetField3.Text = System.Configuration.ConfigurationManager.AppSettings("AssetField3Title")
        Me.lblAssetField4.Text = System.Configuration.ConfigurationManager.AppSettings("AssetField4Title")
        Me.lblAssetField5.Text = System.Configuration.ConfigurationManager.AppSettings("AssetField5Title")
    End Sub

    ''' <summary>
    ''' Returns every asset input to blank or to the placeholder at index 0.
    ''' </summary>
    Protected Sub ResetAssetFields()
        Me.ddlAssetName.SelectedIndex = 0
        Me.txtAssetName.Text = ""
        Me.ddlAssetField2.SelectedIndex = 0
        Me.ddlAssetField3.SelectedIndex = 0
        Me.txtAssetField4.Text = ""
        Me.txtAssetField5.Text = ""
    End Sub

    ''' <summary>
    ''' Copies details from the first row of AssetDetails.xml whose first column equals the asset
    ''' name. Dropdown columns go through SetSafeValue and text columns are copied as is.
    ''' </summary>
    Private Sub GetAssetDetail(ByVal strAssetName As String)
        Dim ds As DataSet = New DataSet
        Dim i As Integer = 0
        Dim fi As FileInfo
        Dim strFile As String = Server.MapPath(".") & "\Bin\AssetDetails.xml"
        fi = New FileInfo(strFile)
        If fi.Exists = True Then
            ds.ReadXml(strFile)
            'Name column: 0
            'Field 2 column: 1
            'Field 3 column: 2
            'Field 4 column: 3
            'Field 5 column: 4
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If ds.Tables(0).Rows(i).Item(0) = strAssetName Then
                    Me.SetSafeValue(Me.ddlAssetField2, ds.Tables(0).Rows(i).Item(1))
                    Me.SetSafeValue(Me.ddlAssetField3, ds.Tables(0).Rows(i).Item(2))
                    Me.txtAssetField4.Text = ds.Tables(0).Rows(i).Item(3)
                    Me.txtAssetField5.Text = ds.Tables(0).Rows(i).Item(4)
                    Exit For
                End If
            Next
        End If
        fi = Nothing
    End Sub

    ''' <summary>
    ''' Builds the request document: a processing instruction, then a SupportRequest root holding
    ''' Operation, Parameter1 and Parameter2 followed by all the case fields.
    ''' </summary>
    Protected Sub CreateXMLRequest(ByVal strOperationKeyword As String, ByVal strValue1 As String, Optional ByVal strvalue2 As String = "")
        Dim xmlNode As XmlNode
        Dim elem As XmlElement
        Dim xml As New XmlDocument

        ' The declaration must be appended before the root element, because an XmlDocument keeps
        ' children in order and the declaration has to come first.
        xml.AppendChild(xml.CreateProcessingInstruction("xml", "version=""1.0"""))
        elem = xml.CreateElement("SupportRequest")

        With elem
            'Add child element "Operation" 
            xmlNode = .AppendChild(xml.CreateElement("Operation"))
            xmlNode.InnerText = strOperationKeyword

            'Add child element "Parameter1" 
            xmlNode = .AppendChild(xml.CreateElement("Parameter1"))
            xmlNode.InnerText = strValue1

            'Add child element "Parameter2" 
            xmlNode = .AppendChild(xml.CreateElement("Parameter2"))
            xmlNode.InnerText = strvalue2
        End With

        ' Case fields are appended while the root is still detached. It becomes the document
        ' element on the next line, so all children come out in the order added.
        WriteSupportCaseXML(xml, elem)
        xml.AppendChild(elem)
        ' The name uses the current time with "/", ":" and spaces turned into dots. Its exact form
        ' depends on the server's date format and has one-second resolution.
        xml.Save(Server.MapPath(".") & "\Temp\" & "SupportRequest_" & Replace(Replace(Replace(CStr(Now()), "/", "."), ":", "."), " ", ".") & ".xml")

        xml = Nothing
        elem = Nothing
        xmlNode = Nothing
    End Sub

    ''' <summary>
    ''' Appends one child element per form field in a fixed order. A dropdown left on its
    ''' placeholder produces an empty element rather than a missing one.
    ''' </summary>
    Public Sub WriteSupportCaseXML(ByRef objXMLDoc As XmlDocument, ByRef objParent As XmlElement)
        Dim xmlN As XmlNode
        Dim strAsset As String
        Dim strCallerEmail As String

        With objParent
            'Add child element "Origin" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("Origin"))
            ' Origin is written without a placeholder check, so choosing the placeholder writes
            ' its text.
            xmlN.InnerText = Me.ddlOrigin.SelectedItem.Text

            'Add child element "CaseAuthor" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("CaseAuthor"))
            xmlN.InnerText = Me.lblTechnicianEmail.Text

            'Add child element "ProblemCategory" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("ProblemCategory"))
            If Me.ddlProblemCategory.SelectedIndex > 0 Then
                xmlN.InnerText = Me.ddlProblemCategory.SelectedItem.Text
            End If

            'Add child element "ProblemType" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("ProblemType"))
            If Me.ddlProblemType.SelectedIndex > 0 Then
                xmlN.InnerText = Me.ddlProblemType.SelectedItem.Text
            End If

            ' In existing mode the asset name comes from the dropdown, blank if still on the
            ' placeholder; in new mode it comes from the typed name.
            If Me.ddlAsset.SelectedIndex = 0 Then
                If ddlAssetName.SelectedIndex > 0 Then
                    strAsset = Me.ddlAssetName.SelectedItem.Text
                Else
                    strAsset = ""
                End If
            Else
                strAsset = Me.txtAssetName.Text
            End If
            xmlN = .AppendChild(objXMLDoc.CreateElement("AssetName"))
            xmlN.InnerText = strAsset

            'Add child element "AssetField2" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("AssetField2"))
            If Me.ddlAssetField2.SelectedIndex > 0 Then
                xmlN.InnerText = Me.ddlAssetField2.SelectedItem.Text
            End If

            'Add child element "AssetField3" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("AssetField3"))
            If Me.ddlAssetField3.SelectedIndex > 0 Then
                xmlN.InnerText = Me.ddlAssetField3.SelectedItem.Text
            End If

            'Add child element "AssetField4" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("AssetField4"))
            xmlN.InnerText = Me.txtAssetField4.Text

            'Add child element "AssetField5" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("AssetField5"))
            xmlN.InnerText = Me.txtAssetField5.Text

            'Add child element "CallerName" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("CallerName"))
            xmlN.InnerText = Me.txtCallerName.Text

            ' Follows the same rule as the asset name: index 0 of the caller mode list reads the
            ' email dropdown, any other index reads the typed email.
            If Me.ddlCaller.SelectedIndex = 0 Then
                If Me.ddlCallerEmail.SelectedIndex > 0 Then
                    strCallerEmail = Me.ddlCallerEmail.SelectedItem.Text
                Else
                    strCallerEmail = ""
                End If
            Else
                strCallerEmail = Me.txtCallerEmail.Text
            End If
            'Add child element "CallerEmail" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("CallerEmail"))
            xmlN.InnerText = strCallerEmail

            'Add child element "CallerAddress" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("CallerAddress"))
            xmlN.InnerText = Me.txtCallerAddress.Text
            'Add child element "CallerMobile" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("CallerMobile"))
            xmlN.InnerText = Me.txtCallerMobile.Text
            'Add child element "CallerCompany" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("CallerCompany"))
            xmlN.InnerText = Me.txtCallerCompany.Text
            'Add child element "CallerPhone" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("CallerPhone"))
            xmlN.InnerText = Me.txtCallerPhone.Text

            'Add child element "CallerDepartment" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("CallerDepartment"))
            If Me.ddlCallerDepartment.SelectedIndex > 0 Then
                xmlN.InnerText = Me.ddlCallerDepartment.SelectedItem.Text
            End If

            xmlN = .AppendChild(objXMLDoc.CreateElement("MyField1"))
            xmlN.InnerText = Me.txtMyField1.Text

            xmlN = .AppendChild(objXMLDoc.CreateElement("MyField2"))
            xmlN.InnerText = Me.txtMyField2.Text

            xmlN = .AppendChild(objXMLDoc.CreateElement("MyField3"))
            xmlN.InnerText = Me.txtMyField3.Text

            xmlN = .AppendChild(objXMLDoc.CreateElement("MyField4"))
            If Me.ddlMyField4.SelectedIndex > 0 Then
                xmlN.InnerText = Me.ddlMyField4.SelectedItem.Text
            End If

            xmlN = .AppendChild(objXMLDoc.CreateElement("MyField5"))
            If Me.ddlMyField5.SelectedIndex > 0 Then
                xmlN.InnerText = Me.ddlMyField5.SelectedItem.Text
            End If

            xmlN = .AppendChild(objXMLDoc.CreateElement("MyField6"))
            If Me.ddlMyField6.SelectedIndex > 0 Then
                xmlN.InnerText = Me.ddlMyField6.SelectedItem.Text
            End If

            xmlN = .AppendChild(objXMLDoc.CreateElement("MyField7"))
            xmlN.InnerText = Me.txtMyField7.Text

            xmlN = .AppendChild(objXMLDoc.CreateElement("MyField8"))
            xmlN.InnerText = Me.txtMyField8.Text

            xmlN = .AppendChild(objXMLDoc.CreateElement("MyField9"))
            xmlN.InnerText = Me.txtMyField9.Text

            xmlN = .AppendChild(objXMLDoc.CreateElement("MyField10"))
            xmlN.InnerText = Me.txtMyField10.Text

            '-----------------------------------------------------------------------------------------------
            'Add child element "SLA" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("SLA"))
            If Me.ddlSLA.SelectedIndex > 0 Then
                xmlN.InnerText = Me.ddlSLA.SelectedItem.Text
            End If

            'Add child element "DueDateSLA" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("DueDateSLA"))
            ' Boolean.ToString writes "True" or "False".
            xmlN.InnerText = CStr(Me.chkSetDueDateSLA.Checked)

            'Add child element "DueDate" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("DueDate"))
            ' The due date is written with DateToString so StringToDate can read it back.
            xmlN.InnerText = DateToString(Me.calDueDate.SelectedDate)
            '-----------------------------------------------------------------------------------------------
            'Add child element "Technicians" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("Technicians"))
            ' When AllowMultipleTechnicians is "1", the typed list is used one name per line,
            ' joined with "/". Lines "a" and "b" become "a/b". Otherwise the dropdown choice is
            ' used, or blank on the placeholder.
            Dim strAllowMultipleTechnicians As String = ConfigurationManager.AppSettings("AllowMultipleTechnicians")
            If strAllowMultipleTechnicians = "1" Then
                xmlN.InnerText = Replace(Me.txtTechnicianList.Text, vbCrLf, "/")
            ElseIf Me.ddlTechnicians.SelectedIndex > 0 Then
                xmlN.InnerText = Me.ddlTechnicians.SelectedItem.Text
            Else
                xmlN.InnerText = ""
            End If

            'Add child element "Subject" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("Subject"))
            xmlN.InnerText = Me.txtSubject.Text

            'Add child element "Description" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("Description"))
            xmlN.InnerText = Me.oEdit1.Text

            'Add child element "Attachments" 
            xmlN = .AppendChild(objXMLDoc.CreateElement("Attachments"))

            Dim i As Integer
            Dim strFile As String
            Dim fi As FileInfo
            Dim allDocName As String = ""
            ' The hidden field holds attachment names separated by CR LF.
            FromString(Me.HiddenField1.Value)
            If dicList.Count > 0 Then
                For i = 0 To dicList.Count - 1
                    ' Only names whose file exists in the Temp folder are kept, joined with "/".
                    ' If "x.doc" and "y.pdf" are listed but only "y.pdf" exists, the element holds
                    ' "y.pdf".
                    strFile = Server.MapPath(".") & "\Temp\" & dicList(i)
                    fi = New FileInfo(strFile)
                    If fi.Exists Then
                        If allDocName = "" Then
                            allDocName = CStr(dicList(i))
                        Else
                            allDocName = allDocName & "/" & dicList(i)
                        End If
                    End If
                    fi = Nothing
                Next i
                ' With an empty list, this line is not reached and Attachments stays empty.
                xmlN.InnerText = allDocName
            End If
        End With
    End Sub

    Protected Sub Page_Unload(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Unload
        ' Drops the list when the page instance is finished; no code on this page reads it after
        ' unload.
        dicList = Nothing
    End Sub

    ''' <summary>
    ''' Writes year, month, day, hour and minute separated by tabs, without zero padding. A calendar
    ''' date at midnight gives 0 for both hour and minute.
    ''' </summary>
    Public Function DateToString(ByVal dt As DateTime) As String
        Return Year(dt) & vbTab & Month(dt) & vbTab & [Day](dt) & vbTab & Hour(dt) & vbTab & Minute(dt)
    End Function

    ''' <summary>
    ''' Reads dates in any form IsDate accepts, or else the tab-separated form that DateToString
    ''' writes.
    ''' </summary>
    Public Function StringToDate(ByVal strDate As String) As DateTime
        If IsDate(strDate) Then
            StringToDate = CDate(strDate)
        Else
            Dim dateArray() As String
            dateArray = Split(strDate, vbTab)
            ' Fewer than three tab-separated parts fall back to the current time. Otherwise the
            ' parts are read as year, month, day, hour and minute, with seconds set to 0.
            If UBound(dateArray) > 1 Then
                StringToDate = CDate(CStr(DateSerial(CInt(dateArray(0)), CInt(dateArray(1)), CInt(dateArray(2)))) & " " & CStr(TimeSerial(CInt(dateArray(3)), CInt(dateArray(4)), 0)))
            Else
                StringToDate = Now
            End If
        End If
    End Function

End Class

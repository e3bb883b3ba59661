' Lets a signed-in customer file a support request and saves it as an XML file. On first load the
' page takes the customer email from session, fills drop-down lists from XML files in the Bin
' folder, and shows or hides the asset and custom field sections according to app settings. Change
' handlers refill problem types for the chosen category, switch between picking an existing asset
' and describing a new one, and list related knowledge base links. On submit, CreateXMLRequest
' builds a SupportRequest document, WriteSupportCaseXML adds one element per form field and the
' attachment list, and the file is saved under Temp with a time-based name.
Imports System.Configuration.ConfigurationManager
Imports System.IO
Imports System.Web.UI.WebControls
Imports System.Xml

Partial Public Class _newCase
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Attachment names that FromString splits out of the hidden field. Being a page field, it
    ''' starts empty on each request, and FromString only appends, so a second call in the same
    ''' request would add the names again.
    ''' </summary>
    Dim dicList As New ArrayList

    ''' <summary>
    ''' Text of the placeholder item at index 0 of each list. Later code treats SelectedIndex 0 as
    ''' no choice and writes an empty element.
    ''' </summary>
    Const CHOOSE As String = "--Choose--"
    Const CASESOURCE As String = "Web Form"

    Protected Sub ddlProblemCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ddlProblemCategory.Enabled = True
        ' Trimmed category text is passed because fillProblemType compares it with the XML value
        ' as a whole string.
        fillProblemType(ddlProblemCategory.SelectedItem.Text.Trim)
    End Sub

    ''' <summary>
    ''' Rebuilds the problem type list: the placeholder first, then the first column of each row
    ''' whose second column equals the category, in file order. If ProblemTypes.xml is missing, only
    ''' the placeholder remains and Enabled keeps its previous value.
    ''' </summary>
    Private Sub fillProblemType(ByVal strCategory As String)
        Dim ds As DataSet
        Dim i As Integer = 0
        ddlProblemType.Items.Clear()
        ' First add the [Choose] option
        Dim ddl As ListItem = New ListItem
        ddl.Text = CHOOSE
        ddlProblemType.Items.Add(ddl)
        ' Then add the list of problem types depending on the selected category
        Dim s As String = Server.MapPath(".") & "\Bin\ProblemTypes.xml"
        Dim objFile As New FileInfo(s)
        If objFile.Exists = True Then
            ds = New DataSet
            ds.ReadXml(s)
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If ds.Tables(0).Rows(i).Item(1) = strCategory Then
                    ddl = New ListItem
                    ddl.Text = ds.Tables(0).Rows(i).Item(0)
                    ddlProblemType.Items.Add(ddl)
                End If
            Next
            ' Enabled depends on the file's total row count, not on matches. For example, a file
            ' with 5 rows and none for this category still enables a list holding only the
            ' placeholder.
            If ds.Tables(0).Rows.Count > 0 Then
                ddlProblemType.Enabled = True
            Else
                ddlProblemType.Enabled = False
            End If
        End If
        objFile = Nothing
    End Sub

    ''' <summary>
    ''' All setup runs only on the first request. Postbacks keep list contents and visibility
    ''' through view state, so nothing here is repeated.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not (IsPostBack) Then
            ' If there is no session, redirect to login page
            If Session("CustomerSession") Is Nothing Then
                ' Redirect ends the request, so the lists below are never filled for a visitor
                ' without a session.
                Response.Redirect("login.aspx")
            Else
                ' The hidden label carries the email to WriteSupportCaseXML, which writes it as
                ' CallerEmail.
                lblCustomerEmail.Text = CType((Session("CustomerSession")), String)
            End If
            lblCustomerEmail.Visible = False

            ' Fill problem categories drop down list
            fillDropDownFields(ddlProblemCategory, "ProblemCategories.xml")

            ' Fill asset dropdown list
            fillDropDownFields(ddlAssetName, "AssetDetails.xml")
            ' Each list gets the placeholder plus the first column of every row in its file. A
            ' missing file leaves the list empty, with no placeholder.
            fillDropDownFields(ddlAssetField2, "AssetField2List.xml")
            fillDropDownFields(ddlAssetField3, "AssetField3List.xml")

            ' Fill MyFields 4 to 6
            fillDropDownFields(ddlMyField4, "MyField4List.xml")
            fillDropDownFields(ddlMyField5, "MyField5List.xml")
            fillDropDownFields(ddlMyField6, "MyField6List.xml")

            ' Show asset fields
            If AppSettings("ShowAssetFields") = "1" Then
                ' Set Asset Fields titles
                SetAssetFieldsCaption()
                ' Starts in existing-asset mode, which matches ddlAsset at index 0 and the first
                ' branch of WriteSupportCaseXML.
                ShowAssetFields(False)
                tableAsset.Visible = True
            Else
                tableAsset.Visible = False
            End If

            ' Display custom fields
            If AppSettings("ShowMyFields") = "1" Then
                ' Set Custom Fields titles
                SetCustomFieldsCaption()
                TableMyFields.Visible = True
            Else
                TableMyFields.Visible = False
            End If


        End If
    End Sub

    ''' <summary>
    ''' A title key missing from appSettings yields Nothing, and the label then shows empty text.
    ''' </summary>
    Protected Sub SetCustomFieldsCaption()
        lblMyField1.Text = AppSettings("MyField1Title")
        lblMyField2.Text = AppSettings("MyField2Title")
        lblMyField3.Text = AppSettings("MyField3Title")
        lblMyField4.Text = AppSettings("MyField4Title")
        lblMyField5.Text = AppSettings("MyField5Title")
        lblMyField6.Text = AppSettings("MyField6Title")
        lblMyField7.Text = AppSettings("MyField7Title")
        lblMyField8.Text = AppSettings("MyField8Title")
        lblMyField9.Text = AppSettings("MyField9Title")
        lblMyField10.Text = AppSettings("MyField10Title")
    End Sub

    ''' <summary>
    ''' Items are cleared only on the first request. The placeholder goes in only when the file
    ''' exists, so a missing file gives a list with no items and SelectedIndex -1, which
    ''' WriteSupportCaseXML treats as no choice.
    ''' </summary>
    Private Sub fillDropDownFields(ByRef ddl As DropDownList, ByVal strXMLName As String)
        Dim ds As DataSet
        Dim i As Integer = 0
        If IsPostBack = False Then
            ddl.Items.Clear()
        End If
        Dim newlistitem As ListItem
        ' Files are looked up in the Bin folder under the current page's directory.
        Dim s As String = Server.MapPath(".") & "\Bin\" & strXMLName
        Dim objFile As New FileInfo(s)
        If objFile.Exists = True Then
            ds = New DataSet
            ds.ReadXml(s)
            newlistitem = New ListItem
            newlistitem.Text = CHOOSE
            ddl.Items.Add(newlistitem)
            For i = 0 To ds.Tables(0).Rows.Count - 1
                newlistitem = New ListItem
                newlistitem.Text = ds.Tables(0).Rows(i).Item(0)
                ddl.Items.Add(newlistitem)
            Next
        End If
        objFile = Nothing
    End Sub

    ''' <summary>
    ''' The subject is checked before the description, so only the first missing field is reported.
    ''' Whitespace-only input counts as missing.
    ''' </summary>
    Sub btnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit.Click
        Dim exp As Exception

        Try
            ' Verify fields
            If Trim(txtSubject.Text) = "" Then
                lblCaseWarning.Text = "Please specify a subject for the support request!"
                lblCaseWarning.Visible = True
                Exit Sub
            End If
            If Trim(oEdit1.Text) = "" Then
                lblCaseWarning.Text = "Please describe the problem!"
                lblCaseWarning.Visible = True
                Exit Sub
            End If

            ' Any exception while building or saving the request is caught by the Catch. The
            ' user then stays on the page and a warning is shown.
            CreateXMLRequest("SCO_NEWCASE")
            ' Response.Redirect ends the request by raising ThreadAbortException. The Catch
            ' below receives it without a warning, but the runtime raises it again, so the
            ' redirect still takes place.
            Response.Redirect("Confirmation.aspx?mode=2")
        Catch exp
            If Not TypeOf exp Is System.Threading.ThreadAbortException Then
                lblCaseWarning.Text = "The support request could not be saved. Please try again."
                lblCaseWarning.Visible = True
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Splits on the separator with no limit and skips empty pieces. For example, "a.txt", CRLF,
    ''' CRLF, "b.txt", CRLF adds two names. An empty string adds nothing.
    ''' </summary>
    Public Sub FromString(ByVal JoinedList As String, Optional ByVal strSeparator As String = vbCrLf)
        If JoinedList <> "" Then
            Dim List As Object
            List = Split(JoinedList, strSeparator, -1)
            Dim o As Object
            For Each o In List
                If CStr(o) <> "" Then
                    dicList.Add(CStr(o))
                End If
            Next o
        End If
    End Sub

    ''' <summary>
    ''' Fields 2 and 3 caption the drop-downs, while fields 4 and 5 caption the text boxes.
    ''' </summary>
    Protected Sub SetAssetFieldsCaption()
        lblAssetField2.Text = AppSettings("AssetField2Title")
        lblAssetField3.Text = AppSettings("AssetField3Title")
        lblAssetField4.Text = AppSettings("AssetField4Title")
        lblAssetField5.Text = AppSettings("AssetField5Title")
    End Sub

    ''' <summary>
    ''' Switches between two modes. False shows only the existing-asset list and its label. True
    ''' shows only the four new-asset controls and their labels.
    ''' </summary>
    Protected Sub ShowAssetFields(ByVal blnNew As Boolean)
        ddlAssetName.Visible = Not (blnNew)
        lblAssetName.Visible = Not (blnNew)
        ddlAssetField2.Visible = blnNew
        ddlAssetField3.Visible = blnNew
        txtAssetField4.Visible = blnNew
        txtAssetField5.Visible = blnNew
        lblAssetField2.Visible = blnNew
        lblAssetField3.Visible = blnNew
        lblAssetField4.Visible = blnNew
        lblAssetField5.Visible = blnNew
    End Sub

    Protected Sub ddlAsset_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlAsset.SelectedIndexChanged
        SetAssetFieldsCaption()
        ' Index 0 means pick an existing asset. Any other index means enter a new asset, and
        ' WriteSupportCaseXML uses the same split.
        If ddlAsset.SelectedIndex = 0 Then
            ' Selecting "--Choose--", load assets dropdown
            ShowAssetFields(False)
            Exit Sub
        Else
            ' Selecting "New", load asset fields
            ShowAssetFields(True)
        End If
    End Sub

    ''' <summary>
    ''' Builds the request document. Operation holds the keyword, and Parameter1 and Parameter2 are
    ''' always empty. WriteSupportCaseXML then appends the form fields after them, so the field
    ''' elements follow these three in the saved file.
    ''' </summary>
    Protected Sub CreateXMLRequest(ByVal strOperationKeyword As String)
        Dim newElem As XmlNode
        Dim objParent As XmlElement
        Dim objXMLDoc As New System.Xml.XmlDocument
        Dim pi As XmlProcessingInstruction

        ' Create and insert a processing instruction

        pi = objXMLDoc.CreateProcessingInstruction("xml", "version=""1.0""")
        ' Appended before the root element so it is the first node of the saved file.
        objXMLDoc.AppendChild(pi)

        ' Make and append the root node.

        objParent = objXMLDoc.CreateElement("SupportRequest")

        With objParent

            ' Create and set the "Operation" node.
            newElem = .AppendChild(objXMLDoc.CreateElement("Operation"))
            newElem.InnerText = strOperationKeyword

            newElem = .AppendChild(objXMLDoc.CreateElement("Parameter1"))
            newElem.InnerText = ""

            newElem = .AppendChild(objXMLDoc.CreateElement("Parameter2"))
            newElem.InnerText = ""

        End With

        ' Save to disk
        WriteSupportCaseXML(objXMLDoc, objParent)
        ' The root is already attached by WriteSupportCaseXML. Appending a node that is already in
        ' the tree moves it rather than copying it, so the document still has one root.
        objXMLDoc.AppendChild(objParent)
        ' The current date and time are formatted by the server culture, and slashes, colons and
        ' spaces are replaced by dots so the text can be used as a file name.
        objXMLDoc.Save(Server.MapPath(".") & "\Temp\SupportRequest_" _
            & Replace(Replace(Replace(Now(), "/", "."), ":", "."), " ", ".") & ".xml")

        objXMLDoc = Nothing
        objParent = Nothing
        newElem = Nothing
    End Sub

    ''' <summary>
    ''' Appends elements in a fixed order whether or not a section is shown. For lists, text is
    ''' written only when SelectedIndex is above 0, so the placeholder or an empty list gives an
    ''' empty element.
    ''' </summary>
    Public Sub WriteSupportCaseXML(ByRef objXMLDoc As XmlDocument, ByRef objParent As XmlElement)
        With objParent

            ' Problem Category
            Dim NewElem As XmlNode
            NewElem = .AppendChild(objXMLDoc.createelement("ProblemCategory"))
            If ddlProblemCategory.SelectedIndex > 0 Then
                NewElem.InnerText = ddlProblemCategory.SelectedItem.Text.Trim
            End If

            ' Problem Type
            NewElem = .AppendChild(objXMLDoc.createelement("ProblemType"))
            If ddlProblemType.SelectedIndex > 0 Then
                NewElem.InnerText = ddlProblemType.SelectedItem.Text.Trim
            End If

            ' Asset Type: Choose or new
            NewElem = .AppendChild(objXMLDoc.createelement("AssetType"))
            If ddlAsset.SelectedIndex > 0 Then
                ' Stores the selected index as text, for example "1", not the item text.
                NewElem.InnerText = ddlAsset.SelectedIndex
            End If

            ' Asset fields
            Dim strAsset2Type, strAsset3Type, strAsset4Type, strAsset5Type, strAsset6Name As String
            ' Either branch writes all five asset elements. Existing mode fills only AssetName.
            ' New mode fills fields 2 to 5 and leaves AssetName empty.
            If ddlAsset.SelectedIndex = 0 Then
                ' If "Choose" is selected, read the asset from the asset list
                strAsset2Type = ""
                strAsset3Type = ""
                strAsset4Type = ""
                strAsset5Type = ""

                ' Asset Name
                strAsset6Name = ""
                If ddlAssetName.SelectedIndex > 0 Then
                    strAsset6Name = ddlAssetName.SelectedItem.Text.Trim
                End If
            Else
                ' If "New" is selected, read fields from the corresponding controls

                ' Asset Field 2
                strAsset2Type = ""
                If ddlAssetField2.SelectedIndex > 0 Then
                    strAsset2Type = ddlAssetField2.SelectedItem.Text.Trim
                End If

                ' Asset Field 3
                strAsset3Type = ""
                If ddlAssetField3.SelectedIndex > 0 Then
                    strAsset3Type = ddlAssetField3.SelectedItem.Text.Trim
                End If

                ' Text box values are copied as typed, without trimming.
                strAsset4Type = txtAssetField4.Text
                strAsset5Type = txtAssetField5.Text

                strAsset6Name = ""
            End If

            NewElem = .AppendChild(objXMLDoc.createelement("AssetName"))
            NewElem.InnerText = strAsset6Name
            NewElem = .AppendChild(objXMLDoc.createelement("AssetField2"))
            NewElem.InnerText = strAsset2Type
            NewElem = .AppendChild(objXMLDoc.createelement("AssetField3"))
            NewElem.InnerText = strAsset3Type
            NewElem = .AppendChild(objXMLDoc.createelement("AssetField4"))
            NewElem.InnerText = strAsset4Type
            NewElem = .AppendChild(objXMLDoc.createelement("AssetField5"))
            NewElem.InnerText = strAsset5Type

            NewElem = .AppendChild(objXMLDoc.createelement("CallerEmail"))
            NewElem.InnerText = lblCustomerEmail.Text
            NewElem = .AppendChild(objXMLDoc.createelement("Subject"))
            NewElem.InnerText = txtSubject.Text
            NewElem = .AppendChild(objXMLDoc.createelement("Description"))
            NewElem.InnerText = oEdit1.Text

            ' Custom fields
            NewElem = .AppendChild(objXMLDoc.createelement("MyField1"))
            NewElem.InnerText = txtMyField1.Text
            NewElem = .AppendChild(objXMLDoc.createelement("MyField2"))
            NewElem.InnerText = txtMyField2.Text
            NewElem = .AppendChild(objXMLDoc.createelement("MyField3"))
            NewElem.InnerText = txtMyField3.Text
            NewElem = .AppendChild(objXMLDoc.createelement("MyField4"))
            If ddlMyField4.SelectedIndex > 0 Then
                ' Custom list values are written untrimmed, unlike the problem and asset lists.
                NewElem.InnerText = ddlMyField4.SelectedItem.Text
            End If
            NewElem = .AppendChild(objXMLDoc.createelement("MyField5"))
            If ddlMyField5.SelectedIndex > 0 Then
                NewElem.InnerText = ddlMyField5.SelectedItem.Text
            End If
            NewElem = .AppendChild(objXMLDoc.createelement("MyField6"))
            If ddlMyField6.SelectedIndex > 0 Then
                NewElem.InnerText = ddlMyField6.SelectedItem.Text
            End If

            NewElem = .AppendChild(objXMLDoc.createelement("MyField7"))
            NewElem.InnerText = txtMyField7.Text
            NewElem = .AppendChild(objXMLDoc.createelement("MyField8"))
            NewElem.InnerText = txtMyField8.Text
            NewElem = .AppendChild(objXMLDoc.createelement("MyField9"))
            NewElem.InnerText = txtMyField9.Text
            NewElem = .AppendChild(objXMLDoc.createelement("MyField10"))
            NewElem.InnerText = txtMyField10.Text

            ' Attachments
            NewElem = .AppendChild(objXMLDoc.createelement("Attachments"))
            Dim strAttachments As String = ""
            ' Fills dicList from the CRLF-joined names that the page puts in the hidden field.
            FromString(HiddenField1.Value, vbCrLf)
            If dicList.Count > 0 Then
                Dim j As Integer = 0
                Dim s As String
                ' GetFullPath normalizes the folder, which ends with a backslash, so it can serve
                ' as a prefix for the check below.
                Dim strTempFolder As String = Path.GetFullPath(Server.MapPath(".") & "\Temp\")

                For j = 0 To dicList.Count - 1
                    s = Path.GetFullPath(strTempFolder & dicList.Item(j))
                    Dim objFile = New FileInfo(s)
                    ' A name is kept only if its resolved path is still under Temp and the file
                    ' exists. For example, "..\x.txt" resolves outside Temp and is dropped. Kept
                    ' names are joined with "/", giving "a.txt/b.png".
                    If s.StartsWith(strTempFolder, StringComparison.OrdinalIgnoreCase) AndAlso objFile.Exists = True Then
                        If strAttachments = "" Then
                            strAttachments = dicList.Item(j)
                        Else
                            strAttachments = CStr(strAttachments & "/" & dicList.Item(j))
                        End If
                    End If
                    objFile = Nothing
                Next
                ' Set only when at least one name was listed. Otherwise the Attachments element
                ' stays empty.
                NewElem.InnerText = strAttachments
            End If

        End With

        ' Add parent node to XML document
        objXMLDoc.AppendChild(objParent)
    End Sub

    ''' <summary>
    ''' Reads Data_ plus the category text from Bin, and links each row whose second column matches
    ''' the problem type, ignoring case. The link text is the first column and the id is the fourth.
    ''' Any exception is swallowed, and a missing file also leaves spanKBs unchanged.
    ''' </summary>
    Private Sub listArticles()
        Dim strArticles As String = ""
        Dim ds As DataSet
        Dim i As Integer = 0
        ' The category text is used untrimmed. If the placeholder is selected, the name becomes
        ' Data_--Choose--.xml.
        Dim s As String = Server.MapPath(".") & "\Bin\Data_" & ddlProblemCategory.SelectedItem.Text & ".xml"
        Try
            Dim objFile As New FileInfo(s)
            If objFile.Exists = True Then
                ds = New DataSet
                ds.ReadXml(s)
                Dim newTable As String = ""
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    If UCase(ds.Tables(0).Rows(i).Item(1)) = UCase(ddlProblemType.SelectedItem.Text) Then
                        newTable = ds.Tables(0).Rows(i).Item(0)
                        strArticles = strArticles & "<br><img src='images\kb.gif'>&nbsp;<a target=""_blank"" href='ShowKB.aspx?category=" & WebFriendlyEncode( _
                            ddlProblemCategory.SelectedItem.Text) & "&type=" & WebFriendlyEncode(ds.Tables(0).Rows(i).Item(1)) & "&id=" & ds.Tables(0).Rows(i).Item(3) & " '>" & newTable & "</a>"
                    End If
                Next
                ' With no matches, InnerHtml becomes empty but the span is still made visible.
                If strArticles <> "" Then
                    strArticles = "<br><b>Related articles on the selected problems:</b>" & strArticles
                End If
                spanKBs.InnerHtml = strArticles
                spanKBs.Visible = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Protected Sub ddlProblemType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlProblemType.SelectedIndexChanged
        listArticles()
    End Sub

    ''' <summary>
    ''' Percent-encodes selected characters for query strings. "%" is replaced first, so the "%"
    ''' added by later replacements is not encoded again. For example, "A&amp;B C" becomes
    ''' "A%26B%20C", while replacing "%" last would turn "%26" into "%2526".
    ''' </summary>
    Protected Function WebFriendlyEncode(ByVal strRawMessage As String) As String
        Dim strTempMsg As String = ""
        strTempMsg = Replace(strRawMessage, "%", "%25")
        strTempMsg = Replace(strTempMsg, ";", "%3B")
        strTempMsg = Replace(strTempMsg, "?", "%3F")
        strTempMsg = Replace(strTempMsg, "/", "%2F")
        strTempMsg = Replace(strTempMsg, ":", "%3A")
        strTempMsg = Replace(strTempMsg, "$", "%24")
        strTempMsg = Replace(strTempMsg, ",", "%2C")
        strTempMsg = Replace(strTempMsg, "<", "%3C")
        strTempMsg = Replace(strTempMsg, ">", "%3E")
        strTempMsg = Replace(strTempMsg, "~", "%7E")
        strTempMsg = Replace(strTempMsg, "&", "%26")
        strTempMsg = Replace(strTempMsg, "+", "%2B")
        strTempMsg = Replace(strTempMsg, "#", "%23")
        strTempMsg = Replace(strTempMsg, "=", "%3D")
        strTempMsg = Replace(strTempMsg, " ", "%20")
        strTempMsg = Replace(strTempMsg, "'", "%27")

        Return strTempMsg
    End Function

End Class

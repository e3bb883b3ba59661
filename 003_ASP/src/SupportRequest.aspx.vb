' A support-request web form that fills its drop-down lists from XML files under Bin on first load
' and, on submit, writes the entered fields as an XML file under Temp before redirecting to a
' confirmation page. Choosing a problem category rebuilds the problem-type list from
' ProblemTypes.xml, and choosing a problem type lists knowledge-base links read from
' Data_<category>.xml. btnSubmit_Click calls CreateXMLRequest, which adds the header elements and
' then hands the same document to WriteSupportCaseXML for the form fields and attachments.
' Attachment names arrive in HiddenField1 and are collected in the page-level dicList before each
' one is checked against the Temp folder.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.IO
Imports System.Xml

Partial Class _SupportRequest
   Inherits System.Web.UI.Page
   Implements System.Web.SessionState.IRequiresSessionState

   ''' <summary>
   ''' Attachment file names for the current request, filled by FromString from the hidden field. A
   ''' new page instance is created per request, so the list starts empty each time.
   ''' </summary>
   Dim dicList As ArrayList = New ArrayList()

   ''' <summary>
   ''' Placeholder always inserted at index 0, which is why every reader of a drop-down treats
   ''' SelectedIndex &gt; 0 as a real choice.
   ''' </summary>
   Const CHOOSE As String = "--Choose--"
   Const CASESOURCE As String = "Web Form"

   Protected Sub ddlProblemCategory_SelectedIndexChanged(sender As Object, e As EventArgs)

      ddlProblemCategory.Enabled = True
      ' The trimmed text is compared exactly against column 1 of ProblemTypes.xml, so a stored
      ' category with extra spaces will not match.
      fillProblemType(ddlProblemCategory.SelectedItem.Text.Trim)

   End Sub

   ''' <summary>
   ''' Rebuilds the problem-type list: clears it, adds the placeholder, then adds column 0 of each
   ''' row whose column 1 equals the category. If the file is missing the list keeps only the
   ''' placeholder and its Enabled state is left as it was.
   ''' </summary>
   Private Sub fillProblemType(ByVal strCategory As String)
      Dim dsList As New DataSet()
      Dim i As Integer = 0
      ddlProblemType.Items.Clear()

      Dim obj As New ListItem()
      obj.Text = CHOOSE
      ddlProblemType.Items.Add(obj)

      Dim strXMLPath As String = Server.MapPath(".") & "\Bin\ProblemTypes.xml"
      Dim infFile As New System.IO.FileInfo(strXMLPath)
      If infFile.Exists() Then
         dsList.ReadXml(strXMLPath)

         For i = 0 To dsList.Tables(0).Rows.Count - 1 Step 1
            ' Late-bound comparison of the cell object with the string, so a stored "Network"
            ' matches only the category text "Network".
            If dsList.Tables(0).Rows(i)(1) = strCategory Then
               obj = New ListItem()
               obj.Text = CStr(dsList.Tables(0).Rows(i)(0))
               ddlProblemType.Items.Add(obj)

            End If
         Next

         ' Enabled follows the total row count of the file rather than the number of matching
         ' rows, so a category with no matches still leaves the list enabled with just the
         ' placeholder.
         If dsList.Tables(0).Rows.Count > 0 Then
            ddlProblemType.Enabled = True
         Else
            ddlProblemType.Enabled = False
         End If

      End If

      infFile = Nothing
   End Sub

   ''' <summary>
   ''' Lists are filled only on the first load; on postbacks their items and selections come back
   ''' from view state, so refilling here would reset the user's choices.
   ''' </summary>
   Protected Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
      If Not IsPostBack Then
         fillDropDownFields(ddlProblemCategory, "ProblemCategories.xml")
         fillDropDownFields(ddlAssetName, "AssetDetails.xml")
         fillDropDownFields(ddlAssetField2, "AssetField2List.xml")
         fillDropDownFields(ddlAssetField3, "AssetField3List.xml")
         fillDropDownFields(ddlMyField4, "MyField4List.xml")
         fillDropDownFields(ddlMyField5, "MyField5List.xml")
         fillDropDownFields(ddlMyField6, "MyField6List.xml")

         ' Only the exact setting "1" shows the section; a missing key or any other value hides
         ' it.
         If System.Configuration.ConfigurationManager.AppSettings("ShowAssetFields") = "1" Then
            SetAssetFieldsCaption()
            ' Starts in existing-asset mode: the asset name picker is shown and the new-asset
            ' fields are hidden.
            ShowAssetFields(False)
            tableAsset.Visible = True
         Else
            tableAsset.Visible = False
         End If

         If System.Configuration.ConfigurationManager.AppSettings("ShowMyFields") = "1" Then
            SetCustomFieldsCaption()
            TableMyFields.Visible = True
         Else
            TableMyFields.Visible = False
         End If

      End If
   End Sub

   ''' <summary>
   ''' Fills a list with the placeholder followed by column 0 of each row of the named XML file in
   ''' Bin. When the file is missing, the list is left cleared and has no placeholder either.
   ''' </summary>
   Private Sub fillDropDownFields(ByRef ddl As DropDownList, ByVal strXMLName As String)
      Dim dsList As New DataSet()
      Dim i As Integer = 0

      If Not IsPostBack Then
         ddl.Items.Clear()
      End If

      Dim obj As ListItem

      Dim strXMLPath As String = Server.MapPath(".") & "\Bin\" & strXMLName
      Dim infFile As New System.IO.FileInfo(strXMLPath)
      If infFile.Exists() Then
         dsList.ReadXml(strXMLPath)
         obj = New ListItem()
         obj.Text = CHOOSE
         ddl.Items.Add(obj)

         For i = 0 To dsList.Tables(0).Rows.Count - 1 Step 1
            obj = New ListItem()
            obj.Text = CStr(dsList.Tables(0).Rows(i)(0))
            ddl.Items.Add(obj)

         Next


      End If

      infFile = Nothing

   End Sub

   ''' <summary>
   ''' The subject and description are checked in order, and the first empty one stops the submit
   ''' with its own warning. Whitespace-only input counts as empty because of Trim.
   ''' </summary>
   Sub btnSubmit_Click(ByVal sender As [Object], ByVal e As EventArgs) Handles btnSubmit.Click
      Try

         'Perform Validation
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

         'Set the XML ok and redirect
         CreateXMLRequest("SCO_NEWSUPPORTREQUEST")

         ' Response.Redirect ends the request by aborting the thread. The runtime raises that
         ' abort again after the empty Catch. Any other exception from CreateXMLRequest skips the
         ' redirect and shows a warning.
         Response.Redirect("Confirmation.aspx?mode=1")
      Catch ex As System.Threading.ThreadAbortException

      Catch ex As Exception
         lblCaseWarning.Text = "The support request could not be saved. Please try again later."
         lblCaseWarning.Visible = True
      End Try
   End Sub 'btnSubmit_Click

   ''' <summary>
   ''' Splits the joined text on the separator (CRLF by default), skips empty pieces and appends the
   ''' rest to dicList. For example, "a.txt", CRLF, CRLF, "b.pdf" adds two names. Empty input adds
   ''' nothing, and the list is never cleared here.
   ''' </summary>
   Public Sub FromString(ByVal JoinedList As String, Optional ByVal strSeparator As String = vbCrLf)
      Dim arrList, l

      If Not JoinedList = "" Then
         arrList = Split(JoinedList, strSeparator)

         For Each l In arrList
            If Not CStr(l) = "" Then
               dicList.Add(CStr(l))
            End If
         Next
      End If
   End Sub

   ''' <summary>
   ''' A missing AppSettings key yields Nothing, which leaves the label with empty text.
   ''' </summary>
   Protected Sub SetCustomFieldsCaption()
      lblMyField1.Text = System.Configuration.ConfigurationManager.AppSettings("MyField1Title")
      lblMyField2.Text = System.Configuration.ConfigurationManager.AppSettings("MyField2Title")
      lblMyField3.Text = System.Configuration.ConfigurationManager.AppSettings("MyField3Title")
      lblMyField4.Text = System.Configuration.ConfigurationManager.AppSettings("MyField4Title")
      lblMyField5.Text = System.Configuration.ConfigurationManager.AppSettings("MyField5Title")
      lblMyField6.Text = System.Configuration.ConfigurationManager.AppSettings("MyField6Title")
      lblMyField7.Text = System.Configuration.ConfigurationManager.AppSettings("MyField7Title")
      lblMyField8.Text = System.Configuration.ConfigurationManager.AppSettings("MyField8Title")
      lblMyField9.Text = System.Configuration.ConfigurationManager.AppSettings("MyField9Title")
      lblMyField10.Text = System.Configuration.ConfigurationManager.AppSettings("MyField10Title")
   End Sub

   Protected Sub SetAssetFieldsCaption()
      lblAssetField2.Text = System.Configuration.ConfigurationManager.AppSettings("AssetField2Title")
      lblAssetField3.Text = System.Configuration.ConfigurationManager.AppSettings("AssetField3Title")
      lblAssetField4.Text = System.Configuration.ConfigurationManager.AppSettings("AssetField4Title")
      lblAssetField5.Text = System.Configuration.ConfigurationManager.AppSettings("AssetField5Title")
   End Sub


   ''' <summary>
   ''' True shows the fields for describing a new asset and hides the existing-asset picker. False
   ''' does the reverse, so exactly one of the two groups is visible.
   ''' </summary>
   Protected Sub ShowAssetFields(ByVal blnNew As Boolean)
      ddlAssetName.Visible = Not blnNew
      lblAssetName.Visible = Not blnNew

      ddlAssetField2.Visible = blnNew
      ddlAssetField3.Visible = blnNew
      txtAssetField4.Visible = blnNew
      txtAssetField5.Visible = blnNew

      lblAssetField2.Visible = blnNew
      lblAssetField3.Visible = blnNew
      lblAssetField4.Visible = blnNew
      lblAssetField5.Visible = blnNew
   End Sub


   ''' <summary>
   ''' Index 0 of ddlAsset selects existing-asset mode. Any other index switches to the new-asset
   ''' fields, and that index is also what WriteSupportCaseXML records as AssetType.
   ''' </summary>
   Protected Sub ddlAsset_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddlAsset.SelectedIndexChanged
      SetAssetFieldsCaption()

      If ddlAsset.SelectedIndex = 0 Then
         ShowAssetFields(False)
      Else
         ShowAssetFields(True)
      End If
   End Sub

   ''' <summary>
   ''' Builds the request document: a SupportRequest root with Operation and empty
   ''' Parameter1/Parameter2 elements, then the form fields via WriteSupportCaseXML. Any failure
   ''' while building or saving propagates to btnSubmit_Click, which then shows its save warning
   ''' instead of redirecting.
   ''' </summary>
   Protected Sub CreateXMLRequest(ByVal strOperationKeyword As String)
      Dim xmlElementSetNext As XmlNode
      Dim xmlDoc As XmlDocument = New XmlDocument()
      ' Adds the XML declaration as a processing instruction ahead of the root element.
      xmlDoc.AppendChild(xmlDoc.CreateProcessingInstruction("xml", "version=""1.0"""))
      Dim objParentElement As XmlElement
      objParentElement = xmlDoc.CreateElement("SupportRequest")

      With objParentElement
         xmlElementSetNext = .AppendChild(xmlDoc.CreateElement("Operation"))
         xmlElementSetNext.InnerText = strOperationKeyword

         xmlElementSetNext = .AppendChild(xmlDoc.CreateElement("Parameter1"))
         xmlElementSetNext.InnerText = ""

         xmlElementSetNext = .AppendChild(xmlDoc.CreateElement("Parameter2"))
         xmlElementSetNext.InnerText = ""

      End With

      WriteSupportCaseXML(xmlDoc, objParentElement)
      xmlDoc.AppendChild(objParentElement)

      ' The file name is the current date-time in the server culture's format, with "/", ":" and
      ' spaces turned into dots. Any other characters in that format stay as they are.
      xmlDoc.Save(Server.MapPath(".") & "\Temp\SupportRequest_" & Replace(Replace(Replace(Now(), "/", "."), ":", "."), " ", ".") & ".xml")

      xmlDoc = Nothing
      objParentElement = Nothing
      xmlElementSetNext = Nothing
   End Sub

   ''' <summary>
   ''' Appends every field element in a fixed order, always creating each element even when its
   ''' value is empty, so the output has the same shape for every request. Drop-downs left on the
   ''' placeholder produce empty elements. Finally attaches the root to the document.
   ''' </summary>
   Public Sub WriteSupportCaseXML(ByRef objXMLDoc As XmlDocument, ByRef objParent As XmlElement)
      Dim xmlElementSetNext As XmlNode
      Dim strXMLAssetField2 As String, strXMLAssetField3 As String, strXMLAssetField4 As String,
         strXMLAssetField5 As String, strXMLAssetName As String

      With objParent

         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("ProblemCategory"))
         If ddlProblemCategory.SelectedIndex > 0 Then
            xmlElementSetNext.InnerText = ddlProblemCategory.SelectedItem.Text.Trim
         End If

         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("ProblemType"))
         If ddlProblemType.SelectedIndex > 0 Then
            xmlElementSetNext.InnerText = ddlProblemType.SelectedItem.Text.Trim
         End If

         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("AssetType"))
         If ddlAsset.SelectedIndex > 0 Then
            ' Stores the numeric index (for example "2"), not the item's text.
            xmlElementSetNext.InnerText = ddlAsset.SelectedIndex
         End If

         ' In existing-asset mode only AssetName carries a value. In new-asset mode only
         ' AssetField2 to AssetField5 do. The other group is written as empty strings.
         If ddlAsset.SelectedIndex = 0 Then
            strXMLAssetField2 = ""
            strXMLAssetField3 = ""
            strXMLAssetField4 = ""
            strXMLAssetField5 = ""
            strXMLAssetName = ""
            If ddlAssetName.SelectedIndex > 0 Then
               strXMLAssetName = ddlAssetName.SelectedItem.Text.Trim
            End If
         Else
            strXMLAssetField2 = ""
            If ddlAssetField2.SelectedIndex > 0 Then
               strXMLAssetField2 = ddlAssetField2.SelectedItem.Text.Trim
            End If

            strXMLAssetField3 = ""
            If ddlAssetField3.SelectedIndex > 0 Then
               strXMLAssetField3 = ddlAssetField3.SelectedItem.Text.Trim
            End If
            strXMLAssetField4 = txtAssetField4.Text
            strXMLAssetField5 = txtAssetField5.Text
            strXMLAssetName = ""
         End If
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("AssetName"))
         xmlElementSetNext.InnerText = strXMLAssetName
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("AssetField2"))
         xmlElementSetNext.InnerText = strXMLAssetField2
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("AssetField3"))
         xmlElementSetNext.InnerText = strXMLAssetField3
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("AssetField4"))
         xmlElementSetNext.InnerText = strXMLAssetField4
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("AssetField5"))
         xmlElementSetNext.InnerText = strXMLAssetField5

         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("CallerName"))
         xmlElementSetNext.InnerText = txtCallerName.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("CallerEmail"))
         xmlElementSetNext.InnerText = txtCallerEmail.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("CallerAddress"))
         xmlElementSetNext.InnerText = txtCallerAddress.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("CallerMobile"))
         xmlElementSetNext.InnerText = txtCallerMobile.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("CallerCompany"))
         xmlElementSetNext.InnerText = txtCallerCompany.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("CallerPhone"))
         xmlElementSetNext.InnerText = txtCallerPhone.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("Subject"))
         xmlElementSetNext.InnerText = txtSubject.Text

         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("MyField1"))
         xmlElementSetNext.InnerText = txtMyField1.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("MyField2"))
         xmlElementSetNext.InnerText = txtMyField2.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("MyField3"))
         xmlElementSetNext.InnerText = txtMyField3.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("MyField4"))
         ' Unlike the category, type and asset lists, these selected texts are not trimmed.
         If ddlMyField4.SelectedIndex > 0 Then
            xmlElementSetNext.InnerText = ddlMyField4.SelectedItem.Text
         End If
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("MyField5"))
         If ddlMyField5.SelectedIndex > 0 Then
            xmlElementSetNext.InnerText = ddlMyField5.SelectedItem.Text
         End If
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("MyField6"))
         If ddlMyField6.SelectedIndex > 0 Then
            xmlElementSetNext.InnerText = ddlMyField6.SelectedItem.Text
         End If
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("MyField7"))
         xmlElementSetNext.InnerText = txtMyField7.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("MyField8"))
         xmlElementSetNext.InnerText = txtMyField8.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("MyField9"))
         xmlElementSetNext.InnerText = txtMyField9.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("MyField10"))
         xmlElementSetNext.InnerText = txtMyField10.Text
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("Description"))
         xmlElementSetNext.InnerText = oEdit1.Text

         ' Left empty when the hidden field holds no names or none of them pass the checks below.
         xmlElementSetNext = .AppendChild(objXMLDoc.CreateElement("Attachments"))
         Dim strAttachment As String = ""
         Dim strFileName As String
         Dim infFile As FileInfo
         'get list of attachments from dictionary list
         FromString(HiddenField1.Value)

         If dicList.Count > 0 Then
            Dim i As Integer
            For i = 0 To dicList.Count - 1 Step 1
               ' Each name is joined onto the Temp path, so a name containing ".." could resolve
               ' elsewhere. The folder check skips such names, and names of files that do not
               ' exist are skipped too. For example, "a.txt", "..\x.txt" and "gone.doc", with only
               ' a.txt present, give "a.txt".
               strFileName = Server.MapPath(".") & "\Temp\" & dicList(i)
               If Not IsInsideFolder(Server.MapPath(".") & "\Temp\", strFileName) Then
                  Continue For
               End If
               infFile = New System.IO.FileInfo(strFileName)
               If infFile.Exists() Then
                  If strAttachment = "" Then
                     strAttachment = dicList(i)
                  Else
                     ' Kept names are joined with "/", for example "a.txt/b.pdf".
                     strAttachment = strAttachment & "/" & dicList(i)
                  End If
               End If
               infFile = Nothing

            Next
            xmlElementSetNext.InnerText = strAttachment
         End If

      End With

      objXMLDoc.AppendChild(objParent)
   End Sub

   ''' <summary>
   ''' Normalizes both paths with GetFullPath and tests a case-insensitive prefix. The trailing
   ''' separator on the base keeps a sibling such as "Temp2\f.txt" from matching "Temp". Any
   ''' exception from resolving a path, such as invalid characters, counts as outside.
   ''' </summary>
   Private Function IsInsideFolder(ByVal strFolder As String, ByVal strPath As String) As Boolean
      Try
         Dim strBase As String = Path.GetFullPath(strFolder)
         If Not strBase.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            strBase = strBase & Path.DirectorySeparatorChar
         End If
         Return Path.GetFullPath(strPath).StartsWith(strBase, StringComparison.OrdinalIgnoreCase)
      Catch ex As Exception
         Return False
      End Try
   End Function

   ''' <summary>
   ''' Lists knowledge-base links for the selected category and problem type. Rows whose column 1
   ''' equals the selected type, ignoring case, produce one link each, with column 0 as the link
   ''' text and column 3 as the id. A missing file or any exception leaves spanKBs as it was.
   ''' </summary>
   Private Sub listArticles()
      Dim dsList As New DataSet()
      Dim i As Integer = 0
      Dim strDefinition As String = ""


      'Display all KB articles of this problem type
      Dim strKBID As String = ""
      Dim strXMLPath As String = Server.MapPath(".") & "\Bin\Data_" & ddlProblemCategory.SelectedItem.Text & ".xml"
      Try
         Dim infFile As New System.IO.FileInfo(strXMLPath)
         If infFile.Exists() Then
            dsList.ReadXml(strXMLPath)
            strDefinition = ""
            strKBID = ""
            For i = 0 To dsList.Tables(0).Rows.Count - 1 Step 1

               If UCase(dsList.Tables(0).Rows(i)(1)) = UCase(ddlProblemType.SelectedItem.Text) Then
                  strKBID = dsList.Tables(0).Rows(i)(0)
                  ' Category and type are percent-encoded for the query string by
                  ' WebFriendlyEncode.
                  strDefinition = strDefinition & "<br><img src='images\kb.gif'>&nbsp;<a target=""_blank"" href='ShowKB.aspx?category=" & WebFriendlyEncode(ddlProblemCategory.SelectedItem.Text) & "&type=" & WebFriendlyEncode(dsList.Tables(0).Rows(i)(1)) & "&id=" & dsList.Tables(0).Rows(i)(3) & " '>" & strKBID & "</a>"
               End If
            Next

            If Not strDefinition = "" Then
               ' The heading is added only when at least one row matched, so no matches renders an
               ' empty span.
               strDefinition = "<br><b>Related articles on the selected problems:</b>" & strDefinition
            End If

            spanKBs.InnerHtml = strDefinition
            spanKBs.Visible = True
         End If
      Catch ex As Exception

      End Try

   End Sub

   ''' <summary>
   ''' Runs after a problem-type change so the link list reflects the new selection.
   ''' </summary>
   Protected Sub ddlProblemType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddlProblemType.SelectedIndexChanged
      listArticles()
   End Sub

   ''' <summary>
   ''' Percent-encodes a fixed set of characters and leaves all others unchanged. For example,
   ''' "A&amp;B C" becomes "A%26B%20C".
   ''' </summary>
   Protected Function WebFriendlyEncode(ByVal strRawMessage As String) As String
      'for web filter
      Dim strMessage As String = strRawMessage


      ' "%" must be replaced first; otherwise the "%" in escapes produced by the later
      ' replacements would be encoded again, for example "%26" becoming "%2526".
      strMessage = Replace(strMessage, "%", "%25")
      strMessage = Replace(strMessage, ";", "%3B")
      strMessage = Replace(strMessage, "?", "%3F")
      strMessage = Replace(strMessage, "/", "%2F")
      strMessage = Replace(strMessage, ":", "%3A")
      strMessage = Replace(strMessage, "$", "%24")
      strMessage = Replace(strMessage, ",", "%2C")
      strMessage = Replace(strMessage, "<", "%3C")
      strMessage = Replace(strMessage, ">", "%3E")
      strMessage = Replace(strMessage, "~", "%7E")
      strMessage = Replace(strMessage, "&", "%26")
      strMessage = Replace(strMessage, "+", "%2B")
      strMessage = Replace(strMessage, "#", "%23")
      strMessage = Replace(strMessage, "=", "%3D")
      strMessage = Replace(strMessage, " ", "%20")
      strMessage = Replace(strMessage, "'", "%27")

      Return strMessage

   End Function

End Class

' Runs a knowledge-base browser page whose article data comes from XML files under the site's Bin
' folder. On first load the category dropdown is filled from ProblemCategories.xml. Picking a
' category fills the type dropdown from ProblemTypes.xml, and picking a type lists that type's
' articles from Data_<category>.xml in the tree. A keyword search instead scans every category's
' data file into the same tree. ViewState("KBSearch") records which of the two built the current
' tree, so the node-selection handler knows where to read the category and type for the
' printable-version link.
Imports System.Web.UI.WebControls
Imports System.Xml

Partial Class KnowledgeBasePage
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Placeholder text always added as item 0 of each dropdown, which is why the search loop
    ''' starts at index 1.
    ''' </summary>
    Const CHOOSE As String = "--Choose--"

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' On postbacks the dropdowns keep their items from view state, so they are filled only
        ' once here.
        If Not IsPostBack Then
            lblProblem.Text = ""
            fillDropDownFields(ddlProblemCategory, "ProblemCategories.xml")

            ' The article detail table stays hidden until a tree node with a description is
            ' selected.
            tableDescription.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Adds the placeholder and then the first column of every row in the first table read from
    ''' Bin\&lt;strXMLName&gt;. If the file is absent, nothing is added.
    ''' </summary>
    Private Sub fillDropDownFields(ByRef ddl As DropDownList, ByVal strXMLName As String)
        Dim ds As New DataSet
        Dim intLoop As Integer = 0

        ' This runs only from the first-load branch of Page_Load, so the list is cleared before
        ' filling.
        If Not IsPostBack Then
            ddl.Items.Clear()
        End If

        Dim lstItem As ListItem
        Dim FInfo As System.IO.FileInfo
        Dim strFileName As String = Server.MapPath(".") + "\Bin\" + strXMLName
        FInfo = New System.IO.FileInfo(strFileName)

        If FInfo.Exists Then
            ds.ReadXml(strFileName)

            lstItem = New ListItem
            lstItem.Text = CHOOSE
            ddl.Items.Add(lstItem)

            For intLoop = 0 To ds.Tables(0).Rows.Count - 1
                lstItem = New ListItem
                lstItem.Text = ds.Tables(0).Rows(intLoop)(0)
                ddl.Items.Add(lstItem)
            Next
        End If

        FInfo = Nothing
    End Sub

    Protected Sub ddlProblemCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlProblemCategory.SelectedIndexChanged
        ddlProblemCategory.Enabled = True
        fillProblemType(ddlProblemCategory.SelectedItem.Text)
    End Sub

    ''' <summary>
    ''' Lists only the ProblemTypes.xml rows whose second column equals strCategory exactly
    ''' (case-sensitive), showing each row's first column.
    ''' </summary>
    Private Sub fillProblemType(ByVal strCategory As String)
        Dim ds As New DataSet
        Dim intLoop As Integer = 0

        ddlProblemType.Items.Clear()

        Dim lstItem As ListItem
        Dim FInfo As System.IO.FileInfo
        Dim strFileName As String = Server.MapPath(".") + "\Bin\ProblemTypes.xml"
        FInfo = New System.IO.FileInfo(strFileName)

        If FInfo.Exists Then
            lstItem = New ListItem
            lstItem.Text = CHOOSE
            ddlProblemType.Items.Add(lstItem)

            ds.ReadXml(strFileName)
            For intLoop = 0 To ds.Tables(0).Rows.Count - 1
                If ds.Tables(0).Rows(intLoop)(1) = strCategory Then
                    lstItem = New ListItem
                    lstItem.Text = ds.Tables(0).Rows(intLoop)(0)
                    ddlProblemType.Items.Add(lstItem)
                End If
            Next
        End If

        ' Count 1 means only the placeholder matched, so the type dropdown stays disabled. For
        ' example, a category with no rows in ProblemTypes.xml leaves it unusable.
        If ddlProblemType.Items.Count > 1 Then
            ddlProblemType.Enabled = True
        Else
            ddlProblemType.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Builds a one-level tree for the selected category and type from Data_&lt;category&gt;.xml. A
    ''' row matches when its second column equals the selected type, ignoring case.
    ''' </summary>
    Private Sub ListProblemCategoryTypeKBs()
        Dim ds As New DataSet
        Dim intLoop As Integer = 0

        Dim strFileName As String = Server.MapPath(".") + "\Bin\Data_" + ddlProblemCategory.SelectedItem.Text + ".xml"

        tvProblems.Nodes.Clear()
        ' Tells tvProblems_SelectedNodeChanged to read category and type from the dropdowns rather
        ' than from node values.
        ViewState("KBSearch") = False

        Try

            Dim trnRoot As TreeNode
            Dim trnChild As TreeNode

            trnRoot = New TreeNode(ddlProblemCategory.SelectedItem.Text + " > " + ddlProblemType.SelectedItem.Text)

            Dim FInfo As System.IO.FileInfo
            FInfo = New System.IO.FileInfo(strFileName)

            If FInfo.Exists Then
                ds.ReadXml(strFileName)

                For intLoop = 0 To ds.Tables(0).Rows.Count - 1
                    If UCase(ds.Tables(0).Rows(intLoop).Item(1)) = UCase(ddlProblemType.SelectedItem.Text) Then
                        ' Node text is "(<column 3>) <column 0>", and ImageToolTip holds column 3,
                        ' which the selection handler sends as the article id. ToolTip holds
                        ' column 2, the description shown when the node is picked.
                        trnChild = New TreeNode("(" & ds.Tables(0).Rows(intLoop).Item(3) & ") " & ds.Tables(0).Rows(intLoop).Item(0))
                        trnChild.Value = ds.Tables(0).Rows(intLoop).Item(0)
                        trnChild.ToolTip = ds.Tables(0).Rows(intLoop).Item(2)
                        trnChild.ImageUrl = "images/kb.gif"
                        trnChild.ImageToolTip = ds.Tables(0).Rows(intLoop).Item(3)

                        trnRoot.ChildNodes.Add(trnChild)
                    End If
                Next
                trnChild = Nothing
            End If


            ' The root is added only when something matched. Its ToolTip is never set, so
            ' selecting the root fails the check in the selection handler and shows nothing.
            If trnRoot.ChildNodes.Count > 0 Then
                trnRoot.Value = ""
                trnRoot.Text = trnRoot.Text & " (" & trnRoot.ChildNodes.Count & " articles)"
                trnRoot.ImageUrl = "images/kbfolder.gif"
                tvProblems.Nodes.Add(trnRoot)

                lblProblem.Text = ""
                tvProblems.ExpandAll()
            Else
                lblProblem.Text = "(No articles available for this sub-category)"
            End If

            trnRoot = Nothing

            tableDescription.Visible = False
            tableProblems.Visible = True

        Catch ex As Exception
        End Try
    End Sub


    Protected Sub ddlProblemType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlProblemType.SelectedIndexChanged
        tvProblems.Nodes.Clear()

        ListProblemCategoryTypeKBs()
    End Sub

    Protected Sub tvProblems_SelectedNodeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvProblems.SelectedNodeChanged
        Try
            ' Only article nodes carry a ToolTip, so this skips root nodes.
            If tvProblems.SelectedNode.ToolTip <> "" Then
                spanSubject.InnerHtml = "<font size='3'><b>" + tvProblems.SelectedNode.Text + "</b></font>"
                spanDescription.InnerHtml = tvProblems.SelectedNode.ToolTip

                ' ImageToolTip carries the article id set when the node was built. For search
                ' results the node's Value holds category and type; otherwise they come from the
                ' dropdowns' current selection.
                Dim strCategory As String
                Dim strType As String
                If CBool(ViewState("KBSearch")) Then
                    ' Search nodes hold "category|type". Splitting at the first "|" keeps any "|"
                    ' inside the type in strType.
                    Dim intSep As Integer = tvProblems.SelectedNode.Value.IndexOf("|")
                    strCategory = tvProblems.SelectedNode.Value.Substring(0, intSep)
                    strType = tvProblems.SelectedNode.Value.Substring(intSep + 1)
                Else
                    strCategory = ddlProblemCategory.SelectedItem.Text
                    strType = ddlProblemType.SelectedItem.Text
                End If
                ' Category and type pass through WebFriendlyEncode so spaces, "&", "=" and similar
                ' characters do not break the query string.
                lblPrintableVersion.Text = "<a target=""_blank"" href='ShowKB.aspx?category=" + WebFriendlyEncode(strCategory) + "&type=" + WebFriendlyEncode(strType) + "&id=" + tvProblems.SelectedNode.ImageToolTip + " '>Printable version</a>"
                tableDescription.Visible = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Searches every category listed in the dropdown, reading Data_&lt;category&gt;.xml for each,
    ''' and gathers the matching problemtype elements under one result root.
    ''' </summary>
    Protected Sub cmdSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Dim intLoop As Integer = 0
        Dim intCount As Integer = ddlProblemCategory.Items.Count

        Dim strCategory As String = ""
        Dim strFileLoc As String = Server.MapPath(".") + "\Bin\Data_"
        Dim strFileName As String = ""
        Dim KeyWord As String = txtKeywords.Text
        Dim strFirstLetter As String = ""
        Dim strLastLetters As String = ""
        Dim strSecondCase As String = ""

        Try
            If KeyWord <> "" Then
                tvProblems.Nodes.Clear()
                ViewState("KBSearch") = True
                tableDescription.Visible = False

                ' More than one item means at least one real category besides the placeholder.
                If intCount > 1 Then
                    Dim trnRoot As New TreeNode("Search results for '" + Server.HtmlEncode(KeyWord) + "'")
                    For intLoop = 1 To ddlProblemCategory.Items.Count - 1
                        strCategory = ddlProblemCategory.Items(intLoop).Text
                        If strCategory <> "" Then
                            strFileName = strFileLoc + strCategory + ".xml"
                            Dim FInfo As System.IO.FileInfo
                            FInfo = New System.IO.FileInfo(strFileName)
                            If FInfo.Exists Then
                                Dim XMLDoc As New XmlDocument
                                Dim XMLRootNode As XmlNodeList
                                XMLRootNode = Nothing

                                XMLDoc.Load(strFileName)
                                If XMLDoc.ChildNodes.Count > 0 Then
                                    ' Because KeyWord is non-empty here, Len(KeyWord) - 1 is never
                                    ' negative. For "disk" this gives strSecondCase = "Disk".
                                    strFirstLetter = UCase(Left(KeyWord, 1))
                                    strLastLetters = Right(KeyWord, Len(KeyWord) - 1)
                                    strSecondCase = strFirstLetter + strLastLetters

                                    ' XPath 1.0 contains() is case-sensitive, so each of subject,
                                    ' description and type is tested with four spellings. For
                                    ' "disk" these are "disk", "DISK", "disk" and "Disk". Mixed
                                    ' casings such as "dIsK" inside the data are still missed.
                                    ' XPathLiteral quotes each term, so quote characters in the
                                    ' keyword cannot end the literal early.
                                    XMLRootNode = XMLDoc.SelectNodes("//ProblemsData/problemtype[contains(@subject," & XPathLiteral(KeyWord) & ") or contains(@description," & XPathLiteral(KeyWord) & ") or contains(@description," & XPathLiteral(UCase(KeyWord)) & ") or contains(@subject," & XPathLiteral(UCase(KeyWord)) & ") or contains(@description," & XPathLiteral(LCase(KeyWord)) & ") or contains(@subject," & XPathLiteral(LCase(KeyWord)) & ") or contains(@type," & XPathLiteral(KeyWord) & ") or contains(@type," & XPathLiteral(UCase(KeyWord)) & ") or contains(@type," & XPathLiteral(LCase(KeyWord)) & ") or contains(@type," & XPathLiteral(strSecondCase) & ") or contains(@description," & XPathLiteral(strSecondCase) & ") or contains(@subject," & XPathLiteral(strSecondCase) & ")]")

                                    If Not XMLRootNode Is Nothing Then
                                        If XMLRootNode.Count > 0 Then
                                            ' Only the nodes added for this category are prefixed,
                                            ' because earlier nodes already carry their own
                                            ' category.
                                            Dim intFirstNew As Integer = trnRoot.ChildNodes.Count
                                            Me.PopulateNodeListToTreeview(trnRoot, XMLRootNode)
                                            For intNew As Integer = intFirstNew To trnRoot.ChildNodes.Count - 1
                                                ' PopulateNodeListToTreeview stored the type
                                                ' attribute in Value. Prefixing the category gives
                                                ' "category|type", which the selection handler
                                                ' splits.
                                                trnRoot.ChildNodes(intNew).Value = strCategory & "|" & trnRoot.ChildNodes(intNew).Value
                                            Next
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next

                    If trnRoot.ChildNodes.Count > 0 Then
                        trnRoot.Value = ""
                        trnRoot.Text = trnRoot.Text & " (" & trnRoot.ChildNodes.Count & " articles found!)"
                        trnRoot.ImageUrl = "images/kbfolder.gif"
                        tvProblems.Nodes.Add(trnRoot)

                        lblProblem.Text = ""
                        tvProblems.ExpandAll()
                    Else
                        lblProblem.Text = "No search results found for '" + Server.HtmlEncode(KeyWord) + "'"
                    End If

                    trnRoot = Nothing

                End If

            End If
        Catch ex As Exception
            ' Any exception text, for example from a malformed data file, is shown in the label
            ' instead of the result tree.
            lblProblem.Text = ex.ToString
        End Try
    End Sub

    ''' <summary>
    ''' Wraps the value in single quotes when it has none, otherwise in double quotes when it has
    ''' none. When it has both, it splits at each single quote inside concat(). Example: a'b"c
    ''' becomes concat('a', "'", 'b"c').
    ''' </summary>
    Private Function XPathLiteral(ByVal strValue As String) As String
        If Not strValue.Contains("'") Then
            Return "'" & strValue & "'"
        ElseIf Not strValue.Contains("""") Then
            Return """" & strValue & """"
        Else
            Return "concat('" & Replace(strValue, "'", "', ""'"", '") & "')"
        End If
    End Function

    ''' <summary>
    ''' Percent-encodes a fixed set of URL-significant characters. Other characters pass through
    ''' unchanged.
    ''' </summary>
    Protected Function WebFriendlyEncode(ByVal strRawMessage As String) As String
        Dim strDecoded As String

        ' "%" is replaced first so the "%" signs introduced by later replacements are not encoded
        ' again. Example: "A & B" becomes "A%20%26%20B".
        strDecoded = Replace(strRawMessage, "%", "%25")
        strDecoded = Replace(strDecoded, ";", "%3B")
        strDecoded = Replace(strDecoded, "?", "%3F")
        strDecoded = Replace(strDecoded, "/", "%2F")
        strDecoded = Replace(strDecoded, ":", "%3A")
        strDecoded = Replace(strDecoded, "$", "%24")
        strDecoded = Replace(strDecoded, ",", "%2C")
        strDecoded = Replace(strDecoded, "<", "%3C")
        strDecoded = Replace(strDecoded, ">", "%3E")
        strDecoded = Replace(strDecoded, "~", "%7E")
        strDecoded = Replace(strDecoded, "&", "%26")
        strDecoded = Replace(strDecoded, "+", "%2B")
        strDecoded = Replace(strDecoded, "#", "%23")
        strDecoded = Replace(strDecoded, "=", "%3D")
        strDecoded = Replace(strDecoded, " ", "%20")
        strDecoded = Replace(strDecoded, "'", "%27")

        WebFriendlyEncode = strDecoded
    End Function

    Private Sub PopulateNodeListToTreeview1(ByRef objRoot As TreeNode, ByVal objNodeList As XmlNodeList)
        Try
            Dim NewTreeNode As TreeNode
            Dim XMLNode As XmlNode
            For Each XMLNode In objNodeList

                NewTreeNode = New TreeNode(XMLNode.Attributes("subject").Value)
                NewTreeNode.Value = XMLNode.Attributes("id").Value
                NewTreeNode.ToolTip = XMLNode.Attributes("description").Value
                NewTreeNode.ImageUrl = "images/kb.gif"
                NewTreeNode.ImageToolTip = XMLNode.Attributes("KBid").Value
                objRoot.ChildNodes.Add(NewTreeNode)
            Next
            lblPrintableVersion.Text = ""
            tableDescription.Visible = True

            NewTreeNode = Nothing
            XMLNode = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds one child per XML node, with text "(&lt;id&gt;) &lt;subject&gt;", Value set to the type
    ''' attribute, and ImageToolTip set to the id. A node missing any of these attributes raises an
    ''' exception, which is caught, so nodes added before it remain.
    ''' </summary>
    Private Sub PopulateNodeListToTreeview(ByRef objRoot As TreeNode, ByVal objNodeList As XmlNodeList)
        Try
            Dim NewTreeNode As TreeNode
            Dim XMLNode As XmlNode
            For Each XMLNode In objNodeList

                NewTreeNode = New TreeNode("(" + XMLNode.Attributes("id").Value + ") " + XMLNode.Attributes("subject").Value)
                NewTreeNode.Value = XMLNode.Attributes("type").Value
                NewTreeNode.ToolTip = XMLNode.Attributes("description").Value
                NewTreeNode.ImageUrl = "images/kb.gif"
                NewTreeNode.ImageToolTip = XMLNode.Attributes("id").Value
                objRoot.ChildNodes.Add(NewTreeNode)
            Next
            ' The link is cleared because it belongs to whatever article was selected before.
            lblPrintableVersion.Text = ""
            tableDescription.Visible = True

            NewTreeNode = Nothing
            XMLNode = Nothing
        Catch ex As Exception
        End Try
    End Sub
End Class

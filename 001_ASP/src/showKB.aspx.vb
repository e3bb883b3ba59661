' Renders one knowledge-base article chosen by the query string. The category value picks the file
' Data_<category>.xml in the Bin folder, and type plus id pick a problemtype node within it.
' Page_Load calls listArticles only on the first request, and that method writes the article HTML
' into spanKB and makes it visible.
Imports System
Imports System.IO
Imports System.Xml
Imports System.Web.UI


Partial Class showKB
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Put user code to initialize the page here
        If Not IsPostBack Then
            listArticles(Request.QueryString("category"), Request.QueryString("type"), Request.QueryString("id"))
        End If
    End Sub


    Private Sub listArticles(ByVal strCategory As String, ByVal strType As String, ByVal strKBid As String)
        ' For category net, this is <page folder>\Bin\Data_net.xml.
        Dim datafile As String = Server.MapPath(".") & "\Bin\Data_" & strCategory & ".xml"
        Try
            Dim binFolder As String = Path.GetFullPath(Server.MapPath(".") & "\Bin\")
            Dim txtfile As New FileInfo(datafile)
            ' FullName is the resolved path, so segments such as .. in category are expanded
            ' before the prefix test; a file that is missing or lies outside Bin leaves spanKB
            ' hidden.
            If txtfile.Exists AndAlso txtfile.FullName.StartsWith(binFolder, StringComparison.OrdinalIgnoreCase) Then
                Dim xmlDoc As New XmlDocument
                Dim nodelist As XmlNodeList = Nothing
                xmlDoc.XmlResolver = Nothing
                xmlDoc.Load(txtfile.FullName)
                If xmlDoc.ChildNodes.Count > 0 Then
                    ' An apostrophe would close the quoted XPath literal, so the query is skipped;
                    ' nodelist then stays Nothing and spanKB becomes visible with its existing
                    ' content.
                    If InStr(strType, "'") = 0 AndAlso InStr(strKBid, "'") = 0 Then
                        nodelist = xmlDoc.SelectNodes("//ProblemsData/problemtype[@type='" & strType & "' and @id='" & strKBid & "']")
                    End If
                    If Not nodelist Is Nothing Then
                        If nodelist.Count > 0 Then
                            Dim iNode As XmlNode = nodelist.Item(0)
                            ' Attributes are read by position: the first gives the question
                            ' heading and the third the body, so each matching node needs at least
                            ' three attributes in that order.
                            spanKB.InnerHtml = "<font size='4' color=""#008000""><b>Q. " & iNode.Attributes.Item(0).Value & "</b></font><br><br>" & iNode.Attributes.Item(2).Value
                            iNode = Nothing
                        Else
                            spanKB.InnerHtml = "<b>The requested knowledge base is not available!</b>"
                        End If
                    End If
                End If

                txtfile = Nothing
                nodelist = Nothing
                spanKB.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class

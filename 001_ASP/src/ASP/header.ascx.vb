' Renders a page header whose title and navigation bar change with the requested page. The
' constructor reads a shared string resource once, and FrameworkInitialize points the control at
' it and then builds a fixed tree of HTML literals, a title span and four anchors. Each built
' control is kept in a field. Page_Load later reads the script path and uses those fields to
' rewrite the title and strip the current page's link target.
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Partial Public Class header
    Inherits System.Web.UI.UserControl

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Page load logic
        Try
            Dim url As String = CType(Request.ServerVariables("SCRIPT_NAME"), String)
            ' The generic title stays when none of the page names below appears in the script
            ' path.
            spanTitle.InnerHtml = "<font size='3'><b>Customer Web Service</b></font>"
            ' The first match wins, and the Binary comparison is case-sensitive. For
            ' "/app/KB.aspx" the title becomes "Knowledge Base" and aKB loses its target, while
            ' "/app/Default.aspx" matches nothing and keeps the generic title.
            If (InStr(url, "default.aspx", CompareMethod.Binary) > 0) Then
                spanTitle.InnerHtml = "<font size='3'><b>Home</b></font>"
                ' Emptying HRef keeps the current page's entry in the bar but leaves it without a
                ' link target.
                aHome.HRef = ""
            ElseIf (InStr(url, "SupportRequest.aspx", CompareMethod.Binary) > 0) Then
                spanTitle.InnerHtml = "<font size='3'><b>Submit a Support Case</b></font>"
                aSupportRequest.HRef = ""
            ElseIf (InStr(url, "CaseStatus.aspx", CompareMethod.Binary) > 0) Then
                spanTitle.InnerHtml = "<font size='3'><b>Case Status</b></font>"
                aCaseStatus.HRef = ""
            ElseIf (InStr(url, "KB.aspx", CompareMethod.Binary) > 0) Then
                spanTitle.InnerHtml = "<font size='3'><b>Knowledge Base</b></font>"
                aKB.HRef = ""
            ElseIf (InStr(url, "login.aspx", CompareMethod.Binary) > 0) Then
                ' Only the title changes here, because the login link is written as plain markup
                ' rather than as a control field.
                spanTitle.InnerHtml = "<font size='3'><b>Log in</b></font>"
            End If
        Catch
        End Try
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/header.ascx"
        ' The shared flag makes the resource read happen once for all instances instead of once
        ' per construction.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            __initialized = True
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlspanTitle() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        ' Assigning the field here is what lets Page_Load rewrite the title after the tree exists.
        Me.spanTitle = ctrl
        ctrl.ID = "spanTitle"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlaHome() As HtmlAnchor
        Dim ctrl As New HtmlAnchor()
        ' The field lets Page_Load clear this anchor's HRef when the home page is the one being
        ' served.
        Me.aHome = ctrl
        ctrl.ID = "aHome"
        ctrl.HRef = "default.aspx"
        Dim parser As IParserAccessor = ctrl
        ' The link text becomes the anchor's child, so it renders between the opening and closing
        ' tags.
        parser.AddParsedSubObject(New LiteralControl("Home"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlaSupportRequest() As HtmlAnchor
        Dim ctrl As New HtmlAnchor()
        Me.aSupportRequest = ctrl
        ctrl.ID = "aSupportRequest"
        ctrl.HRef = "SupportRequest.aspx"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Submit a support request"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlaCaseStatus() As HtmlAnchor
        Dim ctrl As New HtmlAnchor()
        Me.aCaseStatus = ctrl
        ctrl.ID = "aCaseStatus"
        ctrl.HRef = "CaseStatus.aspx"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Case Status"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlaKB() As HtmlAnchor
        Dim ctrl As New HtmlAnchor()
        Me.aKB = ctrl
        ctrl.ID = "aKB"
        ctrl.HRef = "KB.aspx"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Knowledge Base"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As header)
        Dim titleControl As HtmlGenericControl
        Dim homeLink, supportRequestLink, caseStatusLink, kbLink As HtmlAnchor
        Dim parser As IParserAccessor = __ctrl
        ' The leading markup is read through the string resource pointer, so it only works after
        ' FrameworkInitialize has set that pointer.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(516, 856, True))
        titleControl = Me.__BuildControlspanTitle()
        parser.AddParsedSubObject(titleControl)
        ' Children are added in render order, so these literals must stay between the controls
        ' whose surrounding HTML they close and open.
        parser.AddParsedSubObject(New LiteralControl("</i></font> " & vbCrLf & vbTab & vbTab & vbTab & vbTab & "&nbsp;</td>" & vbCrLf & "        </tr>" & vbCrLf & "        <tr>" & vbCrLf & "            <td  valign=""baseline"" align=""left"" colspan=""2"">" & vbCrLf & "                <b>"))
        homeLink = Me.__BuildControlaHome()
        parser.AddParsedSubObject(homeLink)
        parser.AddParsedSubObject(New LiteralControl("</b>&nbsp; |&nbsp;" & vbCrLf & vbTab & vbTab & vbTab & vbTab & "<b>"))
        supportRequestLink = Me.__BuildControlaSupportRequest()
        parser.AddParsedSubObject(supportRequestLink)
        parser.AddParsedSubObject(New LiteralControl("&nbsp; " & vbCrLf & "                |&nbsp; "))
        caseStatusLink = Me.__BuildControlaCaseStatus()
        parser.AddParsedSubObject(caseStatusLink)
        parser.AddParsedSubObject(New LiteralControl("&nbsp; |&nbsp; "))
        kbLink = Me.__BuildControlaKB()
        parser.AddParsedSubObject(kbLink)
        ' The login link and the closing table markup are a plain literal, so code cannot reach
        ' them the way it reaches the anchor fields.
        parser.AddParsedSubObject(New LiteralControl("&nbsp; " & vbCrLf & "                |&nbsp; <a href=""login.aspx"">Login</a></b></td>" & vbCrLf & "        </tr>" & vbCrLf & "    </table>" & vbCrLf & vbTab & vbTab & vbTab & vbTab & "    " & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        ' This must come before the tree is built, because the resource-based literal created
        ' there reads through this pointer.
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
    End Sub

End Class
End Namespace

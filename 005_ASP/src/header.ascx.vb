' Shows the session's "MySession" value and, based on the requested script path, writes a page
' title and clears the link to the current page. A control built directly as header loads its
' markup from header.ascx in OnInit, before the base init runs.
Namespace ASP
Public Partial Class header
    Inherits System.Web.UI.UserControl

    Protected Overrides Sub OnInit(ByVal e As System.EventArgs)
        ' Pages build the header with New header(): its controls then come from header.ascx.
        If Me.GetType() Is GetType(header) Then Controls.Add(LoadControl("~/header.ascx"))
        MyBase.OnInit(e)
    End Sub

    Public Sub Page_Load()
        Try
            If Not (Session("MySession") Is Nothing) Then
                lblSessionID.Text = Session("MySession")
            End If

            Dim strFile As String = Request.ServerVariables("SCRIPT_NAME")

            ' InStr returns 0 when the name is absent, so the first file name found anywhere in
            ' the path picks the title. Any other path leaves the title and links unchanged.
            If InStr(strFile, "default.aspx") > 0 Then
                spanTitle.InnerHtml = "<font size='5'><b>Home</b></font>"
                aHome.HRef = ""
            ElseIf InStr(strFile, "mycases.aspx") > 0 Then
                spanTitle.InnerHtml = "<font size='5'><b>My Cases</b></font>"
                aCases.HRef = ""
            ElseIf InStr(strFile, "newcase.aspx") > 0 Then
                spanTitle.InnerHtml = "<font size='5'><b>New Case</b></font>"
                aNew.HRef = ""
            ElseIf InStr(strFile, "othercases.aspx") > 0 Then
                spanTitle.InnerHtml = "<font size='5'><b>Other Cases</b></font>"
                aOtherCases.HRef = ""
            End If
        Catch
        End Try

    End Sub

End Class
End Namespace

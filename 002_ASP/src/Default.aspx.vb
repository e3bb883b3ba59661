' On each load, redirects requests lacking a MySession session value to login.aspx; otherwise
' copies that value into the technician email label.
Partial Public Class TWA_default
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Session("MySession") Is Nothing Then
            Response.Redirect("login.aspx")
        Else
            lblTechnicianEmail.Text = CStr(Session("MySession"))
        End If
    End Sub
End Class

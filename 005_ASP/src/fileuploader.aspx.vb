' Saves a posted-back photo to the page folder's Temp subfolder, then emits a startup script that
' passes the file name and false to the parent window's photoUploadComplete.
Imports System.Threading
Imports System.Web

Namespace ASP
Partial Class fileuploader_aspx
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' The file name fills the quoted {0}, so it is JavaScript-encoded first; {1} goes in unquoted
    ''' as a script literal.
    ''' </summary>
    Const SCRIPT_TEMPLATE As String = "<script type=""text/javascript"">window.parent.photoUploadComplete('{0}', {1});</script>"

    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        If Page.IsPostBack Then
            Thread.Sleep(1000)
            UploadPhoto()
        End If

    End Sub

    Private Sub UploadPhoto()
        Dim script As String = String.Empty

        If String.IsNullOrEmpty(script) Then
            filPhoto.SaveAs(Server.MapPath(".") + "\Temp\" + filPhoto.FileName)
            script = String.Format(SCRIPT_TEMPLATE, HttpUtility.JavaScriptStringEncode(filPhoto.FileName), "false")
        End If

        ClientScript.RegisterStartupScript(Me.GetType(), "uploadNotify", script)
    End Sub

End Class
End Namespace

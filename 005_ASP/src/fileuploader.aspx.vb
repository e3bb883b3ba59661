' On postback, after a one-second pause, saves the posted file into the page folder's Temp
' directory and has the parent window's photoUploadComplete called with the encoded file name and
' false.
Imports System.Threading
Imports System.Web

Namespace ASP
Partial Class fileuploader_aspx
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Const SCRIPT_TEMPLATE As String = "<script type=""text/javascript"">window.parent.photoUploadComplete('{0}', {1});</script>"

    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        If Page.IsPostBack Then
            Thread.Sleep(1000)
            UploadPhoto()
        End If

    End Sub

    Private Sub UploadPhoto()
        Dim script As String = String.Empty
        Dim fileName As String = System.IO.Path.GetFileName(filPhoto.FileName)

        ' With no file chosen the name is empty, nothing is saved and an empty script is
        ' registered.
        If String.IsNullOrEmpty(script) AndAlso fileName <> "" Then
            filPhoto.SaveAs(Server.MapPath(".") + "\Temp\" + fileName)
            script = String.Format(SCRIPT_TEMPLATE, HttpUtility.JavaScriptStringEncode(fileName), "false")
        End If

        ClientScript.RegisterStartupScript(Me.GetType(), "uploadNotify", script)
    End Sub

End Class
End Namespace

Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class fileuploader_aspx

    '''<summary>
    '''filPhoto control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents filPhoto As Global.System.Web.UI.WebControls.FileUpload

    '''<summary>
    '''photoUpload control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents photoUpload As Global.System.Web.UI.HtmlControls.HtmlForm

    Private Shared __initialized As Boolean
    Private Shared __fileDependencies As Object

    Public Sub New()
        Me.AppRelativeVirtualPath = "~/fileuploader.aspx"
        If Not __initialized Then
            Dim dependencies(0) As String
            dependencies(0) = "~/fileuploader.aspx"
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Server.ScriptTimeout = 30000000
    End Sub

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return CType(Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
        Get
            Return Context.ApplicationInstance
        End Get
    End Property

    Private Function __BuildControl__control3() As HtmlTitle
        Dim title As New HtmlTitle()
        Dim accessor As IParserAccessor = title
        accessor.AddParsedSubObject(New LiteralControl("Upload file"))
        Return title
    End Function

    Private Function __BuildControl__control2() As HtmlHead
        Dim head As New HtmlHead("head")
        Dim title As HtmlTitle = __BuildControl__control3()
        Dim accessor As IParserAccessor = head
        accessor.AddParsedSubObject(title)
        accessor.AddParsedSubObject(New LiteralControl(vbCrLf & "    <style type=""text/css"">" & vbCrLf & "        body,input,form,span,div{font-family:Tahoma;font-size:8pt;height:24px}" & vbCrLf & "    </style>" & vbCrLf))
        Return head
    End Function

    Private Function __BuildControlfilPhoto() As FileUpload
        Dim upload As New FileUpload()
        filPhoto = upload
        upload.ApplyStyleSheetSkin(Me)
        upload.ID = "filPhoto"
        upload.Width = New Unit(390.0, UnitType.Pixel)
        Return upload
    End Function

    Private Function __BuildControlphotoUpload() As HtmlForm
        Dim form As New HtmlForm()
        photoUpload = form
        form.ID = "photoUpload"
        form.Enctype = "multipart/form-data"
        Dim upload As FileUpload
        Dim accessor As IParserAccessor = form
        accessor.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div>" & vbCrLf & "        "))
        upload = __BuildControlfilPhoto()
        accessor.AddParsedSubObject(upload)
        accessor.AddParsedSubObject(New LiteralControl(vbCrLf & "        <input id=""btnUpload"" type=""button"" value=""Upload file"" />" & vbCrLf & "    </div>" & vbCrLf))
        Return form
    End Function

    Private Sub __BuildControlTree(ByVal __ctrl As fileuploader_aspx)
        InitializeCulture()
        Dim head As HtmlHead
        Dim form As HtmlForm
        Dim accessor As IParserAccessor = __ctrl
        accessor.AddParsedSubObject(New LiteralControl(vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf))
        accessor.AddParsedSubObject(New LiteralControl(vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"" >" & vbCrLf))
        head = __BuildControl__control2()
        accessor.AddParsedSubObject(head)
        accessor.AddParsedSubObject(New LiteralControl(vbCrLf & "<body style=""margin:0px"" bgcolor=""#e0dfe3"">" & vbCrLf))
        form = __BuildControlphotoUpload()
        accessor.AddParsedSubObject(form)
        accessor.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>"))
    End Sub

    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        Request.ValidateInput()
    End Sub

    Public Overrides Function GetTypeHashCode() As Integer
        Return 1202709274
    End Function

    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

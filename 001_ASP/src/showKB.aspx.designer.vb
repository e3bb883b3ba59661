Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Partial Public Class showKB
    Implements Global.System.Web.SessionState.IRequiresSessionState

    '''<summary>
    '''spanKB control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents spanKB As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As Global.System.Web.HttpApplication
        Get
            Return Context.ApplicationInstance
        End Get
    End Property
End Class

Namespace ASP
<Global.System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class showkb_aspx
    Inherits Global.showKB

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()> _
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/showKB.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies() As String = {"~/showKB.aspx", "~/showKB.aspx.vb"}
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control3() As HtmlTitle
        Dim title As New HtmlTitle()
        Dim parser As IParserAccessor = title
        parser.AddParsedSubObject(New LiteralControl("Knowledge Base"))
        Return title
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control2() As HtmlHead
        Dim head As New HtmlHead("head")
        Dim title As HtmlTitle = __BuildControl__control3()
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(title)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <style type=""text/css"">" & vbCrLf & "        body" & vbCrLf & "        {" & vbCrLf & "        " & vbTab & "font-family:Tahoma;font-size:8pt;" & vbCrLf & "        }" & vbCrLf & "        </style>" & vbCrLf))
        Return head
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlspanKB() As HtmlGenericControl
        Dim span As New HtmlGenericControl("span")
        spanKB = span
        span.ID = "spanKB"
        Return span
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As showkb_aspx)
        InitializeCulture()
        Dim head As HtmlHead
        Dim span As HtmlGenericControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        head = __BuildControl__control2()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        span = __BuildControlspanKB()
        parser.AddParsedSubObject(span)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return 41072452
    End Function

    <DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

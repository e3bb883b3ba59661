Option Strict On
Option Explicit On

Imports System.Web.UI

Namespace ASP
Partial Public Class footer

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object

    Public Sub New()
        Me.AppRelativeVirtualPath = "~/footer.ascx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            __initialized = True
        End If
    End Sub

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
        Get
            Return Me.Context.ApplicationInstance
        End Get
    End Property

    Private Sub __BuildControlTree(ByVal __ctrl As footer)
        Dim accessor As IParserAccessor = __ctrl
        accessor.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<style type=""text/css"">" & vbCrLf & "    .style1" & vbCrLf & "    {" & vbCrLf & "        width: 810px;" & vbCrLf & "    }" & vbCrLf & "    .style2" & vbCrLf & "    {" & vbCrLf & "        font-family: Tahoma;" & vbCrLf & "        font-weight: bold;" & vbCrLf & "        font-size: xx-small;" & vbCrLf & "    }" & vbCrLf & "</style>" & vbCrLf & vbCrLf))
        accessor.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 515, True))
    End Sub

    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
    End Sub
End Class
End Namespace

' Renders a footer control whose output is an inline style block followed by one literal read from
' a string resource. The constructor loads that resource once into shared fields.
' FrameworkInitialize then sets the resource pointer and builds the child list, in that order,
' because the second literal is read through that pointer.
Imports System.Web.UI

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Partial Class FooterMyArea
    Inherits System.Web.UI.UserControl

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/footerMyArea.ascx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            __initialized = True
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As FooterMyArea)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<style type=""text/css"">" & vbCrLf & "    .style1" & vbCrLf & "    {" & vbCrLf & "        width: 810px;" & vbCrLf & "    }" & vbCrLf & "    .style2" & vbCrLf & "    {" & vbCrLf & "        font-family: Tahoma;" & vbCrLf & "        font-weight: bold;" & vbCrLf & "        font-size: xx-small;" & vbCrLf & "    }" & vbCrLf & "</style>" & vbCrLf & vbCrLf))
        ' Offset 0 and length 516 select the slice of the shared resource that follows the style
        ' block, so the pointer from FrameworkInitialize must already be set.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 516, True))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
    End Sub

End Class
End Namespace

Namespace ASP
Partial Public Class loadcase_aspx
    Inherits Global._LoadCase

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Dim hashCode As Integer = 928573338
        Return hashCode
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        ' Request handling stays with the base page; this override adds no behaviour of its own.
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Partial Public Class _Confirmation
    Implements Global.System.Web.SessionState.IRequiresSessionState

    '''<summary>
    '''tableCWA control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents tableCWA As Global.System.Web.UI.HtmlControls.HtmlTable

    '''<summary>
    '''tableCWS control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents tableCWS As Global.System.Web.UI.HtmlControls.HtmlTable

    '''<summary>
    '''lblCompanyInfo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblCompanyInfo As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''form1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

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
Public Class confirmation_aspx
    Inherits Global._Confirmation

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()> _
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/Confirmation.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies() As String = {"~/Confirmation.aspx", "~/Confirmation.aspx.vb"}
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control5() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6912, 264, True))
        Return cell
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control4(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control5()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control3() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control4(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control2(ByVal __ctrl As HtmlTableRowCollection)
        Dim row As HtmlTableRow = __BuildControl__control3()
        __ctrl.Add(row)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControltableCWA() As HtmlTable
        Dim table As New HtmlTable()
        tableCWA = table
        table.ID = "tableCWA"
        table.Width = "100%"
        __BuildControl__control2(table.Rows)
        Return table
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control9() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7176, 286, True))
        Return cell
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control8(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control9()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control7() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control8(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control6(ByVal __ctrl As HtmlTableRowCollection)
        Dim row As HtmlTableRow = __BuildControl__control7()
        __ctrl.Add(row)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControltableCWS() As HtmlTable
        Dim table As New HtmlTable()
        tableCWS = table
        table.ID = "tableCWS"
        table.Width = "100%"
        __BuildControl__control6(table.Rows)
        Return table
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblCompanyInfo() As Label
        Dim infoLabel As New Label()
        lblCompanyInfo = infoLabel
        infoLabel.ApplyStyleSheetSkin(Me)
        infoLabel.ID = "lblCompanyInfo"
        infoLabel.Text = "Helpdesk Team"
        Return infoLabel
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim form As New HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim tableA, tableS As HtmlTable
        Dim infoLabel As Label
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7462, 1673, True))
        tableA = __BuildControltableCWA()
        parser.AddParsedSubObject(tableA)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <br />" & vbCrLf & "                                                        "))
        tableS = __BuildControltableCWS()
        parser.AddParsedSubObject(tableS)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <p>" & vbCrLf & "                                                            "))
        infoLabel = __BuildControllblCompanyInfo()
        parser.AddParsedSubObject(infoLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9135, 463, True))
        Return form
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As confirmation_aspx)
        __ctrl.EnableEventValidation = False
        InitializeCulture()
        Dim form As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9598, 1270, True))
        form = __BuildControlform1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        " & vbCrLf & "</body>" & vbCrLf & "</html>"))
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
    End Sub

    <DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return 146999438
    End Function

    <DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

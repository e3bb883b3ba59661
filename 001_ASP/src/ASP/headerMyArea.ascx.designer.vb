Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls


Namespace ASP
<Global.System.Runtime.CompilerServices.CompilerGlobalScope()> _
Partial Public Class headerMyArea

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object

    '''<summary>
    '''lblSessionID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblSessionID As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''aMyCases control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents aMyCases As Global.System.Web.UI.HtmlControls.HtmlAnchor

    '''<summary>
    '''aNewCase control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents aNewCase As Global.System.Web.UI.HtmlControls.HtmlAnchor

    <DebuggerNonUserCode()> _
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/headerMyArea.ascx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            __initialized = True
        End If
    End Sub

    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As Global.System.Web.HttpApplication
        Get
            Return Me.Context.ApplicationInstance
        End Get
    End Property

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblSessionID() As Label
        Dim sessionLabel As New Label()
        lblSessionID = sessionLabel
        sessionLabel.ApplyStyleSheetSkin(Me.Page)
        sessionLabel.ID = "lblSessionID"
        sessionLabel.Font.Bold = True
        sessionLabel.Text = "[SessionID]"
        Return sessionLabel
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlaMyCases() As HtmlAnchor
        Dim anchor As New HtmlAnchor()
        aMyCases = anchor
        anchor.ID = "aMyCases"
        anchor.HRef = "myCases.aspx"
        Dim parser As IParserAccessor = anchor
        parser.AddParsedSubObject(New LiteralControl("<b>My Cases History</b>"))
        Return anchor
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlaNewCase() As HtmlAnchor
        Dim anchor As New HtmlAnchor()
        aNewCase = anchor
        anchor.ID = "aNewCase"
        anchor.HRef = "newCase.aspx"
        Dim parser As IParserAccessor = anchor
        parser.AddParsedSubObject(New LiteralControl("<b>Submit a Support Request</b>"))
        Return anchor
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As headerMyArea)
        Dim sessionLabel As Label
        Dim casesAnchor, newCaseAnchor As HtmlAnchor
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6012, 319, True))
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6331, 316, True))
        sessionLabel = __BuildControllblSessionID()
        parser.AddParsedSubObject(sessionLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6647, 265, True))
        casesAnchor = __BuildControlaMyCases()
        parser.AddParsedSubObject(casesAnchor)
        parser.AddParsedSubObject(New LiteralControl("&nbsp; |&nbsp;" & vbCrLf & "                "))
        newCaseAnchor = __BuildControlaNewCase()
        parser.AddParsedSubObject(newCaseAnchor)
        parser.AddParsedSubObject(New LiteralControl(" |&nbsp; " & vbCrLf & "                <a target=""_blank""  href=""KB.aspx""><b>Knowledge Base</b></a>&nbsp; |&nbsp;" & vbCrLf & "                <a  href=""login.aspx?cmd=logout""><b>Log Out</b></a>           " & vbCrLf & "            </td>" & vbCrLf & "        </tr>" & vbCrLf & "    </table>" & vbCrLf & vbTab & vbTab & vbTab & vbTab & "    " & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
    End Sub
End Class
End Namespace

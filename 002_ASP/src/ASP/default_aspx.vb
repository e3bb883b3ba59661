' Builds the default page's control tree by hand and serves it. The constructor, on its first run,
' reads the page's string resource and wrapped file dependencies into shared fields.
' FrameworkInitialize then points the page at that resource, builds the tree and registers the
' dependencies. __BuildControlTree puts the head and form under the page and fills the form with
' literal markup around the header, email label and footer. Each of those controls is also stored
' in its base-class field, so TWA_default's Page_Load can set the label text.
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()> _
    Public Class default_aspx
        Inherits Global.TWA_default

        ''' <summary>
        ''' Shared across all instances, so the resource read and dependency wrapping in the
        ''' constructor run only while this is still False.
        ''' </summary>
        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/default.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' The upper bound 3 gives four elements, indices 0 to 3, one per file listed
                ' below.
                Dim dependencies(3) As String
                dependencies(0) = "~/default.aspx"
                dependencies(1) = "~/default.aspx.vb"
                dependencies(2) = "~/header.ascx"
                dependencies(3) = "~/footer.ascx"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' ScriptTimeout is in seconds, and it is set on every construction, not only the
            ' first.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                ' With auto events off, Page_Load is not wired by its name, so it relies on the
                ' Handles Me.Load clause in TWA_default.
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control3() As HtmlTitle
            Dim title As New HtmlTitle()
            Dim parser As IParserAccessor = title
            parser.AddParsedSubObject(New LiteralControl("Welcome to Technician Web Access"))
            Return title
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control2() As HtmlHead
            Dim head As New HtmlHead("head")
            Dim title As HtmlTitle = __BuildControl__control3()
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(title)
            ' Adds the markup held in the shared string resource from offset 0 for 391 characters;
            ' the form's slice starts at 391, right where this one ends.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 391, True))
            Return head
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlTopHeader() As header
            Dim headerControl As New header()
            ' Storing the control in the inherited field before setting its ID lets code-behind
            ' reach it by field rather than by lookup.
            Me.TopHeader = headerControl
            headerControl.InitializeAsUserControl(Me.Page)
            headerControl.ID = "TopHeader"
            Return headerControl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControllblTechnicianEmail() As Label
            Dim emailLabel As New Label()
            Me.lblTechnicianEmail = emailLabel
            emailLabel.ApplyStyleSheetSkin(Me)
            emailLabel.ID = "lblTechnicianEmail"
            emailLabel.Font.Bold = True
            ' Placeholder only: Page_Load overwrites it with the session value, and Visible False
            ' keeps the label from rendering either way.
            emailLabel.Text = "[SessionID]"
            emailLabel.Visible = False
            Return emailLabel
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlFooter() As footer
            Dim footerControl As New footer()
            Me.Footer = footerControl
            footerControl.InitializeAsUserControl(Me.Page)
            footerControl.ID = "Footer"
            Return footerControl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlform1() As HtmlForm
            Dim form As New HtmlForm()
            Me.form1 = form
            form.ID = "form1"
            Dim headerControl As header
            Dim emailLabel As Label
            Dim footerControl As footer
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div>" & vbCrLf & "    " & vbCrLf & "        <table width=""800px"" cellspacing=""0"">" & vbCrLf & "            <tr>" & vbCrLf & "                <td>" & vbCrLf & "                    "))
            headerControl = __BuildControlTopHeader()
            parser.AddParsedSubObject(headerControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "            <tr>" & vbCrLf & "                <td width=""800"" bgcolor=""#E0DFE3"" valign=""top"">" & vbCrLf & "                    &nbsp;&nbsp;" & vbCrLf & "                     "))
            emailLabel = __BuildControllblTechnicianEmail()
            parser.AddParsedSubObject(emailLabel)
            ' Resource slice from offset 391 for 3479 characters, directly following the head's
            ' slice of 0 to 390.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(391, 3479, True))
            footerControl = __BuildControlFooter()
            parser.AddParsedSubObject(footerControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbTab & vbTab & vbTab & vbTab & "</td>" & vbCrLf & vbTab & vbTab & vbTab & "</tr>" & vbCrLf & "        </table>" & vbCrLf & "    </div>" & vbCrLf & "    "))
            Return form
        End Function

        <DebuggerNonUserCode()> _
        Private Sub __BuildControlTree(ByVal __ctrl As default_aspx)
            ' Runs before any control is added, so the culture is set before the tree is built.
            Me.InitializeCulture()
            Dim head As HtmlHead
            Dim form As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(" " & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = __BuildControl__control2()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            form = __BuildControlform1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>"))
        End Sub

        <DebuggerNonUserCode()> _
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' Must come before __BuildControlTree, because CreateResourceBasedLiteralControl reads
            ' its slices from this pointer.
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' Marks the request collections for validation, so unsafe-looking input raises an
            ' error when page code later reads them.
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()> _
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1382609069
        End Function

        <DebuggerNonUserCode()> _
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class

End Namespace

' Builds the home page as a control tree on top of CWS_default: an XHTML shell, a head with a
' title, and a form holding the TopHeader user control and a hidden label between markup literals.
' The first constructor call reads the string resource and file dependency list into shared
' fields, and later instances reuse them. FrameworkInitialize then points the page at that
' resource, builds the tree, registers the dependencies and turns on request validation. The
' resource pointer must be set before BuildControlTree, because the resource-based literals are
' read from it.
Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class default_aspx
        Inherits Global.CWS_default

        ''' <summary>
        ''' These fields are shared by every instance of the page type, so the resource and
        ''' dependency list are read only while this flag is still False.
        ''' </summary>
        Private Shared initialized As Boolean
        Private Shared stringResource As Object
        Private Shared fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/default.aspx"
            If Not initialized Then
                stringResource = Me.ReadStringResource()
                ' An upper bound of 2 gives three slots: the page, its code file and the header
                ' user control.
                Dim dependencies(2) As String
                dependencies(0) = "~/default.aspx"
                dependencies(1) = "~/default.aspx.vb"
                dependencies(2) = "~/header.ascx"
                fileDependencies = GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
            ' This sits outside the initialized guard, so it runs for every instance and not just
            ' the first.
            Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False means handlers such as Page_Load are not wired up by name, so any
        ''' handler has to be attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function BuildControlTitle() As System.Web.UI.HtmlControls.HtmlTitle
            Dim title As New System.Web.UI.HtmlControls.HtmlTitle()
            Dim parser As System.Web.UI.IParserAccessor = title
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl("Welcome to Team Helpdesk Web Service"))
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildControlHead() As System.Web.UI.HtmlControls.HtmlHead
            ' Children render in the order they are added, so the title comes before the resource
            ' literal in the head.
            Dim head As New System.Web.UI.HtmlControls.HtmlHead("head")
            Dim title As System.Web.UI.HtmlControls.HtmlTitle = BuildControlTitle()
            Dim parser As System.Web.UI.IParserAccessor = head
            parser.AddParsedSubObject(title)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29760, 450, True))
            Return head
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildControlTopHeader() As header
            Dim control As New header()
            ' The field is assigned before the control is initialized, so the page's TopHeader
            ' member refers to this same instance.
            TopHeader = control
            control.InitializeAsUserControl(Me.Page)
            control.ID = "TopHeader"
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildControllblTechnicianEmail() As System.Web.UI.WebControls.Label
            Dim label As New System.Web.UI.WebControls.Label()
            lblTechnicianEmail = label
            ' The skin is applied before the explicit settings below, so the values set here
            ' override anything the skin sets.
            label.ApplyStyleSheetSkin(Me)
            label.ID = "lblTechnicianEmail"
            label.Font.Bold = True
            label.Text = "[SessionID]"
            ' The label is not rendered while Visible is False, so its placeholder text is not
            ' shown as it stands.
            label.Visible = False
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildControlform1() As System.Web.UI.HtmlControls.HtmlForm
            Dim form As New System.Web.UI.HtmlControls.HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim headerControl As header
            Dim emailLabel As System.Web.UI.WebControls.Label
            Dim parser As System.Web.UI.IParserAccessor = form
            ' This literal opens a div and a table cell, so the header control added next renders
            ' inside that cell.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "    <div>" & vbCrLf & "    " & vbCrLf & "        <table width=""800px""  cellspacing=""0"">" & vbCrLf & "            <tr>" & vbCrLf & "                <td>" & vbCrLf & "                    "))
            headerControl = BuildControlTopHeader()
            parser.AddParsedSubObject(headerControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30210, 362, True))
            emailLabel = BuildControllblTechnicianEmail()
            parser.AddParsedSubObject(emailLabel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30572, 3775, True))
            Return form
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildControlTree(ByVal ctrl As default_aspx)
            ' Culture is set before any child control is created.
            InitializeCulture()
            Dim head As System.Web.UI.HtmlControls.HtmlHead
            Dim form As System.Web.UI.HtmlControls.HtmlForm
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(" " & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = BuildControlHead()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl("<body>"))
            form = BuildControlform1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>"))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' Offset 0 anchors the resource-based literals in the head and form to the resource
            ' that the constructor cached.
            Me.SetStringResourcePointer(stringResource, 0)
            BuildControlTree(Me)
            AddWrappedFileDependencies(fileDependencies)
            ' Request collections are validated when they are next read, not at this point.
            Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1855406778
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' Request handling is left entirely to the base page.
            MyBase.ProcessRequest(context)
        End Sub
    End Class

End Namespace

' Builds the confirmation page's control tree by hand: literal HTML fragments are interleaved with
' server controls in document order, producing the head, a form with a script manager, a polling
' timer, header and footer user controls, and an update panel. Each BuildControl method creates
' one control, stores it in the matching field inherited from _Confirmation so the code-behind can
' reach it, sets its properties and returns it for the caller to append. FrameworkInitialize
' drives the whole build once per request, after the shared string resource pointer is set. The
' update panel's contents are built only when the panel instantiates its template, and a trigger
' ties the timer's Tick to its async refresh.
Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class confirmation_aspx
        Inherits Global._Confirmation

        ''' <summary>
        ''' Shared across all instances of the page type: the first constructor call reads the
        ''' string resource and dependency list, and later instances reuse them.
        ''' </summary>
        Private Shared isInitialized As Boolean
        ''' <summary>
        ''' Holds the page's string resource; the resource-based literals added below emit slices of
        ''' it.
        ''' </summary>
        Private Shared pageStringResource As Object
        Private Shared pageFileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/confirmation.aspx"
            ' The one-time setup is guarded so the resource is read and the dependency list is
            ' built only for the first instance.
            If Not isInitialized Then
                pageStringResource = Me.ReadStringResource()
                ' An upper bound of 4 gives five slots, indices 0 through 4, one for each file
                ' filled in below.
                Dim dependencies(4) As String
                dependencies(0) = "~/confirmation.aspx"
                dependencies(1) = "~/confirmation.aspx.vb"
                dependencies(2) = "~/header.ascx"
                dependencies(3) = "~/footer.ascx"
                dependencies(4) = "~/timeout.ascx"
                ' The wrapped list is attached to every instance in FrameworkInitialize.
                pageFileDependencies = Me.GetWrappedFileDependencies(dependencies)
                isInitialized = True
            End If
            ' Server.ScriptTimeout is measured in seconds and is assigned on every construction,
            ' not only in the one-time block.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off name-based wiring of page events, so the code-behind's
        ''' Page_Load runs through its Handles Me.Load clause.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlTitle() As System.Web.UI.HtmlControls.HtmlTitle
            Dim ctlTitle As New System.Web.UI.HtmlControls.HtmlTitle()
            Dim parser As System.Web.UI.IParserAccessor = ctlTitle
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl("Welcome to Team Helpdesk Web Access"))
            Return ctlTitle
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlHead() As System.Web.UI.HtmlControls.HtmlHead
            Dim ctlHead As New System.Web.UI.HtmlControls.HtmlHead("head")
            Dim ctlTitle As System.Web.UI.HtmlControls.HtmlTitle = BuildControlTitle()
            Dim parser As System.Web.UI.IParserAccessor = ctlHead
            parser.AddParsedSubObject(ctlTitle)
            ' Emits a fixed range of the shared string resource as literal head markup after the
            ' title; the offset and length must match that resource.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3870, 367, True))
            Return ctlHead
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlScriptManager1() As System.Web.UI.ScriptManager
            Dim ctlScriptManager As New System.Web.UI.ScriptManager()
            ' Assigning the inherited field here is what lets the code-behind reference this
            ' control by name.
            ScriptManager1 = ctlScriptManager
            ctlScriptManager.ID = "ScriptManager1"
            Return ctlScriptManager
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlTimerConfirmation() As System.Web.UI.Timer
            Dim ctlTimer As New System.Web.UI.Timer()
            TimerConfirmation = ctlTimer
            ctlTimer.ID = "TimerConfirmation"
            ' Ticks every 10000 ms; the Tick handler adds this same Interval to the counter kept
            ' in lblTimeOut, so changing it changes how many ticks fit under the timeout limit.
            ctlTimer.Interval = 10000
            Dim parser As System.Web.UI.IParserAccessor = ctlTimer
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        "))
            Return ctlTimer
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlTopHeader() As Global.ASP.header
            Dim ctlHeader As New Global.ASP.header()
            TopHeader = ctlHeader
            ' The user control is bound to the page before its ID is set.
            ctlHeader.InitializeAsUserControl(Me.Page)
            ctlHeader.ID = "TopHeader"
            Return ctlHeader
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControllblTechnicianEmail() As System.Web.UI.WebControls.Label
            Dim ctlLabel As New System.Web.UI.WebControls.Label()
            lblTechnicianEmail = ctlLabel
            ' The skin is applied first, so the explicit font, text and visibility set below take
            ' precedence over skin values.
            ctlLabel.ApplyStyleSheetSkin(Me)
            ctlLabel.ID = "lblTechnicianEmail"
            ctlLabel.Font.Bold = True
            ' Placeholder text; Page_Load replaces it with the session value, which the Tick
            ' handler then uses to build the confirmation file name.
            ctlLabel.Text = "[SessionID]"
            ctlLabel.Visible = False
            Return ctlLabel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlbusyCase() As System.Web.UI.HtmlControls.HtmlImage
            Dim ctlImage As New System.Web.UI.HtmlControls.HtmlImage()
            busyCase = ctlImage
            ctlImage.TemplateControl = Me
            ctlImage.ID = "busyCase"
            ctlImage.Border = 0
            ' Busy indicator that ProgressCase shows or hides alongside the warning message.
            ctlImage.Src = "images/red.gif"
            Return ctlImage
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControllblTimeOut() As System.Web.UI.WebControls.Label
            Dim ctlLabel As New System.Web.UI.WebControls.Label()
            lblTimeOut = ctlLabel
            ctlLabel.TemplateControl = Me
            ctlLabel.ApplyStyleSheetSkin(Me)
            ctlLabel.ID = "lblTimeOut"
            ' Hidden counter of elapsed milliseconds; it is never displayed, only read and written
            ' by the code-behind.
            ctlLabel.Visible = False
            Return ctlLabel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlTimeOut2() As Global.ASP.timeout
            Dim ctlTimeout As New Global.ASP.timeout()
            TimeOut2 = ctlTimeout
            ctlTimeout.InitializeAsUserControl(Me.Page)
            ctlTimeout.ID = "TimeOut2"
            Return ctlTimeout
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlspanTimeOutCase() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctlSpan As New System.Web.UI.HtmlControls.HtmlGenericControl("span")
            spanTimeOutCase = ctlSpan
            ctlSpan.TemplateControl = Me
            ctlSpan.ID = "spanTimeOutCase"
            Dim ctlTimeout As Global.ASP.timeout
            Dim parser As System.Web.UI.IParserAccessor = ctlSpan
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            ' The timeout user control is nested inside the span, so hiding or showing
            ' spanTimeOutCase toggles it as a unit.
            ctlTimeout = BuildControlTimeOut2()
            parser.AddParsedSubObject(ctlTimeout)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            Return ctlSpan
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControllblCaseWarning() As System.Web.UI.WebControls.Label
            Dim ctlLabel As New System.Web.UI.WebControls.Label()
            lblCaseWarning = ctlLabel
            ctlLabel.TemplateControl = Me
            ctlLabel.ApplyStyleSheetSkin(Me)
            ctlLabel.ID = "lblCaseWarning"
            ctlLabel.Font.Bold = True
            ' RGB 0, 153, 51 renders the progress message in green.
            ctlLabel.ForeColor = System.Drawing.Color.FromArgb(0, 153, 51)
            ctlLabel.Visible = False
            ' 600 pixels matches the width of the table that contains the label.
            ctlLabel.Width = New System.Web.UI.WebControls.Unit(600.0, System.Web.UI.WebControls.UnitType.Pixel)
            Return ctlLabel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlspanConfirmation() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctlSpan As New System.Web.UI.HtmlControls.HtmlGenericControl("span")
            spanConfirmation = ctlSpan
            ctlSpan.TemplateControl = Me
            ctlSpan.ID = "spanConfirmation"
            Dim parser As System.Web.UI.IParserAccessor = ctlSpan
            ' Design-time text only; Page_Load hides this span and the Tick handler replaces its
            ' InnerHtml before showing it.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl("Confirmation Received - Case " & vbCrLf & "                                        Number #123 Alloted"))
            Return ctlSpan
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub BuildContentTemplate(ByVal container As System.Web.UI.Control)
            Dim ctlImage As System.Web.UI.HtmlControls.HtmlImage
            Dim ctlTimeOutLabel As System.Web.UI.WebControls.Label
            Dim ctlTimeOutSpan As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctlWarningLabel As System.Web.UI.WebControls.Label
            Dim ctlConfirmationSpan As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim parser As System.Web.UI.IParserAccessor = container
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            <table align=""center"" width=""600px"">" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
            ctlImage = BuildControlbusyCase()
            parser.AddParsedSubObject(ctlImage)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))
            ctlTimeOutLabel = BuildControllblTimeOut()
            parser.AddParsedSubObject(ctlTimeOutLabel)
            ' Each resource-based literal between controls supplies the static markup that sits
            ' between them.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4237, 451, True))
            ctlTimeOutSpan = BuildControlspanTimeOutCase()
            parser.AddParsedSubObject(ctlTimeOutSpan)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4688, 601, True))
            ctlWarningLabel = BuildControllblCaseWarning()
            parser.AddParsedSubObject(ctlWarningLabel)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        <b>"))
            ctlConfirmationSpan = BuildControlspanConfirmation()
            parser.AddParsedSubObject(ctlConfirmationSpan)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5289, 360, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildTimerTrigger() As System.Web.UI.AsyncPostBackTrigger
            Dim trigger As New System.Web.UI.AsyncPostBackTrigger()
            ' The trigger names its control by ID string, so this must stay equal to the timer's
            ' ID set in BuildControlTimerConfirmation or the Tick will not refresh the panel.
            trigger.ControlID = "TimerConfirmation"
            trigger.EventName = "Tick"
            Return trigger
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub BuildTriggers(ByVal triggers As System.Web.UI.UpdatePanelTriggerCollection)
            Dim trigger As System.Web.UI.AsyncPostBackTrigger = BuildTimerTrigger()
            triggers.Add(trigger)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlUpdatePanelCase() As System.Web.UI.UpdatePanel
            Dim ctlPanel As New System.Web.UI.UpdatePanel()
            UpdatePanelCase = ctlPanel
            ' Wrapping BuildContentTemplate in a template builder defers its work until the panel
            ' instantiates the template, so fields such as busyCase and lblTimeOut are set only
            ' then.
            ctlPanel.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf BuildContentTemplate))
            ctlPanel.ID = "UpdatePanelCase"
            ' Triggers are added after the ID is set; the only trigger is the timer's Tick event.
            BuildTriggers(ctlPanel.Triggers)
            Return ctlPanel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlFooter() As Global.ASP.footer
            Dim ctlFooter As New Global.ASP.footer()
            Footer = ctlFooter
            ctlFooter.InitializeAsUserControl(Me.Page)
            ctlFooter.ID = "Footer"
            Return ctlFooter
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function BuildControlform1() As System.Web.UI.HtmlControls.HtmlForm
            Dim ctlForm As New System.Web.UI.HtmlControls.HtmlForm()
            form1 = ctlForm
            ctlForm.ID = "form1"
            Dim ctlScriptManager As System.Web.UI.ScriptManager
            Dim ctlTimer As System.Web.UI.Timer
            Dim ctlHeader As Global.ASP.header
            Dim ctlLabel As System.Web.UI.WebControls.Label
            Dim ctlPanel As System.Web.UI.UpdatePanel
            Dim ctlFooter As Global.ASP.footer
            Dim parser As System.Web.UI.IParserAccessor = ctlForm
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        "))
            ctlScriptManager = BuildControlScriptManager1()
            ' The script manager is appended before the timer and update panel, because those AJAX
            ' controls rely on it being on the page.
            parser.AddParsedSubObject(ctlScriptManager)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        "))
            ctlTimer = BuildControlTimerConfirmation()
            ' The timer sits outside the update panel; the async trigger is what makes its Tick
            ' refresh the panel.
            parser.AddParsedSubObject(ctlTimer)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        <div>" & vbCrLf & "        <table width=""800px"" cellspacing=""0"" cellpadding=""5"">" & vbCrLf & "            <tr>" & vbCrLf & "                <td>" & vbCrLf & "                    "))
            ctlHeader = BuildControlTopHeader()
            parser.AddParsedSubObject(ctlHeader)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "            <tr>" & vbCrLf & "                <td width=""800"" bgcolor=""#E7DFE7"" valign=""top"">" & vbCrLf & "                    &nbsp;<b><span>New case successfully sent!&nbsp;" & vbCrLf & "                   "))
            ctlLabel = BuildControllblTechnicianEmail()
            parser.AddParsedSubObject(ctlLabel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5649, 639, True))
            ctlPanel = BuildControlUpdatePanelCase()
            parser.AddParsedSubObject(ctlPanel)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                    <br />" & vbCrLf & vbTab & vbTab & vbTab & vbTab & "</td>" & vbCrLf & "            </tr>" & vbCrLf & "        " & vbTab & "<tr>" & vbCrLf & vbTab & vbTab & vbTab & vbTab & "<td bgcolor=""#E7DFE7"">" & vbCrLf & vbTab & vbTab & vbTab & vbTab & " "))
            ctlFooter = BuildControlFooter()
            parser.AddParsedSubObject(ctlFooter)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbTab & vbTab & vbTab & vbTab & "</td>" & vbCrLf & vbTab & vbTab & vbTab & "</tr>" & vbCrLf & "        </table>" & vbCrLf & "    </div>" & vbCrLf & "    "))
            Return ctlForm
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub BuildControlTree(ByVal page As confirmation_aspx)
            ' Culture is initialized before any control is created.
            InitializeCulture()
            Dim ctlHead As System.Web.UI.HtmlControls.HtmlHead
            Dim ctlForm As System.Web.UI.HtmlControls.HtmlForm
            Dim parser As System.Web.UI.IParserAccessor = page
            ' The page itself receives the doctype and opening html tag as its first child, then
            ' the head, body and form in order.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(" " & vbCrLf & " " & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            ctlHead = BuildControlHead()
            parser.AddParsedSubObject(ctlHead)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            ctlForm = BuildControlform1()
            parser.AddParsedSubObject(ctlForm)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' The resource pointer is set before the tree is built, because the resource-based
            ' literals read from it.
            Me.SetStringResourcePointer(pageStringResource, 0)
            BuildControlTree(Me)
            Me.AddWrappedFileDependencies(pageFileDependencies)
            ' Turns on request validation for the Request collections before any handler reads
            ' them.
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -511874521
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' Delegates entirely to the base page's request processing.
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace

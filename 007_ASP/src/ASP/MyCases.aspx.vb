' Builds the server-side control tree of the MyCases page on top of the _MyCases base class,
' filling that class's control fields as each control is created. FrameworkInitialize points the
' page at its shared string resource, and __BuildControlTree then nests the form, header,
' UpdatePanel and footer in render order, with static markup between them as literal controls. The
' panel's contents are built lazily through a template callback, and a Timer outside the panel
' refreshes it through an asynchronous trigger every 7 seconds. The first constructed instance
' fills shared state, the string resource and the dependency list, for all later instances.
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    ''' <summary>
    ''' Concrete page class; every control it creates is stored in a field inherited from _MyCases,
    ''' so handlers there can reach it.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class mycases_aspx
        Inherits Global._MyCases

        ''' <summary>
        ''' Shared by every instance: the first constructor sets it True, so later instances reuse
        ''' the resource and dependency list instead of reading them again.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Page text read once by ReadStringResource; FrameworkInitialize hands it to
        ''' SetStringResourcePointer so the CreateResourceBasedLiteralControl calls can slice it.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' The wrapped dependency paths, added to each instance in FrameworkInitialize.
        ''' </summary>
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            ' Set on every instance, outside the once-only block below.
            Me.AppRelativeVirtualPath = "~/MyCases.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' VB array bounds are inclusive, so (4) allocates five slots, 0 through 4, one per
                ' path below.
                Dim dependencies(4) As String
                dependencies(0) = "~/MyCases.aspx"
                dependencies(1) = "~/MyCases.aspx.vb"
                dependencies(2) = "~/headerMyArea.ascx"
                dependencies(3) = "~/footerMyArea.ascx"
                dependencies(4) = "~/timeout.ascx"
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' Runs on every construction, not just the first; ScriptTimeout is in seconds, so this
            ' is 30,000,000 seconds, about 347 days.
            Server.ScriptTimeout = 30000000
        End Sub

        ' Page_Load, Page_Unload and the timer's Tick are bound by Handles in _MyCases, so binding
        ' by name stays off; both would run them twice.
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            ' __BuildControlForm1 places this first in the form, ahead of the Timer and
            ' UpdatePanel, which both need a ScriptManager already on the page.
            Dim ctrl As ScriptManager = New ScriptManager()
            ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTimerListAllMyCases() As System.Web.UI.Timer
            Dim ctrl As System.Web.UI.Timer = New System.Web.UI.Timer()
            TimerListAllMyCases = ctrl
            ctrl.ID = "TimerListAllMyCases"
            ' Interval is in milliseconds: 7000 gives a Tick every 7 seconds, each an asynchronous
            ' postback that refreshes UpdatePanelMyCases through the trigger from
            ' __BuildControl__control7.
            ctrl.Interval = 7000
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTopHeader() As headerMyArea
            Dim ctrl As headerMyArea = New headerMyArea()
            TopHeader = ctrl
            ' Binds the user control to this page before it joins the tree; TimeOut1 and Footer
            ' are set up the same way.
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "TopHeader"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhlOpenCase() As HyperLink
            Dim ctrl As HyperLink = New HyperLink()
            hlOpenCase = ctrl
            ' TemplateControl ties relative URLs and resource lookups to this page.
            ctrl.TemplateControl = Me
            ' The theme skin is applied before the properties below, so values set here win over
            ' the skin; every skinned control on this page follows the same order.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "hlOpenCase"
            ctrl.Font.Bold = True
            ctrl.Font.Size = FontUnit.Small
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdRefreshMyCases() As Button
            Dim ctrl As Button = New Button()
            cmdRefreshMyCases = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdRefreshMyCases"
            ' One Unit variable serves twice: 24 px for Height, then a new 100 px value for Width;
            ' Unit is a structure, so Height keeps its own copy.
            Dim size As Unit = New Unit(24.0R, UnitType.Pixel)
            ctrl.Height = size
            ctrl.Text = "Refresh list"
            size = New Unit(100.0R, UnitType.Pixel)
            ctrl.Width = size
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblCustomerEmail() As Label
            Dim ctrl As Label = New Label()
            lblCustomerEmail = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCustomerEmail"
            ctrl.Font.Bold = True
            ' The label shows this literal placeholder until something assigns Text.
            ctrl.Text = "[SessionID]"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblTimeOut() As Label
            Dim ctrl As Label = New Label()
            lblTimeOut = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblTimeOut"
            ' An invisible server control renders no markup at all, so this label is absent from
            ' the HTML until Visible is set True.
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblDateList() As Label
            Dim ctrl As Label = New Label()
            lblDateList = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblDateList"
            ' Three-argument FromArgb takes red, green and blue and gives an opaque colour, here
            ' RGB 255, 51, 0; lblMessage uses 0, 153, 51 the same way.
            ctrl.ForeColor = System.Drawing.Color.FromArgb(255, 51, 0)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As TreeNodeStyle)
            ' Style helper: tvMyCases applies this one to SelectedNodeStyle, the next to
            ' RootNodeStyle and the third to NodeStyle.
            __ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As TreeNodeStyle)
            __ctrl.Font.Bold = True
            __ctrl.ForeColor = System.Drawing.Color.Black
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As TreeNodeStyle)
            Dim padding As Unit = New Unit(5.0R, UnitType.Pixel)
            __ctrl.HorizontalPadding = padding
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltvMyCases() As TreeView
            Dim ctrl As TreeView = New TreeView()
            tvMyCases = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "tvMyCases"
            Dim size As Unit = New Unit(800.0R, UnitType.Pixel)
            ctrl.Width = size
            ' Each helper receives the TreeView's existing style object and edits it in place, so
            ' nothing is assigned back.
            __BuildControl__control3(ctrl.SelectedNodeStyle)
            __BuildControl__control4(ctrl.RootNodeStyle)
            __BuildControl__control5(ctrl.NodeStyle)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspan2() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            span2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "span2"
            ' The style is set as a raw attribute and rendered as written on the span.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-family: Tahoma; font-size: 8pt; width: 70px")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbusyMyCases() As HtmlImage
            Dim ctrl As HtmlImage = New HtmlImage()
            busyMyCases = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "busyMyCases"
            ctrl.Border = 0
            ' A relative Src, resolved against this page through the TemplateControl set above.
            ctrl.Src = "images/red.gif"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblMessage() As Label
            Dim ctrl As Label = New Label()
            lblMessage = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMessage"
            ctrl.Font.Bold = True
            ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 153, 51)
            ctrl.Text = "Please wait... processsing..."
            Dim size As Unit = New Unit(600.0R, UnitType.Pixel)
            ctrl.Width = size
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTimeOut1() As timeout
            Dim ctrl As timeout = New timeout()
            TimeOut1 = ctrl
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "TimeOut1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanTimeOut() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            spanTimeOut = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "spanTimeOut"
            Dim parser As IParserAccessor = ctrl
            ' The timeout user control sits between two whitespace literals, so spanTimeOut is its
            ' parent in the tree.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim timeoutControl As timeout = __BuildControlTimeOut1()
            parser.AddParsedSubObject(timeoutControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            ' Template callback for UpdatePanelMyCases: it runs when the panel instantiates its
            ' ContentTemplate, so the fields its builders fill, hlOpenCase through TimeOut1, are
            ' set only from then on. Children are added in render order, alternating static markup
            ' with controls.
            Dim parser As IParserAccessor = __ctrl
            ' Static markup is sliced from the shared string resource by offset and length instead
            ' of held as a string literal; True marks the slice as ASCII only.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2576, 2252, True))
            Dim openCaseLink As HyperLink = __BuildControlhlOpenCase()
            parser.AddParsedSubObject(openCaseLink)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td align=""right"" width=""80%"">" & vbCrLf & "                                                        "))
            Dim refreshButton As Button = __BuildControlcmdRefreshMyCases()
            parser.AddParsedSubObject(refreshButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4828, 328, True))
            Dim customerEmailLabel As Label = __BuildControllblCustomerEmail()
            parser.AddParsedSubObject(customerEmailLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Dim timeOutLabel As Label = __BuildControllblTimeOut()
            parser.AddParsedSubObject(timeOutLabel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5156, 462, True))
            Dim dateListLabel As Label = __BuildControllblDateList()
            parser.AddParsedSubObject(dateListLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            &nbsp;<br />" & vbCrLf & "                                            "))
            Dim casesTree As TreeView = __BuildControltvMyCases()
            parser.AddParsedSubObject(casesTree)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5618, 311, True))
            Dim statusSpan As HtmlGenericControl = __BuildControlspan2()
            parser.AddParsedSubObject(statusSpan)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim busyImage As HtmlImage = __BuildControlbusyMyCases()
            parser.AddParsedSubObject(busyImage)
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Dim messageLabel As Label = __BuildControllblMessage()
            parser.AddParsedSubObject(messageLabel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5929, 451, True))
            Dim timeOutSpan As HtmlGenericControl = __BuildControlspanTimeOut()
            parser.AddParsedSubObject(timeOutSpan)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6380, 551, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As AsyncPostBackTrigger
            ' The Timer lies outside the panel, so its Tick has to be named as a trigger to
            ' refresh the panel asynchronously.
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "TimerListAllMyCases"
            trigger.EventName = "Tick"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim trigger As AsyncPostBackTrigger = __BuildControl__control7()
            __ctrl.Add(trigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanelMyCases() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanelMyCases = ctrl
            ' Content is wrapped in a template builder instead of built now; the panel later calls
            ' __BuildControl__control2 with its content container.
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            ctrl.ID = "UpdatePanelMyCases"
            ' In Conditional mode the panel refreshes only for its own triggers, postbacks from
            ' its children or an explicit Update, not for every asynchronous postback on the page.
            ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            __BuildControl__control6(ctrl.Triggers)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlFooter() As FooterMyArea
            Dim ctrl As FooterMyArea = New FooterMyArea()
            Footer = ctrl
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "Footer"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlForm1() As HtmlForm
            Dim ctrl As HtmlForm = New HtmlForm()
            Form1 = ctrl
            ctrl.ID = "Form1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim scriptManagerControl As ScriptManager = __BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManagerControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div>" & vbCrLf & "                "))
            ' The Timer comes before the header and panel and stays outside the panel, which is
            ' why __BuildControl__control7 registers its Tick.
            Dim listTimer As System.Web.UI.Timer = __BuildControlTimerListAllMyCases()
            parser.AddParsedSubObject(listTimer)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "        " & vbCrLf & "            <table cellpadding=""4"" cellspacing=""0"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td width=""800"" valign=""top"" bgcolor=""#FFFFFF"">" & vbCrLf & "                        "))
            Dim headerControl As headerMyArea = __BuildControlTopHeader()
            parser.AddParsedSubObject(headerControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6931, 484, True))
            Dim casesPanel As UpdatePanel = __BuildControlUpdatePanelMyCases()
            parser.AddParsedSubObject(casesPanel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7415, 471, True))
            Dim footerControl As FooterMyArea = __BuildControlFooter()
            parser.AddParsedSubObject(footerControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "               </tr>" & vbCrLf & "    </table>" & vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As mycases_aspx)
            ' Postback and callback arguments are then not checked against the values registered
            ' during rendering.
            __ctrl.EnableEventValidation = False
            ' Culture is set before any control is created, so the controls built below see it.
            InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            ' Markup up to the form comes from the string resource; the closing body and html tags
            ' follow the form as a plain literal.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7886, 1301, True))
            Dim form As HtmlForm = __BuildControlForm1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        " & vbCrLf & "</body>" & vbCrLf & "</html>"))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' Must come before __BuildControlTree, whose CreateResourceBasedLiteralControl calls
            ' read from this resource starting at offset 0.
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            ' Registers the paths the constructor gathered, once per instance, after the tree is
            ' built.
            AddWrappedFileDependencies(__fileDependencies)
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            ' A constant, so every instance of this page type reports the same hash.
            Return -1355953286
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' Delegates unchanged; the base Page runs the whole request life cycle.
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace

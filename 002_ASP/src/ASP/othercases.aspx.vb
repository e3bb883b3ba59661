' Builds the control tree of the othercases.aspx page on top of the _OtherCases class. The tree is
' a form holding a script manager, a refresh timer, a header user control and a conditionally
' updated panel. The panel's template holds the case-selection inputs, status labels, a tree view
' and the footer. FrameworkInitialize drives the build: it points the page at the shared string
' resource, then calls __BuildControlTree, which descends through the __BuildControl functions.
' Each function creates one control, stores it in the matching inherited field, sets its
' properties and returns it for its caller to add as a parsed child. Static HTML between controls
' comes from inline LiteralControl strings or from slices of the string resource.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP

    ''' <summary>
    ''' Page type for ~/othercases.aspx; the control fields it assigns, such as ScriptManager1 and
    ''' tvMyCases, are not declared here, so they come from _OtherCases, where the page logic
    ''' reaches them.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class othercases_aspx
        Inherits Global._OtherCases

        ''' <summary>
        ''' Shared by every instance; it becomes True once the first constructor has filled the two
        ''' shared fields below, so later requests skip that work.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Loaded once and attached to each instance in FrameworkInitialize; every
        ''' CreateResourceBasedLiteralControl call reads its text from this object by offset and
        ''' length.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Wrapped form of the five dependency paths, built once and added to every instance in
        ''' FrameworkInitialize.
        ''' </summary>
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            ' Set on every instance, outside the one-time block, because it belongs to the page
            ' object rather than to shared state.
            Me.AppRelativeVirtualPath = "~/othercases.aspx"
            ' __initialized is only set after both shared values are stored, so an instance that
            ' sees it True also finds both fields filled.
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' New String(4) gives an upper bound of 4, so the array has five slots, indices 0
                ' to 4, one for each path assigned below.
                Dim dependencies As String() = New String(4) {}
                dependencies(0) = "~/othercases.aspx"
                dependencies(1) = "~/othercases.aspx.vb"
                dependencies(2) = "~/header.ascx"
                dependencies(3) = "~/footer.ascx"
                dependencies(4) = "~/timeout.ascx"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' Runs for every instance, not just the first, because it is a setting on the current
            ' request's server context; the value is in seconds.
            Server.ScriptTimeout = 30000000
        End Sub

        ' Page_Load and Page_Unload are bound through Handles, so automatic Page_ binding stays off.
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Added first inside Form1, ahead of the timer and the update panel, since both of those
        ''' need a ScriptManager earlier in the page.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim __ctrl As ScriptManager = New ScriptManager()
            Me.ScriptManager1 = __ctrl
            __ctrl.ID = "ScriptManager1"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Interval is in milliseconds, so 7000 fires Tick every 7 seconds;
        ''' __BuildControl__control12 names this control's ID as an async trigger of
        ''' UpdatePanelMyCases, so each tick refreshes only that panel.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlTimerListAllMyCases() As Global.System.Web.UI.Timer
            Dim __ctrl As Global.System.Web.UI.Timer = New Global.System.Web.UI.Timer()
            Me.TimerListAllMyCases = __ctrl
            __ctrl.ID = "TimerListAllMyCases"
            __ctrl.Interval = 7000
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            ' Whitespace literal kept as the timer's child, matching the text between its tags in
            ' the markup.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' User controls are tied to this page through InitializeAsUserControl before their ID is
        ''' set; the footer and TimeOut1 are built the same way.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlTopHeader() As Global.ASP.header
            Dim __ctrl As Global.ASP.header = New Global.ASP.header()
            Me.TopHeader = __ctrl
            __ctrl.InitializeAsUserControl(Me.Page)
            __ctrl.ID = "TopHeader"
            Return __ctrl
        End Function

        ''' <summary>
        ''' The style is set as a raw attribute string through IAttributeAccessor, so it renders
        ''' exactly as written rather than through the Style collection.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlspan3() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.span3 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "span3"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-family: Tahoma; font-size: 8pt; width: 70px")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Only Text is set, so ListItem.Value falls back to the text; for example, the value of
        ''' this item reads as "Caller". The same holds for the next three items.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Text = "Caller"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Text = "Technician"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Text = "Case Number"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Text = "Keyword"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Items are added in this order, which fixes their indexes: Caller 0, Technician 1, Case
        ''' Number 2, Keyword 3, with index 0 shown first when nothing else is selected.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As ListItemCollection)
            Dim itemCaller As ListItem = Me.__BuildControl__control4()
            __ctrl.Add(itemCaller)
            Dim itemTechnician As ListItem = Me.__BuildControl__control5()
            __ctrl.Add(itemTechnician)
            Dim itemCaseNumber As ListItem = Me.__BuildControl__control6()
            __ctrl.Add(itemCaseNumber)
            Dim itemKeyword As ListItem = Me.__BuildControl__control7()
            __ctrl.Add(itemKeyword)
        End Sub

        ''' <summary>
        ''' It is the only input in the panel with AutoPostBack, so changing the case type posts
        ''' back at once, while the other inputs are only sent with a later postback.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlddlSelectCasesType() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            Me.ddlSelectCasesType = __ctrl
            __ctrl.TemplateControl = Me
            ' ApplyStyleSheetSkin(Me) applies any theme skin before the explicit sizes below, so
            ' those sizes win over skin values.
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ddlSelectCasesType"
            __ctrl.AutoPostBack = True
            __ctrl.Height = New Unit(22.0R, UnitType.Pixel)
            __ctrl.Width = New Unit(180.0R, UnitType.Pixel)
            Me.__BuildControl__control3(__ctrl.Items)
            Return __ctrl
        End Function

        ''' <summary>
        ''' Visible False means the list is neither rendered nor posted back until something sets
        ''' Visible to True on the inherited field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlddlCallerEmail() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            Me.ddlCallerEmail = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ddlCallerEmail"
            __ctrl.Height = New Unit(22.0R, UnitType.Pixel)
            __ctrl.Visible = False
            __ctrl.Width = New Unit(180.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlddlTechnicians() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            Me.ddlTechnicians = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ddlTechnicians"
            __ctrl.Height = New Unit(22.0R, UnitType.Pixel)
            __ctrl.Visible = False
            __ctrl.Width = New Unit(180.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        ''' <summary>
        ''' Starts hidden like ddlCallerEmail and ddlTechnicians; all four hidden inputs share that
        ''' rule until their Visible is changed.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCaseID() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            Me.txtCaseID = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtCaseID"
            __ctrl.Height = New Unit(16.0R, UnitType.Pixel)
            __ctrl.Visible = False
            __ctrl.Width = New Unit(86.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtKeyword() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            Me.txtKeyword = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtKeyword"
            __ctrl.Height = New Unit(16.0R, UnitType.Pixel)
            __ctrl.Visible = False
            __ctrl.Width = New Unit(150.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        ''' <summary>
        ''' The button carries no click wiring here; it only sets its text and size, so any click
        ''' handling is attached through the inherited cmdLoadList field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdLoadList() As Button
            Dim __ctrl As Button = New Button()
            Me.cmdLoadList = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "cmdLoadList"
            __ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            __ctrl.Text = "Display"
            __ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblTechnicianEmail() As Label
            Dim __ctrl As Label = New Label()
            Me.lblTechnicianEmail = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblTechnicianEmail"
            __ctrl.Font.Bold = True
            __ctrl.Text = "[SessionID]"
            __ctrl.Visible = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblTimeOut() As Label
            Dim __ctrl As Label = New Label()
            Me.lblTimeOut = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblTimeOut"
            __ctrl.Visible = False
            Return __ctrl
        End Function

        ''' <summary>
        ''' The &amp;nbsp; literal becomes the link's child content, since no Text or NavigateUrl is
        ''' set here.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhlOpenCase() As HyperLink
            Dim __ctrl As HyperLink = New HyperLink()
            Me.hlOpenCase = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "hlOpenCase"
            __ctrl.Font.Bold = True
            __ctrl.Font.Size = FontUnit.Small
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspan2() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.span2 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "span2"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-family: Tahoma; font-size: 8pt; width: 70px")
            Return __ctrl
        End Function

        ''' <summary>
        ''' The image path is relative, so it resolves against this page's folder.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbusyMyCases() As HtmlImage
            Dim __ctrl As HtmlImage = New HtmlImage()
            Me.busyMyCases = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "busyMyCases"
            __ctrl.Border = 0
            __ctrl.Src = "images/red.gif"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblMessage() As Label
            Dim __ctrl As Label = New Label()
            Me.lblMessage = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblMessage"
            __ctrl.Font.Bold = True
            ' FromArgb with three arguments gives a fully opaque colour; the label starts with a
            ' waiting message until its Text is replaced.
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 153, 51)
            __ctrl.Text = "Please wait... processsing..."
            __ctrl.Width = New Unit(500.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTimeOut1() As Global.ASP.timeout
            Dim __ctrl As Global.ASP.timeout = New Global.ASP.timeout()
            Me.TimeOut1 = __ctrl
            __ctrl.InitializeAsUserControl(Me.Page)
            __ctrl.ID = "TimeOut1"
            Return __ctrl
        End Function

        ''' <summary>
        ''' TimeOut1 is built inside this function and added as the span's child, between two
        ''' whitespace literals, so it renders, or stays hidden, together with spanTimeOut.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlspanTimeOut() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.spanTimeOut = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "spanTimeOut"
            Dim timeOutControl As Global.ASP.timeout
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            timeOutControl = Me.__BuildControlTimeOut1()
            __parser.AddParsedSubObject(timeOutControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblDateList() As Label
            Dim __ctrl As Label = New Label()
            Me.lblDateList = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblDateList"
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(255, 51, 0)
            Return __ctrl
        End Function

        ''' <summary>
        ''' The three style helpers receive the tree view's own style objects and change them in
        ''' place: selected nodes get a pale background, root nodes bold black text, and every node
        ''' 5 pixels of horizontal padding.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As TreeNodeStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As TreeNodeStyle)
            __ctrl.Font.Bold = True
            __ctrl.ForeColor = System.Drawing.Color.Black
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As TreeNodeStyle)
            __ctrl.HorizontalPadding = New Unit(5.0R, UnitType.Pixel)
        End Sub

        ''' <summary>
        ''' Width is 100 percent of the containing element rather than a pixel size, unlike the
        ''' other inputs on the page.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltvMyCases() As TreeView
            Dim __ctrl As TreeView = New TreeView()
            Me.tvMyCases = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "tvMyCases"
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            Me.__BuildControl__control8(__ctrl.SelectedNodeStyle)
            Me.__BuildControl__control9(__ctrl.RootNodeStyle)
            Me.__BuildControl__control10(__ctrl.NodeStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlFooter() As Global.ASP.footer
            Dim __ctrl As Global.ASP.footer = New Global.ASP.footer()
            Me.Footer = __ctrl
            __ctrl.InitializeAsUserControl(Me.Page)
            __ctrl.ID = "Footer"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Template method of UpdatePanelMyCases; it receives the panel's content container and
        ''' adds every control inside the panel. The order of the AddParsedSubObject calls is the
        ''' render order, so moving a call moves that control on the page. Each builder also assigns
        ''' its inherited field, so the fields are set once the template has been instantiated.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim spanSelect As HtmlGenericControl
            Dim openCaseLink As HyperLink
            Dim spanBusy As HtmlGenericControl
            Dim busyImage As HtmlImage
            Dim messageLabel As Label
            Dim spanTimeOutControl As HtmlGenericControl
            Dim dateListLabel As Label
            Dim casesTree As TreeView
            Dim footerControl As Global.ASP.footer
            Dim selectCasesTypeList, callerEmailList, techniciansList As DropDownList
            Dim caseIdBox, keywordBox As TextBox
            Dim loadListButton As Button
            Dim technicianEmailLabel, timeOutLabel As Label
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            ' CreateResourceBasedLiteralControl(offset, length, True) takes a slice of the shared
            ' string resource, with True marking the text as ASCII only; the offsets and lengths
            ' here must match that resource exactly.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6288, 2427, True))
            spanSelect = Me.__BuildControlspan3()
            __parser.AddParsedSubObject(spanSelect)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
            ' Built in order: case-type list, caller list, technician list, case ID box, keyword
            ' box, then the Display button, each separated by a whitespace literal.
            selectCasesTypeList = Me.__BuildControlddlSelectCasesType()
            __parser.AddParsedSubObject(selectCasesTypeList)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
            callerEmailList = Me.__BuildControlddlCallerEmail()
            __parser.AddParsedSubObject(callerEmailList)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
            techniciansList = Me.__BuildControlddlTechnicians()
            __parser.AddParsedSubObject(techniciansList)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
            caseIdBox = Me.__BuildControltxtCaseID()
            __parser.AddParsedSubObject(caseIdBox)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
            keywordBox = Me.__BuildControltxtKeyword()
            __parser.AddParsedSubObject(keywordBox)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
            loadListButton = Me.__BuildControlcmdLoadList()
            __parser.AddParsedSubObject(loadListButton)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8715, 535, True))
            technicianEmailLabel = Me.__BuildControllblTechnicianEmail()
            __parser.AddParsedSubObject(technicianEmailLabel)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
            timeOutLabel = Me.__BuildControllblTimeOut()
            __parser.AddParsedSubObject(timeOutLabel)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9250, 356, True))
            openCaseLink = Me.__BuildControlhlOpenCase()
            __parser.AddParsedSubObject(openCaseLink)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9606, 728, True))
            spanBusy = Me.__BuildControlspan2()
            __parser.AddParsedSubObject(spanBusy)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            busyImage = Me.__BuildControlbusyMyCases()
            __parser.AddParsedSubObject(busyImage)
            __parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            messageLabel = Me.__BuildControllblMessage()
            __parser.AddParsedSubObject(messageLabel)
            ' The static text in the shared resource resumes at 10334, where the slice added
            ' before the busy span ends (9606 + 728), so consecutive slices read the resource
            ' without gaps.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10334, 497, True))
            spanTimeOutControl = Me.__BuildControlspanTimeOut()
            __parser.AddParsedSubObject(spanTimeOutControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10831, 844, True))
            dateListLabel = Me.__BuildControllblDateList()
            __parser.AddParsedSubObject(dateListLabel)
            ' Mixes markup into the literal: a non-breaking space and a line break separate the
            ' date label from the tree view below it.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            &nbsp;<br />" & vbCrLf & "                                            "))
            casesTree = Me.__BuildControltvMyCases()
            __parser.AddParsedSubObject(casesTree)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11675, 271, True))
            footerControl = Me.__BuildControlFooter()
            __parser.AddParsedSubObject(footerControl)
            ' The closing tags end the cell, row and table enclosing the panel content, so changes
            ' to the table markup must be matched here.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </table>" & vbCrLf & "                    "))
        End Sub

        ''' <summary>
        ''' The trigger names the timer by ID string and Tick by event name; the ID must stay equal
        ''' to the one set on the timer, or the trigger will not find its control.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "TimerListAllMyCases"
            __ctrl.EventName = "Tick"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim timerTrigger As AsyncPostBackTrigger = Me.__BuildControl__control12()
            __ctrl.Add(timerTrigger)
        End Sub

        ''' <summary>
        ''' Conditional mode makes the panel refresh only for its triggers, for postbacks from its
        ''' own children (ChildrenAsTriggers defaults to True) or for an explicit Update call.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanelMyCases() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanelMyCases = __ctrl
            ' The template is wrapped in a CompiledTemplateBuilder, so __BuildControl__control2
            ' runs only when the panel instantiates its content, not while this function runs.
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            __ctrl.ID = "UpdatePanelMyCases"
            __ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            ' Adds the timer's Tick trigger to the panel's Triggers collection, linking the two
            ' controls, which are otherwise siblings in the form.
            Me.__BuildControl__control11(__ctrl.Triggers)
            Return __ctrl
        End Function

        ''' <summary>
        ''' The form's children go in this order: script manager, timer in a div, header, then the
        ''' update panel, with static HTML between them; the script manager must stay ahead of the
        ''' timer and panel.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlForm1() As HtmlForm
            Dim __ctrl As HtmlForm = New HtmlForm()
            Me.Form1 = __ctrl
            __ctrl.ID = "Form1"
            Dim scriptManagerControl As ScriptManager
            Dim refreshTimer As Global.System.Web.UI.Timer
            Dim headerControl As Global.ASP.header
            Dim casesPanel As UpdatePanel
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            scriptManagerControl = Me.__BuildControlScriptManager1()
            __parser.AddParsedSubObject(scriptManagerControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div>" & vbCrLf & "            "))
            refreshTimer = Me.__BuildControlTimerListAllMyCases()
            __parser.AddParsedSubObject(refreshTimer)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & " " & vbCrLf & "            <table cellpadding=""4"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td width=""800"" valign=""top"" bgcolor=""#FFFFFF"">" & vbCrLf & "                        "))
            headerControl = Me.__BuildControlTopHeader()
            __parser.AddParsedSubObject(headerControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11946, 484, True))
            casesPanel = Me.__BuildControlUpdatePanelMyCases()
            __parser.AddParsedSubObject(casesPanel)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12430, 359, True))
            Return __ctrl
        End Function

        ''' <summary>
        ''' Root of the build, called once per instance from FrameworkInitialize with the page
        ''' itself as the container.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As othercases_aspx)
            __ctrl.EnableEventValidation = False
            ' InitializeCulture is called before any child control is built, so culture settings
            ' apply while the controls are created.
            Me.InitializeCulture()
            Dim pageForm As HtmlForm
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            ' The slice before the form and the literal after it surround the form with the page's
            ' opening and closing markup, ending with the closing body and html tags.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12789, 1503, True))
            pageForm = Me.__BuildControlForm1()
            __parser.AddParsedSubObject(pageForm)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        " & vbCrLf & "</body>" & vbCrLf & "</html>"))
        End Sub

        ''' <summary>
        ''' MyBase.FrameworkInitialize runs first. The resource pointer must be set before
        ''' __BuildControlTree, because every resource-based literal reads from it. File
        ''' dependencies are added after the tree is built.
        ''' </summary>
        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
        End Sub

        ''' <summary>
        ''' Returns a fixed value, the same for every instance of this page type.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -876574656
        End Function

        ''' <summary>
        ''' Passes the request straight to the base Page processing, which runs the page lifecycle,
        ''' including FrameworkInitialize.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
